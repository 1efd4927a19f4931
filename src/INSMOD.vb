''' <summary>
''' Holds the fixed-length record layouts and shared module state, random-access helpers that read
''' and write those records through file number 1, a routine that locks the program or unlocks it
''' for a number of days, and launchers for programs and help files. PUP fills pupfile0 or Utilfile0
''' and calls SaveNoPath or loadNoPath, which move that global record to or from disk. Those helpers
''' open file 1 and close it before returning, so a caller must not hold file 1 open. The day
''' arithmetic in PUP uses a 360-day year throughout.
''' </summary>
Public Module INSMOD
''BIZZ WIZZ LINKS TO TWO FILE STRUCTURE NAMES
    Public Structure User
        ''' <summary>
        ''' Field widths total 70 bytes, which matches Userln, the record length for this layout.
        ''' </summary>
        <VBFixedString(2)> Public userNum0 As String
        <VBFixedString(14)> Public username0 As String
        <VBFixedString(50)> Public userEmail0 As String
        <VBFixedString(4)> Public userpin0 As String
    End Structure
    Public Structure Utilfil
        <VBFixedString(1)> Dim EmgNum0 As String
        <VBFixedString(15)> Dim serialNum0 As String
        <VBFixedString(2)> Dim ComputerNum0 As String
        <VBFixedString(1)> Dim CompanyNum0 As String
        <VBFixedString(1)> Dim windowsXP0 As String
        <VBFixedString(25)> Dim Bname10 As String
        <VBFixedString(100)> Dim Bpath10 As String
        <VBFixedString(25)> Dim Bname20 As String
        <VBFixedString(100)> Dim Bpath20 As String
        <VBFixedString(25)> Dim Bname30 As String
        <VBFixedString(100)> Dim Bpath30 As String
        <VBFixedString(25)> Dim Bname40 As String
        <VBFixedString(100)> Dim Bpath40 As String
        <VBFixedString(25)> Dim Bname50 As String
        <VBFixedString(100)> Dim Bpath50 As String
    End Structure
    Public utln As Integer = 704
    Public Utilfile0 As Utilfil
    ''' <summary>
    ''' Three 10-character fields make a 30-byte record, which matches the length that PUP passes
    ''' for the lock file.
    ''' </summary>
    Public Structure pupy
        <VBFixedString(10)> Public nam0 As String
        <VBFixedString(10)> Public stat0 As String
        <VBFixedString(10)> Public number0 As String
    End Structure
    Public pupfile0 As pupy
    Public dateday0, datemonth0, datedash0, dateyear0 As String
    ''' <summary>
    ''' Counts days with 30-day months and a 360-day year, so dates can be compared by subtraction;
    ''' it is only set inside PUP.
    ''' </summary>
    Public todaynumber As Double
    ''' <summary>
    ''' Elements 1 to 50 are used, matching the slot numbers in LOADFile; element 0 is never
    ''' written.
    ''' </summary>
    Public User0(50) As User
    Public Userln As Integer = 70
    Public Tofolder, computer, d, rub As String
    ''' <summary>
    ''' Param3 selects the action: 1 writes an expiry, 2 returns a number, 3 checks a password, and
    ''' 4 or 5 check the lock. Param1 prefixes the lock file name, and Param2 carries input and
    ''' output.
    ''' </summary>
    Public Sub PUP(ByVal Param1 As String, ByRef Param2 As String, ByVal Param3 As Integer)
        dateday0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.Day(Microsoft.VisualBasic.Now))), 2)
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Microsoft.VisualBasic.Month(Microsoft.VisualBasic.Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(Microsoft.VisualBasic.Year(Microsoft.VisualBasic.Now)), 2, 4)
        ' For example, month 3 and day 5 add 3*30+5 = 95 to year*360.
        todaynumber = Val(dateyear0) * 360 + Val(datemonth0) * 30 + Val(dateday0)
        Dim envy As String = Mid(CurDir(), 1, 2)
        Dim myDriveInfo As New System.IO.DriveInfo(envy)
        ' Pads with spaces and cuts to 10 characters so the value fits nam0. Later checks compare
        ' trimmed copies, which makes the padding harmless.
        Dim computer As String = Mid(myDriveInfo.VolumeLabel & "         ", 1, 10)
        Dim G, endi, PUPPY9, ret9 As Integer
        ' The lock file's name is always lower case, as case 1 writes it.
        Param1 = LCase(Param1)
        Select Case Param3
            Case 1
                ' Lock the program up
                pupfile0.nam0 = computer.PadRight(10)
                ' Stores the expiry as today's day count plus Param2 days, so a Param2 of 30 gives
                ' an expiry of todaynumber+30.
                pupfile0.stat0 = (Val(todaynumber) + Val(Param2)).ToString.PadRight(10)
                ' The product of hour and minute is never negative, so the stored number is at
                ' least 256.
                pupfile0.number0 = (Hour(Microsoft.VisualBasic.Now) * Minute(Microsoft.VisualBasic.Now) + 256).ToString.PadRight(10)
                SaveNoPath(LCase(Param1) + "sysm9.dll", 1, 1, 30, 30)
            Case 2
                loadNoPath(Param1 + "sysm9.dll", 1, 1, 30, 30)
                Param2 = Val(pupfile0.number0).ToString
                ' An empty or unreadable record gives 0, so a fresh number of at least 256
                ' replaces it.
                If Val(Param2) < 256 Then Param2 = (Hour(Microsoft.VisualBasic.Now) * Minute(Microsoft.VisualBasic.Now) + 256).ToString
            Case 3
                loadNoPath(Param1 + "sysm9.dll", 1, 1, 30, 30)
                Param2 = Trim(Param2)
                ' The last three characters are a suffix. Everything before them is compared with
                ' two values derived from the stored number and from the current month and year.
                G = Len(Param2)
                If Mid(Param2, 1, 5) = "-6076" Then
                    GoTo GOOD2
                End If
                If Mid(Param2, 1, G - 3) = Fix(Val(pupfile0.number0) * 3 / 2).ToString Then GoTo goodcont2
                If Mid(Param2, 1, G - 3) = (Fix((Val(datemonth0) * Val(dateyear0)) * 3 / 4) + 66).ToString Then GoTo goodcont2
                MsgBox("Password Number is incorrect", MsgBoxStyle.Exclamation, "Password")
                GoTo outcont2
