Imports System.IO

''' <summary>
''' The machine facts that SystemStatus keeps in the setup codes. System.Management is not
''' there on every platform, so each fact is read from the operating system where it can be,
''' and is empty where it can't (GetSystemInfo then falls back as it already does).
''' </summary>
Public Class WMI
    Public ReadOnly Property WindowsDirectory() As String
        Get
            Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows)
            If folder = "" Then folder = Path.GetPathRoot(Application.StartupPath)
            Return folder
        End Get
    End Property

    Public ReadOnly Property Manufacturer() As String
        Get
            Return FirstLine("/sys/class/dmi/id/sys_vendor", Environment.MachineName)
        End Get
    End Property

    Public ReadOnly Property HDSN() As String
        Get
            Return FirstLine("/etc/machine-id", "")
        End Get
    End Property

    Public ReadOnly Property OSVersion() As String
        Get
            Return Environment.OSVersion.VersionString
        End Get
    End Property

    Private Function FirstLine(ByVal fileName As String, ByVal otherwise As String) As String
        Try
            If File.Exists(fileName) Then Return File.ReadAllLines(fileName)(0).Trim()
        Catch ex As Exception
        End Try
        Return otherwise
    End Function
End Class
