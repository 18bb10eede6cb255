Imports System.IO

'Keep track of the state of the system and allow only real clients to have access to the software
Public Class SystemStatus
    ''' <summary>
    ''' Holds every value the licence check reads or writes. GetSystemInfo fills the machine fields,
    ''' storeCode1 builds the setup code from them, and GetProdStatus compares a stored code against
    ''' them. So GetSystemInfo must run before the other two.
    ''' </summary>
    Structure Internal
        Dim WindowsCreationTime As String
        Dim ExCreationTime As String
        Dim Manufacturer As String
        Dim HDSN As String
        Dim OSVersion As String
        Dim Code1 As String
        ''' <summary>
        ''' Plain text of the setup code: Manufacturer, HDSN, OSVersion, WindowsCreationTime, PID
        ''' and DateStarted joined with no separators. GetProdStatus strips pieces from it as they
        ''' match.
        ''' </summary>
        Dim DecypheredCode1 As String
        Dim PID As String
        ''' <summary>
        ''' Set to 0 by each failed check in GetProdStatus and by any exception there.
        ''' </summary>
        Dim DaysLeft As Integer
        Dim CLK As String
        Dim ServerAnswer As String
        Dim DateStarted As String
        ''' <summary>
        ''' Records the last failed check only, because each later failure overwrites ReasonCode,
        ''' CodeValue and DBValue.
        ''' </summary>
        Friend ExpReason As ExpirationReason
        Friend curSetting As Long
        Dim UserName As String
    End Structure
    Private MyWMI As New WMI
    Public StatusInfo As Internal
    Public Sub storeCode1()
        'Set the code necessary to open the database
        Try
            ' Encyphers the four machine values as one run, then PID and DateStarted separately.
            ' Since Encypher works one character at a time, the result decyphers to the same text
            ' as the plain concatenation on the next line.
            StatusInfo.Code1 = Encypher(StatusInfo.Manufacturer & StatusInfo.HDSN & StatusInfo.OSVersion & StatusInfo.WindowsCreationTime) & Encypher(StatusInfo.PID) & Encypher(StatusInfo.DateStarted)
            StatusInfo.DecypheredCode1 = StatusInfo.Manufacturer & StatusInfo.HDSN & StatusInfo.OSVersion & StatusInfo.WindowsCreationTime & StatusInfo.PID & StatusInfo.DateStarted
        Catch ex As Exception
            ReportError("SystemStatus storeCode1", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Decyphers DBSetupCodes and removes each known machine value from it in the order storeCode1
    ''' wrote them, so the first 9 characters left should be the PID. A failed machine check zeroes
    ''' DaysLeft and records the reason but does not stop later checks; only a PID mismatch exits
    ''' early.
    ''' </summary>
    Friend Sub GetProdStatus(ByVal DBSetupCodes As String, ByVal dbPID As String, ByVal dbCLK As String, ByVal UserName As String)
        Try
            'Parse the information to obstain the status of ths system
            StatusInfo.UserName = UserName
            StatusInfo.CLK = dbCLK
            'This code checks out to see if the DBSetupCode has been properly encyphered
            StatusInfo.DecypheredCode1 = Decypher(DBSetupCodes)
            'Check Manufacturer
            If InStr(StatusInfo.DecypheredCode1, StatusInfo.Manufacturer) > 0 Then
                ' Replace removes every occurrence of the value, not only the first, so the
                ' remainder shrinks to what follows the machine values.
                StatusInfo.DecypheredCode1 = Replace(StatusInfo.DecypheredCode1, StatusInfo.Manufacturer, "")
            Else
                StatusInfo.DaysLeft = 0
                StatusInfo.ExpReason.ReasonCode = RCode.Manufacturer
                StatusInfo.ExpReason.CodeValue = StatusInfo.DecypheredCode1
                StatusInfo.ExpReason.DBValue = StatusInfo.Manufacturer
            End If
            'This code checks out to see if this is the same computer issued to the client that purchased this software
            If InStr(StatusInfo.DecypheredCode1, StatusInfo.HDSN) > 0 Then
                StatusInfo.DecypheredCode1 = Replace(StatusInfo.DecypheredCode1, StatusInfo.HDSN, "")
            Else
                StatusInfo.DaysLeft = 0
                StatusInfo.ExpReason.ReasonCode = RCode.HDSN
                StatusInfo.ExpReason.CodeValue = StatusInfo.DecypheredCode1
                StatusInfo.ExpReason.DBValue = StatusInfo.HDSN
            End If
            'This code checks out which version of the operating system the client is running
            If InStr(StatusInfo.DecypheredCode1, StatusInfo.OSVersion) > 0 Then
                StatusInfo.DecypheredCode1 = Replace(StatusInfo.DecypheredCode1, StatusInfo.OSVersion, "")
            Else
                StatusInfo.DaysLeft = 0
                StatusInfo.ExpReason.ReasonCode = RCode.OSVersion
                StatusInfo.ExpReason.CodeValue = StatusInfo.DecypheredCode1
                StatusInfo.ExpReason.DBValue = StatusInfo.OSVersion
            End If
            'This code checks out to see if the client has not altered the time in the computer
            If InStr(StatusInfo.DecypheredCode1, StatusInfo.WindowsCreationTime) > 0 Then
                StatusInfo.DecypheredCode1 = Replace(StatusInfo.DecypheredCode1, StatusInfo.WindowsCreationTime, "")
            Else
                StatusInfo.DaysLeft = 0
                StatusInfo.ExpReason.ReasonCode = RCode.WindowsCreation
                StatusInfo.ExpReason.CodeValue = StatusInfo.DecypheredCode1
                StatusInfo.ExpReason.DBValue = StatusInfo.WindowsCreationTime
            End If
            'This code checks out to see the client has properly entered this PID in the database
            StatusInfo.PID = Left(StatusInfo.DecypheredCode1, 9)
            ' Only the first 9 characters are compared, so a PID of another length cannot match;
            ' dbPID is trimmed but the decyphered PID is not.
            If StatusInfo.PID <> Trim(dbPID) Then
                StatusInfo.DaysLeft = 0
                StatusInfo.ExpReason.ReasonCode = RCode.PID
                StatusInfo.ExpReason.CodeValue = StatusInfo.DecypheredCode1
                StatusInfo.ExpReason.DBValue = dbPID
                Exit Sub
            Else
                ' After this, the remainder would be the DateStarted text, which is not checked
                ' here.
                StatusInfo.DecypheredCode1 = Replace(StatusInfo.DecypheredCode1, StatusInfo.PID, "")
            End If
        Catch ex As Exception
            StatusInfo.DaysLeft = 0
            ReportError("SystemStatus GetProdStatus", ex)
        End Try
    End Sub
    Public Sub GetSystemInfo()
        'Gets all the system configuration information
        Dim setdate As DateTime
        Try
            ' Formatting with the long date pattern drops the time of day, and CDate parses it
            ' back. Both creation times therefore become midnight of their day as text in the
            ' current culture, so the code stays stable within a day.
            setdate = CDate(Format(Directory.GetCreationTime(MyWMI.WindowsDirectory), System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern))
            StatusInfo.WindowsCreationTime = setdate.ToString
            'Set the creation time of the Fibonacci Trader Software
            setdate = CDate(Format(Directory.GetCreationTime(Application.ExecutablePath), System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern))
            StatusInfo.ExCreationTime = setdate.ToString
            StatusInfo.Manufacturer = MyWMI.Manufacturer
            StatusInfo.HDSN = MyWMI.HDSN
            ' A DateStarted that does not parse as a date is replaced with literal text, which
            ' then goes into the setup code as is.
            If Not IsDate(StatusInfo.DateStarted) Then StatusInfo.DateStarted = "Not Set"
            ' With no disk serial, the hash code of the Windows creation time text is stored
            ' instead, as its decimal string.
            If Trim(StatusInfo.HDSN) = "" Then StatusInfo.HDSN = StatusInfo.WindowsCreationTime.GetHashCode
            StatusInfo.OSVersion = MyWMI.OSVersion
        Catch ex As Exception
            ReportError("SystemStatus GetSystemInfo", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each character becomes one random digit followed by its character code plus 100. For example
    ''' "A" has code 65, so it becomes 165 with a random digit in front, such as "7165". Output
    ''' length is four times the input length as long as codes stay below 900.
    ''' </summary>
    Public Function Encypher(ByVal StringToEncypher As String) As String
        Dim Holding As String, g As Integer, dec As Integer
        Dim Returning As String = ""
        Try
            ' An empty input skips the loop and returns an empty string; an exception makes the
            ' result the literal "Error".
            For g = 1 To StringToEncypher.Length
                dec = Asc(Mid(StringToEncypher, g, 1))
                dec += 100
                Returning &= RandomDigits(1) & dec.ToString
            Next
            Holding = Returning
        Catch ex As Exception
            ReportError("SystemStatus StringToEnchypher", ex)
            Holding = "Error"
        End Try
        Return Holding
    End Function
    ''' <summary>
    ''' Reverses Encypher four characters at a time: it drops the random leading digit, reads the
    ''' next three digits, and subtracts 100. For example "7165" gives 165, then 65, then "A". A
    ''' remainder of non-digits makes CDbl throw, and the result is "Error".
    ''' </summary>
    Public Function Decypher(ByVal StringToDecypher As String) As String
        Dim Holding As String
        Dim dec As Integer
        Dim Returning As String = ""
        Try
            Do While StringToDecypher.Length > 0
                StringToDecypher = Mid(StringToDecypher, 2, StringToDecypher.Length)
                ' CDbl feeds an Integer, so the value is converted back to a whole character code
                ' before Chr.
                dec = CDbl(Mid(StringToDecypher, 1, 3)) - 100
                Returning &= Chr(dec)
                StringToDecypher = Mid(StringToDecypher, 4, StringToDecypher.Length)
            Loop
            Holding = Returning
        Catch ex As Exception
            ReportError("SystemStatus Decypher", ex)
            Holding = "Error"
        End Try
        Return Holding
    End Function
    ''' <summary>
    ''' Checks CLK against the PID. Each letter at PID positions 2 to 5 selects a key string by its
    ''' collection key. One character is taken from that string at offset 1, 2, 3 or 4 plus the
    ''' digit at PID position 6, 7, 8 or 9. The four results must equal CLK characters 2, 4, 6 and
    ''' 8.
    ''' </summary>
    Public Function KWorks() As Boolean
        'Take the KOP, pick up the CLK and make sure it decypher correctly
        Dim KeyArray As New Collection
        Dim Ret(3) As String
        Try
            With KeyArray
                .Add("KEY_A_PLACEHOLDER", "A")
                .Add("KEY_B_PLACEHOLDER", "B")
                .Add("KEY_C_PLACEHOLDER", "C")
                .Add("KEY_D_PLACEHOLDER", "D")
                .Add("KEY_E_PLACEHOLDER", "E")
                .Add("KEY_F_PLACEHOLDER", "F")
                .Add("KEY_G_PLACEHOLDER", "G")
                .Add("KEY_H_PLACEHOLDER", "H")
                .Add("KEY_I_PLACEHOLDER", "I")
                .Add("KEY_J_PLACEHOLDER", "J")
                .Add("KEY_K_PLACEHOLDER", "K")
                .Add("KEY_L_PLACEHOLDER", "L")
                .Add("KEY_M_PLACEHOLDER", "M")
                .Add("KEY_N_PLACEHOLDER", "N")
                .Add("KEY_O_PLACEHOLDER", "O")
                .Add("KEY_P_PLACEHOLDER", "P")
                .Add("KEY_Q_PLACEHOLDER", "Q")
                .Add("KEY_R_PLACEHOLDER", "R")
                .Add("KEY_S_PLACEHOLDER", "S")
                .Add("KEY_T_PLACEHOLDER", "T")
                .Add("KEY_U_PLACEHOLDER", "U")
                .Add("KEY_V_PLACEHOLDER", "V")
                .Add("KEY_W_PLACEHOLDER", "W")
                .Add("KEY_X_PLACEHOLDER", "X")
                .Add("KEY_Y_PLACEHOLDER", "Y")
                .Add("KEY_Z_PLACEHOLDER", "Z")
            End With

            ' A CLK that is not numeric fails at once, before any lookup.
            If Not IsNumeric(StatusInfo.CLK) Then Return False
            Dim aPID As String = StatusInfo.PID
            ' For example, with PID "SABCD1232" this takes character 1+1=2 of the string stored
            ' under "A". A PID letter missing from the collection, or a non-digit, throws, and the
            ' check returns False.
            Ret(0) = Mid(KeyArray(Mid(aPID, 2, 1)), 1 + CDbl(Mid(aPID, 6, 1)), 1)
            Ret(1) = Mid(KeyArray(Mid(aPID, 3, 1)), 2 + CDbl(Mid(aPID, 7, 1)), 1)
            Ret(2) = Mid(KeyArray(Mid(aPID, 4, 1)), 3 + CDbl(Mid(aPID, 8, 1)), 1)
            Ret(3) = Mid(KeyArray(Mid(aPID, 5, 1)), 4 + CDbl(Mid(aPID, 9, 1)), 1)
            If Ret(0) = Mid(StatusInfo.CLK, 2, 1) And Ret(1) = Mid(StatusInfo.CLK, 4, 1) And Ret(2) = Mid(StatusInfo.CLK, 6, 1) And Ret(3) = Mid(StatusInfo.CLK, 8, 1) Then Return True
            Return False
        Catch ex As Exception
            ReportError("SystemStatus KWorks", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds a 9-character value: "S", four capital letters, three random digits, then "2". This
    ''' is the layout KWorks reads, with letters at positions 2 to 5 and digits at 6 to 9.
    ''' </summary>
    Public Function CreateNewPID() As String
        'Create pseudo PID
        Try
            Dim tempPID As String = "S"
            tempPID &= RandomString("A")
            tempPID &= RandomString("A")
            tempPID &= RandomString("A")
            tempPID &= RandomString("A")
            tempPID &= RandomDigits(3)
            tempPID &= "2"
            Return tempPID
        Catch ex As Exception
            ReportError("SystemStatus CreateNewPID", ex)
            Return "PIDError"
        End Try
    End Function
    ''' <summary>
    ''' Each mask character picks a pool: "#" digits, "a" lower case, "A" upper case, "N"
    ''' alphanumeric, "H" hex digits. "?" picks a code from 1 to 128, and any other character is
    ''' kept unchanged.
    ''' </summary>
    Public Function RandomString(ByVal mask As String) As String
        'Fills up the Mask characters with random characters 
        Dim i As Integer, String1 As String, s As String, QuantityOfCharacter As Integer
        Try : RandomString = mask
            For i = 1 To Len(mask)
                s = Mid(mask, i, 1)
                Select Case s
                    Case "?"
                        s = Chr(1 + (Rnd() * 127))
                        String1 = ""
                    Case "#"
                        String1 = "0123456789"
                    Case "a"
                        String1 = "abcdefghijklmnopqrstuvwxyz"
                    Case "A"
                        String1 = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
                    Case "N"
                        String1 = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
                    Case "H"
                        String1 = "0123456789ABCDEF"
                    Case Else
                        String1 = ""
                End Select
                If Len(String1) Then
                    Randomize()
                    ' Rnd is in [0,1), so this index runs from 1 to the pool length. For a pool of
                    ' 26 it gives 1 to 26.
                    QuantityOfCharacter = Int((Rnd() * Len(String1)) + 1)
                    s = Mid(String1, QuantityOfCharacter, 1)
                End If
                ' The return sits inside the loop, so only the character for the first mask
                ' position comes back. CreateNewPID relies on a one-character mask.
                Return s
            Next
        Catch ex As Exception
            ReportError("SystemStatus RandomString ", ex)
            Return "RandomString Error"
        End Try
    End Function
    Private Function RandomNumber(ByVal MaxNumber As Integer) As Integer
        'Returns a random number within range
        Randomize()
        ' Rnd()*MaxNumber is rounded to the nearest Integer on return. For MaxNumber 9 this gives
        ' 0 to 9, with 0 and 9 each reached through half-width ranges.
        Return Rnd() * MaxNumber
    End Function
    Public Function RandomDigits(ByVal NumberOfDigits As Integer, Optional ByVal Coded As Boolean = False) As String
        'Returns a string of characters that are random numbers, commonly used for key generation
        Dim aDigit As String, matchkey As String = ""
        Try
            ' Each pass adds exactly one character, because RandomNumber(9) never exceeds one
            ' digit. So the loop runs NumberOfDigits times, and zero or a negative count returns
            ' an empty string.
            Do While Len(matchkey) < NumberOfDigits
                aDigit = RandomNumber(9)
                If Coded Then
                    ' Coded mode appends the character whose code is the digit, from 0 to 9,
                    ' rather than the digit's text.
                    matchkey &= Chr(aDigit)
                Else
                    matchkey &= aDigit
                End If
            Loop
        Catch ex As Exception
            ReportError("SystemStatus RandomDigits", ex)
        End Try
        RandomDigits = matchkey
    End Function
End Class
''' <summary>
''' Holds one symbol's description, its date range, its three moving averages and its latest trade
''' values.
''' </summary>
Public Class Ticker
    Public Symbol As String
    Public Desc As String
    Public StartDate As DateTime
    Public EndDate As DateTime
    Friend Duration As aDuration
    ''' <summary>
    ''' Starts at the largest Decimal, converted to Double, while HighestPoint starts at zero. Any
    ''' positive price is below the first and above the second.
    ''' </summary>
    Public LowestPoint As Double = Decimal.MaxValue
    Public HighestPoint As Double = 0.0
    Public MA1 As New aMovingAverage
    Public MA2 As New aMovingAverage
    Public MA3 As New aMovingAverage
    Public LastTrade As Double
    Public LastTradeDate As String
    Public LastTradeTime As String
    Public Change As Double
    Public LastOpen As Double
    Public LastHigh As Double
    Public LastLow As Double
End Class