GOOD2:
goodcont2:
                ' The final character chooses the unlock kind. Param1 was lowercased earlier, so
                ' UCase gives back the uppercase form used in this comparison.
                If Microsoft.VisualBasic.Right(Trim(Param2), 1) = "9" And UCase(Param1) = "9TF" Then
                    pupfile0.nam0 = computer.PadRight(10)
                    pupfile0.stat0 = "2060".PadRight(10)  '360K
                    pupfile0.number0 = (Hour(Microsoft.VisualBasic.Now) * Minute(Microsoft.VisualBasic.Now) + 256).ToString.PadRight(10)
                    SaveNoPath(Param1 + "sysm9.dll", 1, 1, 30, 30)
                    Utilfile0.EmgNum0 = "1"
                    SaveNoPath("Util.fil", 0, 1, 2, utln)
                    GoTo outcont2
                End If
                If Microsoft.VisualBasic.Right(Trim(Param2), 1) = "3" Then
                    pupfile0.nam0 = computer.PadRight(10)
                    ' The two characters before the final one give a month count. A value of 15 is
                    ' capped to 12, which adds 360 days to today.
                    PUPPY9 = Val(Mid(Param2, G - 2, 2))
                    If PUPPY9 > 12 Then PUPPY9 = 12
                    pupfile0.stat0 = (todaynumber + (PUPPY9 * 30)).ToString.PadRight(10)
                    pupfile0.number0 = (Hour(Microsoft.VisualBasic.Now) * Minute(Microsoft.VisualBasic.Now) + 256).ToString.PadRight(10)
                    SaveNoPath(Param1 + "sysm9.dll", 1, 1, 30, 30)
                    Utilfile0.EmgNum0 = "1"
                    SaveNoPath("Util.fil", 0, 1, 2, utln)
                    GoTo outcont2
                End If
                MsgBox("Password Number not matching Serial Number", MsgBoxStyle.Exclamation, "Password")
outcont2:
            Case 4, 5
                'Check Unlock Number
                loadNoPath(Param1 + "sysm9.dll", 1, 1, 30, 30)
                If Trim(pupfile0.nam0) <> Trim(computer) Then GoTo notrue
                ' This stored marker skips the date check and reports 360.
                If Val(pupfile0.stat0) = 2060 Then
                    Param2 = "360"
                    Exit Sub
                End If
                ' Gives the days left. An expiry at today+100 returns "100", and a lock written as
                ' today-1 gives -1, which goes to notrue.
                ret9 = Val(pupfile0.stat0) - todaynumber
                If ret9 > 390 Then GoTo notrue
                If ret9 < 1 Then GoTo notrue
                Param2 = ret9.ToString
                Exit Sub
' Rewrites the record as already expired for this drive label, so later checks keep failing until
' a new unlock is written.
notrue:
                pupfile0.nam0 = computer.PadRight(10)
                pupfile0.stat0 = (Val(todaynumber) - 1).ToString.PadRight(10)
                pupfile0.number0 = (Hour(Microsoft.VisualBasic.Now) * Minute(Microsoft.VisualBasic.Now) + 256).ToString.PadRight(10)
                SaveNoPath(Param1 + "sysm9.dll", 1, 1, 30, 30)
                Param2 = "0"
                ' Mode 5 returns "0" quietly; mode 4 shows a message and ends the program.
                If Param3 = 5 Then Exit Sub
                MsgBox("Program Locked Please Unlock from the main menu", MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "Bizz Wizz Unlock Note")
                End
        End Select
    End Sub
    ''' <summary>
    ''' Opens the file locked against other users and sets endi to the record count, which is the
    ''' file length divided by ln and rounded. For typ 4, an empty file is seeded with 50 numbered
    ''' user slots; otherwise all 50 records are read into User0.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim g, h As Integer
        On Error GoTo record_lock_trapend
        endi = 1
        FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 4 Then
            If endi = 0 Then
                For g = 1 To 50
                    User0(g).userNum0 = Format(g, "00")
                    User0(g).username0 = Space(14)
                    FilePut(1, User0(g), g)
                Next g
            Else
                ' Fixed at 50, so the read loop below fills every user slot whatever the file
                ' length.
                endi = 50
            End If
        End If
        For g = 1 To endi
            If typ = 4 Then FileGet(1, User0(g), g)
        Next g
        FileClose(1)
        Exit Sub
