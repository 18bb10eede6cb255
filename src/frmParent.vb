Public Class frmParent

    ''' <summary>
    ''' Turns the given form into a borderless MDI child of this window with no control box or
    ''' minimise and maximise buttons, docked to fill the parent's client area so it resizes with
    ''' it. Any failure goes to ReportError instead of reaching the caller.
    ''' </summary>
    Friend Sub ShowForm(ByRef FormToShow As Form)
        Try
            With FormToShow
                .ControlBox = False
                .MaximizeBox = False
                .MinimizeBox = False
                .MdiParent = Me
                .Width = Me.Width
                .Height = Me.Height
                .WindowState = FormWindowState.Normal
                .Dock = DockStyle.Fill
                .Show()
            End With
        Catch ex As Exception
            ReportError("frmParent ShowForm ", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Startup order matters: DateFormat must be set before CheckSystem, because CheckSystem
    ''' formats DateStarted with it. Old CSV files are cleared before the Main form opens.
    ''' </summary>
    Private Sub frmParent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SysSetupTableAdapter.Fill(Me.SFBDataSet.SysSetup)
        Try
            DateFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
            CheckSystem()
            '
            'Delete all previous data files
            Dim allfiles() As String
            ' GetFiles returns only the .csv files directly inside TickerFolder. If this throws,
            ' control jumps to the Catch block and Main is never shown.
            allfiles = System.IO.Directory.GetFiles(TickerFolder, "*.csv")
            ' With no files the upper bound is -1, so the loop body never runs.
            For f As Integer = allfiles.GetUpperBound(0) To 0 Step -1
                My.Computer.FileSystem.DeleteFile(allfiles(f))
            Next
            '
            ShowForm(Main)
        Catch exp As Exception
            ReportError("frmParent Load ", exp)
        End Try
    End Sub
    '
    Private Sub CheckSystem()
        Try
            Me.SysSetupTableAdapter.Fill(Me.SFBDataSet.SysSetup)
            ' Each call replaces ProdStatus with a fresh SystemStatus, so nothing carries over
            ' from an earlier check.
            ProdStatus = New SystemStatus
            ProdStatus.GetSystemInfo()
            ' The table's row count decides the path. No rows creates a first record. More than
            ' one row, or a blank SetupCodes, wipes the table and recreates one record. Exactly
            ' one valid row loads status from it.
            If SysSetupBindingSource.Count = 0 Then
                'There was no record in the database. So this is a new database
                ProdStatus.StatusInfo.PID = ProdStatus.CreateNewPID()
                ProdStatus.StatusInfo.PID = ProdStatus.CreateNewPID()
                ProdStatus.StatusInfo.DateStarted = Format(Now(), DateFormat)
                ' AddNew makes the new row Current, so the assignments below fill that row.
                ' EndEdit commits it to the data table and Update writes it to the database.
                SysSetupBindingSource.AddNew()
                ProdStatus.storeCode1()
                With ProdStatus
                    SysSetupBindingSource.Current("SetupCodes") = .StatusInfo.Code1
                    SysSetupBindingSource.Current("PID") = .StatusInfo.PID
                    SysSetupBindingSource.Current("CLK") = "999999999"
                    SysSetupBindingSource.Current("RC") = .StatusInfo.ExpReason.ReasonCode
                    SysSetupBindingSource.Current("CodeVal") = .StatusInfo.ExpReason.CodeValue
                    SysSetupBindingSource.Current("DVal") = .StatusInfo.ExpReason.DBValue
                End With
                SysSetupBindingSource.EndEdit()
                SysSetupTableAdapter.Update(Me.SFBDataSet.SysSetup)
            Else
                'Check to see if the PID has been generated.
                If (SysSetupBindingSource.Count > 1) Or Trim(SysSetupBindingSource.Current("SetupCodes")) = "" Then
                    'not good, so it must be turbo-rated! Get rid of all of them but generate a new first one
                    SysSetupBindingSource.MoveLast()
                    ' Each pass removes the current row, and Current moves to a remaining one,
                    ' until Count reaches zero. The deletions are kept in the table and reach the
                    ' database with the Update below.
                    While (SysSetupBindingSource.Count > 0)
                        SysSetupBindingSource.Remove(SysSetupBindingSource.Current)
                    End While
                    ProdStatus.StatusInfo.DateStarted = Format(Now(), DateFormat)
                    ProdStatus.StatusInfo.PID = ProdStatus.CreateNewPID()
                    ProdStatus.StatusInfo.PID = ProdStatus.CreateNewPID()
                    SysSetupBindingSource.AddNew()
                    ProdStatus.storeCode1()
                    With ProdStatus
                        SysSetupBindingSource.Current("SetupCodes") = .StatusInfo.Code1
                        SysSetupBindingSource.Current("PID") = .StatusInfo.PID
                        SysSetupBindingSource.Current("CLK") = "999999999"
                        SysSetupBindingSource.Current("RC") = .StatusInfo.ExpReason.ReasonCode
                        SysSetupBindingSource.Current("CodeVal") = .StatusInfo.ExpReason.CodeValue
                        SysSetupBindingSource.Current("DVal") = .StatusInfo.ExpReason.DBValue
                    End With
                    SysSetupBindingSource.EndEdit()
                    SysSetupTableAdapter.Update(Me.SFBDataSet.SysSetup)
                Else
                    ' Convert.ToString turns a null UserName from the database into an empty
                    ' string before it is passed on.
                    Call ProdStatus.GetProdStatus(SysSetupBindingSource.Current("SetupCodes"), _
                        SysSetupBindingSource.Current("PID"), _
                        SysSetupBindingSource.Current("CLK"), _
                        Convert.ToString(SysSetupBindingSource.Current("UserName")))
                    ' Every branch ends by calling storeCode1 once ProdStatus holds its final
                    ' values.
                    ProdStatus.storeCode1()
                End If
            End If
        Catch ex As Exception
            ReportError("frmParent CheckSystem ", ex)
        End Try
    End Sub

End Class
