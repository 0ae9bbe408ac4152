' Stand-in for the Windows Scripting runtime's FileSystemObject, which this machine lacks. A drive
' letter names the root file system; its serial number is taken from this machine's id.
Namespace Global.Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function GetAbsolutePathName(ByVal path As String) As String
            If path Like "[A-Za-z]:*" Then Return path
            Return System.IO.Path.GetFullPath(path)
        End Function

        Public Function GetDriveName(ByVal path As String) As String
            Return If(path Like "[A-Za-z]:*", path.Substring(0, 2), "")
        End Function

        Public Function GetDrive(ByVal driveSpec As String) As Drive
            Return New Drive
        End Function
    End Class

    Public Class Drive
        ''' <summary>2, a fixed drive.</summary>
        Public ReadOnly Property DriveType As Integer = 2

        ''' <summary>The first 32 bits of /etc/machine-id, as a signed number like a volume serial.</summary>
        Public ReadOnly Property SerialNumber As Integer
            Get
                Return Convert.ToInt32(System.IO.File.ReadAllText("/etc/machine-id").Substring(0, 8), 16)
            End Get
        End Property
    End Class
End Namespace
