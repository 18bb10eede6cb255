Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports SystemFibonacci.SFBDataSetTableAdapters

''' <summary>
''' Starts the SQL Server stand-in once for all tests, on the port that the test config names,
''' with a new database made from src/Schema.sql.
''' </summary>
Public Class StandIns
    Implements IDisposable

    Public Const SqlPort As Integer = 14331, WebPort As Integer = 14381
    Public Shared ReadOnly PricesFolder As String = Path.Combine(Path.GetTempPath(), "sfb-prices-" & Guid.NewGuid().ToString("N"))
    Public Shared ReadOnly MailFolder As String = Path.Combine(Path.GetTempPath(), "sfb-mail-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Servers As New List(Of Process)
    Private ReadOnly Database As String = Path.Combine(Path.GetTempPath(), "sfb-tests-" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        ' Mono's settings provider reads the test host's config, not this test assembly's: hand
        ' the program the settings of the test config (its own stand-in ports) directly.
        Dim Section As Configuration.ClientSettingsSection = Configuration.ConfigurationManager.GetSection("applicationSettings/SystemFibonacci.My.MySettings")
        For Each Setting As Configuration.SettingElement In Section.Settings
            SystemFibonacci.My.MySettings.Default(Setting.Name) = Setting.Value.ValueXml.InnerText
        Next
        Directory.CreateDirectory(PricesFolder)
        Start("SqlServer.exe", SqlPort, Database, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql"))
        Start("WebServices.exe", WebPort, PricesFolder, MailFolder)
    End Sub

    Private Sub Start(ByVal program As String, ByVal port As Integer, ByVal first As String, ByVal second As String)
        Servers.Add(Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program), port, first, second)) With {.UseShellExecute = False}))
        For attempt As Integer = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException(program & " did not start")
    End Sub

    ''' <summary>Empties every table, so each test starts from a new database.</summary>
    Public Shared Sub EmptyDatabase()
        Using conn As New SqlClient.SqlConnection(SystemFibonacci.My.MySettings.Default.SFBConnectionString)
            conn.Open()
            For Each table As String In {"History", "Tickers", "Settings", "SysSetup"}
                Using cmd As New SqlClient.SqlCommand("DELETE FROM " & table, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Server As Process In Servers
            If Not Server.HasExited Then Server.Kill() : Server.WaitForExit()
        Next
        File.Delete(Database)
        Directory.Delete(PricesFolder, True)
        If Directory.Exists(MailFolder) Then Directory.Delete(MailFolder, True)
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of StandIns)
End Class

''' <summary>
''' Closes the modal dialogs that the program opens (its error dialog and message boxes) and
''' keeps what they said, so a test can run the program's own code without a person there.
''' </summary>
Public Class DialogWatch
    Implements IDisposable

    Public ReadOnly Said As New List(Of String)
    ' Error dialogs send their report instead of closing.
    Public SendReports As Boolean
    ' What to type into an input box before accepting it.
    Public Answer As String
    Private WithEvents Ticker As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each aForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf aForm Is SystemFibonacci.DialogError Then
                Dim aDialog As SystemFibonacci.DialogError = aForm
                Said.Add(aDialog.ModuleName & aDialog.anError.Message)
                If SendReports Then aDialog.ButtonReport.PerformClick() Else aForm.Close()
            ElseIf aForm.GetType().Name = "MessageBoxForm" Then
                Said.Add(aForm.Text)
                aForm.Close()
            ElseIf aForm.Modal And aForm.AcceptButton IsNot Nothing And aForm.Controls.OfType(Of TextBox).Any() Then
                Said.Add(aForm.Text)
                aForm.Controls.OfType(Of TextBox).First().Text = Answer
                aForm.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
