' Stand-in for WMI (System.Management) off Windows, where Mono's ManagementObject.Get is not
' implemented. It answers the one query that the program makes, Win32_LogicalDisk.DeviceID="C:"
' VolumeSerialNumber, with the serial of the file system that stands for drive C: here, the root
' file system: its statvfs f_fsid as 8 hex digits.
Imports Mono.Unix.Native

Namespace Global.System.Management

    Public Class ManagementObject
        Private ReadOnly ObjectPath As String
        Private VolumeSerialNumber As String

        Public Sub New(path As String)
            ObjectPath = path
        End Sub

        Public Sub [Get]()
            If Not ObjectPath.Contains("""C:""") Then Throw New NotSupportedException(ObjectPath)
            Dim root As Statvfs
            If Syscall.statvfs("/", root) <> 0 Then Throw New IO.IOException(Stdlib.GetLastError().ToString())
            VolumeSerialNumber = (root.f_fsid And &HFFFFFFFFUL).ToString("X8")
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If propertyName <> "VolumeSerialNumber" Then Throw New NotSupportedException(propertyName)
                Return VolumeSerialNumber
            End Get
        End Property
    End Class

End Namespace
