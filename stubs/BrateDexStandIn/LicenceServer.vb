' Stand-in for the BrateDex web service (SerCBM and SerZENREMEX), the vendor's licence and account
' server, which can't be had. It listens on this machine only and always refuses: every SOAP call,
' whatever its arguments, is answered with a DataSet whose first table, ErrorTable, holds one
' ErrorDesc row naming the refused call. It keeps no accounts, and nothing passes it.
Imports System.Net
Imports System.Xml

Public Module LicenceServer

    Public Const DefaultPrefix As String = "http://localhost:8731/"
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>
    ''' Listens on the prefix given as the only argument, or on DefaultPrefix, until stopped.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim Prefix As String = If(args.Length > 0, args(0), DefaultPrefix)
        Start(Prefix)
        Console.WriteLine("BrateDex licence server stand-in: refusing every call at " & Prefix)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Start(ByVal Prefix As String) As HttpListener
        Dim Listener As New HttpListener
        Listener.Prefixes.Add(Prefix)
        Listener.Start()
        Listener.BeginGetContext(AddressOf Answer, Listener)
        Return Listener
    End Function

    Private Sub Answer(ByVal Result As IAsyncResult)
        Dim Listener As HttpListener = CType(Result.AsyncState, HttpListener)
        Dim Context As HttpListenerContext
        Try
            Context = Listener.EndGetContext(Result)
        Catch ex As Exception
            ' The listener was stopped.
            Exit Sub
        End Try
        Listener.BeginGetContext(AddressOf Answer, Listener)

        Try
            ' The call is the first element of the SOAP body; the answer takes its name and namespace.
            Dim Request As New XmlDocument
            Request.Load(Context.Request.InputStream)
            Dim Method As XmlNode = Request.GetElementsByTagName("Body", SoapNamespace)(0).SelectSingleNode("*")

            Dim Refusal As New DataSet
            Dim ErrorTable As DataTable = Refusal.Tables.Add("ErrorTable")
            ErrorTable.Columns.Add("ErrorDesc")
            ErrorTable.Rows.Add("The licence server refused " & Method.LocalName & ".")

            Context.Response.ContentType = "text/xml; charset=utf-8"
            Using Writer As XmlWriter = XmlWriter.Create(Context.Response.OutputStream, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                Writer.WriteStartElement("soap", "Envelope", SoapNamespace)
                Writer.WriteStartElement("soap", "Body", SoapNamespace)
                Writer.WriteStartElement(Method.LocalName & "Response", Method.NamespaceURI)
                Writer.WriteStartElement(Method.LocalName & "Result", Method.NamespaceURI)
                Refusal.WriteXmlSchema(Writer)
                Refusal.WriteXml(Writer, XmlWriteMode.DiffGram)
                Writer.WriteEndDocument()
            End Using
        Catch ex As Exception
            ' Not a SOAP call.
            Context.Response.StatusCode = 400
        End Try
        Context.Response.Close()
    End Sub

End Module
