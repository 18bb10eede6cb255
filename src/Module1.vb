' Holds the application-wide state that forms share: the current ticker, chart settings, the two
' trend drawings, downloaded prices and email details. It also provides helpers that use those
' globals. GetLocation and GetLoc place a level a fraction of the way between two prices or two
' pixel points. GetPrice and GetDate turn a chart pixel into a price or date through the NPlot
' axis caches. Other helpers format and parse dates, map a duration to a start date and write
' settings back to the database. Most helpers catch their own exceptions and pass them to
' ReportError, so callers get a default result instead of an exception.
Imports NPlot
Imports NPlot.Windows
Imports system.Web.HttpUtility
Imports System.Drawing


Module Module1
    Public InstallationFile As String = "C:\Program Files\SFBSetupFiles"
    Public ProdStatus As SystemStatus
    Public DateFormat As String
    Public FeedbackEmail As com.belvirio.Email.EmailInfo
    Public ErrorEmail As com.belvirio.Email.EmailInfo
    Public NewSetup As Boolean
    ''' <summary>
    ''' For a Structure, Nothing yields a zeroed value rather than a null reference, so the fields
    ''' are still readable here.
    ''' </summary>
    Public aMessage As MessageType = Nothing
    ''' <summary>
    ''' Until this is loaded, DecimalPlaces is 0, so GetLocation and GetPrice round to whole
    ''' numbers.
    ''' </summary>
    Public ChartSetting As ChartSettings = Nothing
    ''' <summary>
    ''' UpdateTicker fills this from the current row of the ticker binding source.
    ''' </summary>
    Public curTicker As New Ticker
    Public DownloadedPrices As New DataTable
    Public curEmail As anEmail
    Public TickerFolder As String = My.Application.Info.DirectoryPath
    Public Slope As aSlope
    Public ChartMax As Date
    Public Trend1 As aTrend = Nothing
    Public Trend2 As aTrend = Nothing

    Enum TransmissionType
        UserLogin
        Email
        UpgradeRegistration
        ErrorReport
        TickerDownload
        FeedbackQuestions
        UsageRenewal
        Refresh
    End Enum
    Enum Registration
        FreeTrial
        Registered
        Expired
        Unknown
    End Enum
    Enum RCode
        Manufacturer
        HDSN
        OSVersion
        WindowsCreation
        SavedStatus
        PID
        NotaDate
        EXCreation
        BeforeDate
        AfterDate
        KnoWork
        CodeInvalid
        ServerAnswer
    End Enum
    Enum DrawMode
        Retracements
        Projections
    End Enum
    Enum DrawingTools
        Line
        Trend1
        Trend2
    End Enum
    Enum ChartStyle
        Line
        CandleSticks
        JustPricePoints
        PricePoints
    End Enum
    Enum aDuration
        OneMonth
        TwoMonths
        ThreeMonths
        SixMonths
        OneYear
        TwoYears
        ThreeYears
        FiveYears
        OneDecade
    End Enum
    Enum aPeriod
        Daily
        Weekly
        Monthly
    End Enum
    Structure ClosestFib
        Dim Box1 As ToolStripStatusLabel
        Dim Box2 As ToolStripStatusLabel
        Dim Value As Double
    End Structure
    ''' <summary>
    ''' DecimalPlaces sets the rounding used by GetLocation and GetPrice.
    ''' </summary>
    Structure ChartSettings
        Dim Style As ChartStyle
        Dim Wide As Boolean
        Dim High As Boolean
        Dim MA1 As aMovingAverage
        Dim MA2 As aMovingAverage
        Dim ZigZag As Integer
        Dim ZigZagColor As Color
        Dim ZigZagVisible As Boolean
        Dim MainLineColor As Color
        Dim LineColor As Color
        Dim LineThick As Boolean
        Dim DrawingTool As DrawingTools
        Dim Trend1LineColor As Color
        Dim Trend1LineThick As Boolean
        Dim Trend1DrawMode As DrawMode
        Dim Trend1DrawArcs As Boolean
        Dim Trend2LineColor As Color
        Dim Trend2LineThick As Boolean
        Dim Trend2DrawMode As DrawMode
        Dim Progressive As Boolean
        Dim DecimalPlaces As Integer
        Dim Coordinates As Boolean
        Dim Period As aPeriod
        Dim LastTicker As Single
    End Structure
    Structure PriceData
        Dim TradeDate As Date
        Dim Open As Double
        Dim Low As Double
        Dim High As Double
        Dim Close As Double
        Dim AdjClose As Double
    End Structure

    Structure MessageType
        Dim SFBConnect As Integer
        Dim SFBBegin As Integer
        Dim SFBHigh As Integer
        Dim SFBLow As Integer
        Dim SFBEnd As Integer
        Dim SFBDisconnect As Integer
        Dim SFBMsg As Integer
        Dim MktHigh As Integer
        Dim MktLow As Integer
    End Structure

    Friend Structure aTrend
        Dim Name As String
        Dim TrendLine As LinePlot
        Dim FibLines() As LinePlot
        Dim RetrPt As Double
        Dim ProjLines() As LinePlot
        Dim LineStart As Point
        Dim LineEnd As Point
        Dim LineLength As Double
        Dim ProjLine As LinePlot
        Dim StartingPrice As Double
        Dim StartingDate As String
        Dim EndingPrice As Double
        Dim EndingDate As Date
        Dim Drawn As Boolean
        Dim ArcsDrawn As Boolean
    End Structure

    Structure ExpirationReason
        Dim ReasonCode As RCode
        Dim CodeValue As String
        Dim DBValue As String
    End Structure

    Structure anEmail
        Dim Name As String
        Dim Email As String
        Dim Comments As TextBox
    End Structure

    Structure aSlope
        Dim Uptrend As Boolean
        Dim Peak As Double
        Dim Start As Double
        Dim X1 As Date
        Dim X2 As Date
    End Structure

    ''' <summary>
    ''' Measures down from High by Perc of the range, so 0 gives High and 1 gives low. With low 10,
    ''' High 20 and Perc 0.382, the result is 20 - 10 * 0.382 = 16.18, then rounded to
    ''' DecimalPlaces. A Perc above 1 lands below low.
    ''' </summary>
    Function GetLocation(ByVal low As Double, ByVal High As Double, ByVal Perc As Double) As Double
        GetLocation = Math.Round(High - ((High - low) * Perc), ChartSetting.DecimalPlaces)
    End Function

    ''' <summary>
    ''' Applies the same interpolation to each pixel axis separately. With Hipt (100,50), Lowpt
    ''' (200,150) and Perc 0.5, the result is (150,100). CInt rounds the fractional pixels to the
    ''' nearest integer.
    ''' </summary>
    Function GetLoc(ByVal Lowpt As Point, ByVal Hipt As Point, ByVal Perc As Double) As Point
        GetLoc = New Point(CInt(Hipt.X - ((Hipt.X - Lowpt.X) * Perc)), CInt(Hipt.Y - ((Hipt.Y - Lowpt.Y) * Perc)))
    End Function


    ''' <summary>
    ''' Arguments are late-bound Objects, so each one must expose the members called here or a
    ''' runtime error reaches the Catch. The order matters. Validate commits pending control input,
    ''' EndEdit pushes it into the row, Update writes it and Fill reloads it. Main's own Settings
    ''' table is then refilled so the main form sees the change too.
    ''' </summary>
    Sub SaveSettingsToDB(ByRef aForm As Object, ByRef aBindingSource As Object, ByRef aTableAdapter As Object, ByRef aDataset As Object)
        Try
            aForm.Validate()
            aBindingSource.EndEdit()
            aTableAdapter.Update(aDataset.Settings)
            aTableAdapter.Fill(aDataset.Settings)
            Main.SettingsTableAdapter.Fill(Main.SFBDataSet.Settings)
        Catch ex As Exception
            ReportError("Module1 SaveSettingsToDB ", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the weekday name, the abbreviated month name, the day and a comma before the year.
    ''' The weekday comes from the DayOfWeek enum name, so it is not localized, while MonthName
    ''' follows the current culture.
    ''' </summary>
    Function BreakUp(ByVal aDate As Date) As String
        Dim aDay As String
        Dim theDayOfWeek As String
        Dim aMonth As String
        Dim aYear As String
        Try
            aDay = aDate.Day
            theDayOfWeek = aDate.DayOfWeek.ToString
            aMonth = MonthName(aDate.Month, True)
            aYear = aDate.Year
            BreakUp = theDayOfWeek + " " + aMonth + " " + aDay + ", " + aYear
        Catch ex As Exception
            ReportError("Module1 BreakUp ", ex)
            BreakUp = "Date Error"
        End Try

    End Function

    ''' <summary>
    ''' The Count check keeps Current from being read when the source is empty; in that case
    ''' curTicker is left unchanged. If any conversion fails, the fields already assigned keep their
    ''' new values.
    ''' </summary>
    Sub UpdateTicker(ByVal TickBindSource As BindingSource)
        Try
            With TickBindSource
                If .Count > 0 Then
                    With curTicker
                        .Symbol = CStr(TickBindSource.Current("Symbol"))
                        ' Range is stored as an integer and is cast straight to aDuration.
                        .Duration = CType(CInt(TickBindSource.Current("Range")), aDuration)
                        .Desc = CStr(TickBindSource.Current("Desc"))
                        .Change = CDbl(TickBindSource.Current("Change"))
                        .LastHigh = CDbl(TickBindSource.Current("LastHigh"))
                        .LastLow = CDbl(TickBindSource.Current("LastLow"))
                        .LastOpen = CDbl(TickBindSource.Current("LastOpen"))
                        .LastTrade = CDbl(TickBindSource.Current("LastTrade"))
                        .LastTradeDate = Format(CDate(TickBindSource.Current("LastTradeDate")), DateFormat)
                        .LastTradeTime = CStr(TickBindSource.Current("LastTradeTime"))
                    End With
                End If
            End With
        Catch ex As Exception
            ReportError("Module1 UpdateTicker ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so the code that reported the error waits until the user closes the
    ''' dialog.
    ''' </summary>
    Sub ReportError(ByVal ModuleName As String, ByVal anError As Exception)
        Try
            Dim Dlgform As New DialogError
            Dlgform.anError = anError
            Dlgform.ModuleName = ModuleName & " "
            Dlgform.ShowDialog()
        Catch Mainex As Exception
            ' The dialog itself failed, so the error goes to a plain message box rather than
            ' back here, where the same failure would repeat without end.
            MsgBox(ModuleName & " " & anError.Message, MsgBoxStyle.Critical, "Module1 ReportError")
        End Try
    End Sub

    ''' <summary>
    ''' WaitForExit blocks the calling thread, including the UI thread, until the launched program
    ''' ends.
    ''' </summary>
    Sub CallProcess(ByVal path As String)
        Dim aProcess As New Process
        Try
            aProcess.StartInfo.FileName = path
            aProcess.Start()
            aProcess.WaitForExit()
            aProcess.Close()
        Catch ex As Exception
            ReportError("Module1 CallProcess ", ex)
        End Try

    End Sub

    ''' <summary>
    ''' If conversion fails, the error is reported and the function returns 0, the default for an
    ''' unassigned Double result.
    ''' </summary>
    Function GetPrice(ByVal aSurface As PlotSurface2D, ByVal fromPoint As Point) As Double
        Try
            GetPrice = Math.Round(aSurface.PhysicalYAxis1Cache.PhysicalToWorld(fromPoint, False), ChartSetting.DecimalPlaces)
        Catch ex As Exception
            ReportError("Module1 GetPrice ", ex)
        End Try
    End Function
    ''' <summary>
    ''' The X world value is treated as the date's binary form and decoded with Date.FromBinary. On
    ''' failure the result is Nothing.
    ''' </summary>
    Function GetDate(ByVal aSurface As PlotSurface2D, ByVal fromPoint As Point) As String
        Try
            GetDate = Format(Date.FromBinary(CLng(aSurface.PhysicalXAxis1Cache.PhysicalToWorld(fromPoint, False))), DateFormat)
        Catch ex As Exception
            ReportError("Module1 GetDate ", ex)
        End Try
    End Function
    ''' <summary>
    ''' Expects month/day/year text, with double quotes stripped first. The date is not built
    ''' directly. Instead it walks from Now one year, then one month, then one day at a time until
    ''' each part matches.
    ''' </summary>
    Function ConvertDate(ByVal aDate As String) As Date
        aDate = Replace(aDate, """", "", 1, -1, CompareMethod.Binary)
        Dim aFirstPart As String
        Dim aSecondPart As String
        Dim aYear As String

        ' The text before the first slash is the month. aDate is then cut to what follows that
        ' slash, so the next split yields the day and the rest is the year.
        aFirstPart = Left(aDate, InStr(aDate, "/", CompareMethod.Binary) - 1)
        aDate = Right(aDate, aDate.Length - InStr(aDate, "/", CompareMethod.Binary))
        aSecondPart = Left(aDate, InStr(aDate, "/", CompareMethod.Binary) - 1)
        aYear = Right(aDate, aDate.Length - InStr(aDate, "/", CompareMethod.Binary))

        Dim aDateTime As Date = Now
        Dim iAmount As Integer
        ' Stepping toward the target year chooses the direction, so the loop ends. The month and
        ' day are matched the same way, in that order, because month steps can clamp the day to
        ' the end of a shorter month.
        If aDateTime.Year < CInt(aYear) Then
            iAmount = 1
        Else
            iAmount = -1
        End If
        Do Until aDateTime.Year = CInt(aYear)
            aDateTime = DateAdd(DateInterval.Year, iAmount, aDateTime)
        Loop
        If aDateTime.Month < CInt(aFirstPart) Then
            iAmount = 1
        Else
            iAmount = -1
        End If
        Do Until aDateTime.Month = CInt(aFirstPart)
            aDateTime = DateAdd(DateInterval.Month, iAmount, aDateTime)
        Loop
        If aDateTime.Day < CInt(aSecondPart) Then
            iAmount = 1
        Else
            iAmount = -1
        End If
        ' aSecondPart stays a string here and is converted implicitly for the comparison.
        Do Until aDateTime.Day = aSecondPart
            aDateTime = DateAdd(DateInterval.Day, iAmount, aDateTime)
        Loop
        ' The result is formatted with DateFormat and parsed again, so the time of day taken from
        ' Now survives only if DateFormat includes it.
        ConvertDate = CDate(Format(aDateTime, DateFormat))
    End Function
    ''' <summary>
    ''' Duration arrives as text and is compared with the enum values by implicit conversion. Each
    ''' case goes four months further back than its label, for example OneYear uses 12 + 4 = 16 and
    ''' OneDecade uses 120 + 4 = 124. An unmatched value leaves DateFrom unchanged and returns
    ''' Nothing.
    ''' </summary>
    Function GetDurationDesc(ByVal Duration As String, ByRef DateFrom As Date) As String
        Select Case Duration
            Case aDuration.OneMonth
                DateFrom = DateAdd(DateInterval.Month, -5, Now)
                GetDurationDesc = " (1 Month) "
            Case aDuration.TwoMonths
                DateFrom = DateAdd(DateInterval.Month, -6, Now)
                GetDurationDesc = " (2 Months) "
            Case aDuration.ThreeMonths
                DateFrom = DateAdd(DateInterval.Month, -7, Now)
                GetDurationDesc = " (3 Months) "
            Case aDuration.SixMonths
                DateFrom = DateAdd(DateInterval.Month, -10, Now)
                GetDurationDesc = " (6 Months) "
            Case aDuration.OneYear
                DateFrom = DateAdd(DateInterval.Month, -16, Now)
                GetDurationDesc = " (1 Year) "
            Case aDuration.TwoYears
                DateFrom = DateAdd(DateInterval.Month, -28, Now)
                GetDurationDesc = " (2 Years) "
            Case aDuration.ThreeYears
                DateFrom = DateAdd(DateInterval.Month, -40, Now)
                GetDurationDesc = " (3 Years) "
            Case aDuration.FiveYears
                DateFrom = DateAdd(DateInterval.Month, -64, Now)
                GetDurationDesc = " (5 Years) "
            Case aDuration.OneDecade
                DateFrom = DateAdd(DateInterval.Month, -124, Now)
                GetDurationDesc = " (1 Decade) "
        End Select
    End Function
    ''' <summary>
    ''' Transmission is set before Show so the form knows its purpose. The form is shown non-modally
    ''' before RefreshUsage runs, so its window already exists when the refresh starts.
    ''' </summary>
    Sub CheckUsageLeft()
        Dim aTranForm As New TransmissionForm
        aTranForm.Transmission = TransmissionType.Refresh
        aTranForm.Show()
        aTranForm.RefreshUsage()
    End Sub

End Module
