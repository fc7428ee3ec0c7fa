Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a user would, with the licence server's stand-in listening where the
''' BrateDex proxies' default setting points.
''' </summary>
Public Module Ui

    Private ReadOnly Server As Net.HttpListener = StartServer()

    Public Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Function StartServer() As Net.HttpListener
        Try
            Return BrateDexStandIn.LicenceServer.Start(BrateDexStandIn.LicenceServer.DefaultPrefix)
        Catch ex As Exception
            ' The stand-in already runs on its own.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A login form on a machine whose driver setup has run, with no saved login.
    ''' </summary>
    Public Function NewLogin() As FrmOnlineLogin
        Registry.CurrentUser.CreateSubKey("Software\pritador").SetValue("FirstTime", "false")
        Try
            DeleteSetting("eExport")
        Catch ex As Exception
        End Try
        Return New FrmOnlineLogin
    End Function

    ''' <summary>
    ''' Calls Show, which shows a form modally, while a timer closes each message box and keeps its
    ''' text, and runs each step in turn on a later tick, with no message box open. A step that
    ''' opens a modal form returns only when that form closes, so the steps after it act on it.
    ''' </summary>
    Public Function Run(ByVal Show As Action, ByVal ParamArray Steps() As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Pending As New Queue(Of Action)(Steps)
        Dim Posted As Boolean = False
        Dim Failure As Exception = Nothing
        Dim Tick As New Timer With {.Interval = 100}
        ' A timer's Tick is not raised again while it runs, so each step is posted to run after it.
        AddHandler Tick.Tick, _
            Sub()
                If Application.OpenForms.Count = 0 Then Exit Sub
                Dim Shown As Form = Top()
                If Shown.GetType.Name.Contains("MessageBox") Then
                    Texts.Add(CStr(Shown.GetType.GetField("msgbox_text", Hidden).GetValue(Shown)))
                    Shown.Close()
                ElseIf Pending.Count > 0 And Not Posted Then
                    Dim StepToRun As Action = Pending.Dequeue()
                    Posted = True
                    Shown.BeginInvoke(New Action( _
                        Sub()
                            Posted = False
                            Try
                                StepToRun()
                            Catch ex As Exception
                                Failure = ex
                                Pending.Clear()
                                For Each Open As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                                    Open.Close()
                                Next
                            End Try
                        End Sub))
                End If
            End Sub
        Tick.Start()
        Try
            Show()
        Finally
            Tick.Dispose()
        End Try
        If Failure IsNot Nothing Then Throw New Exception("A step failed.", Failure)
        Return Texts
    End Function

    Public Function Top() As Form
        Return Application.OpenForms(Application.OpenForms.Count - 1)
    End Function

    Public Sub Click(ByVal Link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Hidden).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    Public Sub Press(ByVal Target As Form, ByVal Key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Hidden).Invoke(Target, {New KeyEventArgs(Key)})
    End Sub

    ''' <summary>
    ''' Lets the message loop run, and so the form's own timer, until Done or 30 seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim Deadline As Date = Now.AddSeconds(30)
        Do Until Done() OrElse Now > Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

End Module
