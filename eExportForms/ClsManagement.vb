' Reads three machine identifiers through WMI: the volume serial number of drive C:, the MAC
' address of the first IP-enabled network adapter, and the processor ID of the first processor
' found. The methods share no state and can be called in any order. The volume and processor
' lookups return an empty string on any exception, while the MAC lookup has no handler, so its WMI
' errors reach the caller.
Imports System.Management
Public Class ClsManagement

    Public Function ReturnVolSerial() As String
        Try
            ' The object path selects the logical disk whose DeviceID is "C:", and Get fetches its
            ' properties before they are read.
            Dim lLogicalDisk As ManagementObject = New ManagementObject("win32_logicaldisk.deviceid=""" & "C:" & """")
            lLogicalDisk.Get()
            Return lLogicalDisk("VolumeSerialNumber").ToString()
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function ReturnMacID() As String
        Dim lPcMacId As String = ""
        Dim mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        For Each oMo As ManagementObject In moc
            If lPcMacId = "" Then
                ' Adapters without IP enabled are skipped, so a machine with none returns an empty
                ' string.
                If CBool(oMo("IPEnabled")) = True Then
                    lPcMacId = oMo("MacAddress").ToString()
                    oMo.Dispose()
                    Exit For
                End If
            End If
        Next
        ' A MAC such as "00:1A:2B:3C:4D:5E" becomes "001A2B3C4D5E".
        lPcMacId = lPcMacId.Replace(":", "")
        Return lPcMacId
    End Function
    Public Function ReturnProcessorID() As String
        Dim lPcProcessorId As String = ""
        Dim lMc As ManagementClass
        Dim lMoc As ManagementObjectCollection
        Try
            lMc = New ManagementClass("Win32_Processor")
            lMoc = lMc.GetInstances()
            For Each lMo As ManagementObject In lMoc
                If lPcProcessorId = "" Then
                    ' Only the first processor instance is read, and a missing ProcessorId value
                    ' throws here, which yields "".
                    lPcProcessorId = lMo.Properties("ProcessorId").Value.ToString()
                    lMo.Dispose()
                    Exit For
                End If
            Next
        Catch ex As Exception
            Return ""
        End Try
        Return lPcProcessorId
    End Function
End Class
