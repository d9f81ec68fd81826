' Stand-in for WMI's System.Management, which this machine can't have: only what CheckSizes calls.
' A query for Win32_LogicalDisk WHERE DeviceID='<letter>:' answers with the free bytes of the
' file system of the folder named by the environment variable WMI_DRIVE_<letter>; a letter that
' names no folder gives no object. The scope's computer name is not looked at.

Public Class ManagementObjectSearcher

    Private ReadOnly strQuery As String

    Public Sub New(ByVal scope As String, ByVal queryString As String)
        strQuery = queryString
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        Dim colResult As New ManagementObjectCollection
        Dim objStat As Mono.Unix.Native.Statvfs
        Dim strDeviceID As String = ""
        Dim intPosition As Integer = strQuery.IndexOf("DeviceID='") + "DeviceID='".Length

        ' Reads the quoted DeviceID up to the closing quote, undoing the \\ and \' escapes.
        Do While intPosition < strQuery.Length AndAlso strQuery(intPosition) <> "'"c
            If strQuery(intPosition) = "\"c Then intPosition += 1
            strDeviceID += strQuery(intPosition)
            intPosition += 1
        Loop

        Dim strFolder As String = Environment.GetEnvironmentVariable("WMI_DRIVE_" + strDeviceID.TrimEnd(":"c))
        If strFolder <> "" AndAlso Mono.Unix.Native.Syscall.statvfs(strFolder, objStat) = 0 Then
            colResult.Add(New ManagementObject(New Dictionary(Of String, Object) From {{"FreeSpace", objStat.f_bfree * objStat.f_frsize}}))
        End If
        Return colResult
    End Function

End Class

Public Class ManagementObjectCollection
    Inherits List(Of ManagementObject)
End Class

Public Class ManagementObject

    Private ReadOnly dicProperties As Dictionary(Of String, Object)

    Public Sub New(ByVal properties As Dictionary(Of String, Object))
        dicProperties = properties
    End Sub

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return dicProperties(propertyName)
        End Get
    End Property

End Class