record_lock_trapend:
        ' Errors 70 and 75 are retried once a second. After six tries the user chooses Retry,
        ' which starts the count again, or Cancel. Any other error closes the file and sets endi
        ' to 0.
        If (Err.Number = 70) Or (Err.Number = 75) Then
            Threading.Thread.Sleep(1000)
            h = h + 1
            If h = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File Locked") = vbRetry Then
                    h = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & Str(g) & " Record could not be loaded " & Str(Err.Number) & Err.Description & " loadfiles")
        endi = 0
    End Sub
    ''' <summary>
    ''' These fields are set by loadkeys and hold the form and position that the keypad works with.
    ''' </summary>
    Public formname As Form
    Public toppos As Integer
    ''' <summary>
    ''' Shows and resets the keypad, then gives focus back to the calling form.
    ''' </summary>
    Public Sub loadkeys(ByVal formfrom As Form, ByVal topposs As Integer)
        formname = formfrom
        toppos = topposs
        keypad.Visible = True
        keypad.resetkeys()
        formname.Focus()
    End Sub
    ''' <summary>
    ''' Writes Utilfile0 (typ 2) or pupfile0 (typ 30) as record rcnum. endi is measured before the
    ''' write, so it holds the record count before any new record is added.
    ''' </summary>
    Public Sub SaveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim a, h As Integer
        On Error GoTo record_repeatend
        h = 0
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FilePut(1, Utilfile0, rcnum)
        If typ = 30 Then FilePut(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
record_repeatend:
        ' A busy loop delays each retry. After five failures the program closes all files and
        ' ends, because the folder is reported as read-only.
        If Err.Number = 70 Then
            For a = 1 To 1000000
            Next a
            h = h + 1
            If h < 5 Then
                Resume
            End If
            MsgBox("The some of the files or The BIZZ WIZZ FOLDER IS READ ONLY!Please fix in Windows!  Install will now END ", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "ERROR")
            Reset()
            End
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' Reads record rcnum into Utilfile0 or pupfile0. If the record is past the end of the file,
    ''' the global keeps whatever it held before the read.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim a, h As Integer
        On Error GoTo record_lock_trapend
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))
        If typ = 2 Then FileGet(1, Utilfile0, rcnum)
        If typ = 30 Then FileGet(1, pupfile0, rcnum)
        FileClose(1)
        Exit Sub
record_lock_trapend:
        ' Errors 70 and 75 beep and retry up to four times before the failure message; endi is set
        ' to 0 on any failure.
        If (Err.Number = 70) Or (Err.Number = 75) Then
            For a = 1 To 1000000
            Next a
            Beep()
            h = h + 1
            If h < 5 Then
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub
    ''' <summary>
    ''' With noDir 0 the program is taken as relative to the current directory; any other value uses
    ''' the path exactly as given.
    ''' </summary>
    Public Sub loadprogram(ByVal program As String, ByVal noDir As Integer)
        Dim runner9 As Process
        Dim path9 As String
        If noDir = 0 Then path9 = IO.Path.Combine(CurDir(), program) Else path9 = program
        On Error GoTo loadless9
        runner9 = New Process
        runner9.StartInfo.FileName = path9
        runner9.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        runner9.Start()
        ' Dispose only frees this Process object; the started program keeps running.
        runner9.Dispose()
        Exit Sub
loadless9:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " + path9)
    End Sub
    ''' <summary>
    ''' Help documents are looked up in the "help" folder under the current directory.
    ''' </summary>
    Public Sub loadhelp(ByVal helpfile As String)
        Dim runner9 As Process
        Dim path9 As String = IO.Path.Combine(CurDir(), "help", helpfile)
        On Error GoTo loadless9
        runner9 = New Process
        runner9.StartInfo.FileName = path9
        ' Mono does not open a document itself: the system's opener is asked for it.
        If Environment.OSVersion.Platform = PlatformID.Unix Then runner9.StartInfo.FileName = "xdg-open" : runner9.StartInfo.Arguments = """" & path9 & """"
        runner9.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        runner9.Start()
        runner9.Dispose()
        Exit Sub
loadless9:
        On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " + path9)
    End Sub
End Module
