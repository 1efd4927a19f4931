' A setup wizard that edits the shared Utilfile0 settings record, stored as Util.fil, and then
' prepares up to five company data folders before it starts the main program and ends the process.
' On load it creates default settings if the file is missing and normalises the serial. It then
' fills the salesman and company controls and, unless the serial allows browsing, resets every
' company path to a sibling of the current folder. Field handlers write edits straight into
' Utilfile0; some save at once, the rest wait for the install step. The install step saves the
' settings, can copy old data, seeds each named company folder from files in the current directory
' and launches the program. The unlock and emergency buttons pass serial-derived values to PUP and
' record the emergency count.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Media

Public Class BwSetupForm



    Private Sub BwSetupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the window title in code, so it overrides any title set at design time.
        Me.Text = "Company Wizard"

        Dim i As Integer
        Dim parentFolder As String
        ' Util.fil must exist before the load below. On a first run, setupUtilFile writes and
        ' saves defaults. The bare name resolves against the process current directory.
        If Not File.Exists("Util.fil") Then
            setupUtilFile()
        End If
        loadNoPath("Util.fil", 0, 1, 2, utln)
        ' Only serials starting 9TFL, 9TYR, 9TOM or TRI are kept, in any letter case; anything
        ' else, e.g. "ABCD123", becomes "TRIAL". "TRIAL" has "L" as its fifth character, so the
        ' path reset below then saves it.
        If UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "9TFL" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "9TYR" And UCase(Mid(Utilfile0.serialNum0, 1, 4)) <> "9TOM" And UCase(Mid(Utilfile0.serialNum0, 1, 3)) <> "TRI" Then Utilfile0.serialNum0 = "TRIAL"
        SNBox.Text = UCase(Trim(Utilfile0.serialNum0))
        ' A fifth character of X, e.g. "9TFLX12", is the only case in which the user may browse
        ' for a company path; every other serial gets fixed default paths.
        If Mid(UCase(Trim(SNBox.Text)), 5, 1) = "X" Then
            BrowseBut.Enabled = True
        Else
            BrowseBut.Enabled = False
        End If
        LOADFile("UserName6.fil", 0, 4, Userln)
        ' Items 0 to 49 hold users 1 to 50, so a combo index is always one less than the stored
        ' computer number.
        For i = 1 To 50 'create Combobox for salesmen
            salesCombo.Items.Add(User0(i).userNum0 & " - " & User0(i).username0)
        Next
        ' For example, ComputerNum0 "01" selects index 0. A blank value gives -1, which clears the
        ' selection, and a number above 50 falls outside the list and makes this assignment throw.
        salesCombo.SelectedIndex = Val(Utilfile0.ComputerNum0) - 1
        If Mid(UCase(Trim(SNBox.Text)), 5, 1) <> "X" Then 'not network installation
            ' Parent of the current folder, e.g. CurDir "C:\Apps\Mobinv" gives "C:\Apps" and
            ' company 1 at "C:\Apps\Company1\". LastIndexOf is zero-based, so Mid takes exactly
            ' the characters before the last path separator.
            parentFolder = Mid(CurDir, 1, CurDir.LastIndexOf(Path.DirectorySeparatorChar))
            Utilfile0.Bpath10 = parentFolder & Path.DirectorySeparatorChar & "Company1" & Path.DirectorySeparatorChar
            Utilfile0.Bpath20 = parentFolder & Path.DirectorySeparatorChar & "Company2" & Path.DirectorySeparatorChar
            Utilfile0.Bpath30 = parentFolder & Path.DirectorySeparatorChar & "Company3" & Path.DirectorySeparatorChar
            Utilfile0.Bpath40 = parentFolder & Path.DirectorySeparatorChar & "Company4" & Path.DirectorySeparatorChar
            Utilfile0.Bpath50 = parentFolder & Path.DirectorySeparatorChar & "Company5" & Path.DirectorySeparatorChar
            ' Saved at once, so with a serial that cannot browse, any path chosen earlier is
            ' replaced on every load, even if the wizard is then quit.
            SaveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        ' Only "1" checks the XP box; any other value, including blank, checks the Vista box.
        If Utilfile0.windowsXP0 = "1" Then
            xpCk.Checked = True
            VistaCk.Checked = False
        Else
            xpCk.Checked = False
            VistaCk.Checked = True
        End If
        ' Setting SelectedIndex raises CompanyNoBox_SelectedIndexChanged, which already fills the
        ' name and path; the checks below show the same company again. A CompanyNum0 of 0 or blank
        ' matches none of the branches.
        CompanyNoBox.SelectedIndex = Val(Utilfile0.CompanyNum0) - 1
        If Val(Utilfile0.CompanyNum0) = 1 Then
            companyNameBox.Text = Trim(Utilfile0.Bname10)
            PathLabel.Text = Trim(Utilfile0.Bpath10)
        End If
        If Val(Utilfile0.CompanyNum0) = 2 Then
            companyNameBox.Text = Trim(Utilfile0.Bname20)
            PathLabel.Text = Trim(Utilfile0.Bpath20)
        End If
        If Val(Utilfile0.CompanyNum0) = 3 Then
            companyNameBox.Text = Trim(Utilfile0.Bname30)
            PathLabel.Text = Trim(Utilfile0.Bpath30)
        End If
        If Val(Utilfile0.CompanyNum0) = 4 Then
            companyNameBox.Text = Trim(Utilfile0.Bname40)
            PathLabel.Text = Trim(Utilfile0.Bpath40)
        End If
        If Val(Utilfile0.CompanyNum0) = 5 Then
            companyNameBox.Text = Trim(Utilfile0.Bname50)
            PathLabel.Text = Trim(Utilfile0.Bpath50)
        End If
        ' The button is designed 90 wide, and font scaling widens it past 100 at larger DPI, e.g.
        ' about 112 at 120 DPI.
        If installBut.Width > 100 Then MsgBox("THE WINDOWS FONT (DPI)  IS TO LARGE PLEASE RESET WINDOW SCREEN FONTS TO (96 DPI ) AS VELRAVAN CYNEFEN WILL ONLY WORK AT 96DPI", vbCritical + vbSystemModal, Nothing)
        d = "0"
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' The button states follow the value tested here. Below 1 enables both buttons, 1 to 60
        ' enables only the unlock button, and 61 or more disables both; e.g. "30" leaves only the
        ' unlock button on.
        If Val(d) < 1 Then emgBut.Enabled = True Else emgBut.Enabled = False
        If Val(d) < 61 Then okBut.Enabled = True Else okBut.Enabled = False
        SNBox.Select()
    End Sub
    ''' <summary>
    ''' Builds default settings: the trial serial, an emergency count of "2" and computer and
    ''' company number 1. Company 1 is named "Default Company", padded to 25 characters; companies 2
    ''' to 5 stay blank, so the install step skips them. All five get default paths beside the
    ''' current folder. Everything is saved before the caller reads Util.fil back, and PUP is called
    ''' when the serial-prefixed sysm9.dll file is absent.
    ''' </summary>
    Public Sub setupUtilFile()
        SNBox.Text = ""
        Utilfile0.serialNum0 = "TRIAL"
        Utilfile0.EmgNum0 = "2"
        Utilfile0.ComputerNum0 = "01"
        Utilfile0.CompanyNum0 = "1"
        Utilfile0.windowsXP0 = "0"
        companyNameBox.Text = "Default Company".PadRight(25)
        Utilfile0.Bname10 = "Default Company".PadRight(25)
        Utilfile0.Bname20 = Space(25)
        Utilfile0.Bname30 = Space(25)
        Utilfile0.Bname40 = Space(25)
        Utilfile0.Bname50 = Space(25)
        Dim parentFolder As String
        parentFolder = Mid(CurDir, 1, CurDir.LastIndexOf(Path.DirectorySeparatorChar))
        Utilfile0.Bpath10 = parentFolder & Path.DirectorySeparatorChar & "Company1" & Path.DirectorySeparatorChar
        Utilfile0.Bpath20 = parentFolder & Path.DirectorySeparatorChar & "Company2" & Path.DirectorySeparatorChar
        Utilfile0.Bpath30 = parentFolder & Path.DirectorySeparatorChar & "Company3" & Path.DirectorySeparatorChar
        Utilfile0.Bpath40 = parentFolder & Path.DirectorySeparatorChar & "Company4" & Path.DirectorySeparatorChar
        Utilfile0.Bpath50 = parentFolder & Path.DirectorySeparatorChar & "Company5" & Path.DirectorySeparatorChar

        SaveNoPath("Util.fil", 0, 1, 2, utln)
        ' With the trial serial, the name checked is "trisysm9.dll" in the current directory, and
        ' PUP runs only when that file is missing.
        Dim T = New IO.FileInfo(LCase(Mid(Utilfile0.serialNum0, 1, 3) & "sysm9.dll"))
        If Not T.Exists Then PUP(Mid(Utilfile0.serialNum0, 1, 3), "31", 1)
    End Sub
    Private Sub installBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles installBut.Click
        Dim i, j, countIt As Integer
        ' Until the handler changes below, any error in the settings phase is ignored, and
        ' execution carries on with the next statement.
        On Error Resume Next
        Dim fromfolder, tofile As String
        Dim T = New IO.FileInfo(LCase(Mid(Utilfile0.serialNum0, 1, 3)) & "sysm9.dll")
        If Not T.Exists Then PUP(Mid(Utilfile0.serialNum0, 1, 3), "31", 1)
        ' This is a string comparison: for a trial serial, any count that sorts after "1", such as
        ' "2", is lowered to "1".
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" And Utilfile0.EmgNum0 > "1" Then Utilfile0.EmgNum0 = "1"
        Utilfile0.CompanyNum0 = CompanyNoBox.SelectedIndex + 1

        ' A chosen company with a blank name falls back to company 1, and company 1 itself is
        ' given "Default Company". For example, choosing 3 when the third name is blank stores
        ' "1".
        If Utilfile0.CompanyNum0 = "1" And Trim(Utilfile0.Bname10) = "" Then
            Utilfile0.CompanyNum0 = "1"
            Utilfile0.Bname10 = "Default Company"
            MsgBox("Default Company has been set to Company 1 -" & Trim(Utilfile0.Bname10))
        End If
        If Utilfile0.CompanyNum0 = "2" And Trim(Utilfile0.Bname20) = "" Then
            Utilfile0.CompanyNum0 = "1"
            MsgBox("Default Company has been set to Company 1 -" & Trim(Utilfile0.Bname10))
        End If
        If Utilfile0.CompanyNum0 = "3" And Trim(Utilfile0.Bname30) = "" Then
            Utilfile0.CompanyNum0 = "1"
            MsgBox("Default Company has been set to Company 1 -" & Trim(Utilfile0.Bname10))
        End If
        If Utilfile0.CompanyNum0 = "4" And Trim(Utilfile0.Bname40) = "" Then
            Utilfile0.CompanyNum0 = "1"
            MsgBox("Default Company has been set to Company 1 -" & Trim(Utilfile0.Bname10))
        End If
        If Utilfile0.CompanyNum0 = "5" And Trim(Utilfile0.Bname50) = "" Then
            Utilfile0.CompanyNum0 = "1"
            MsgBox("Default Company has been set to Company 1 -" & Trim(Utilfile0.Bname10))
        End If
        ' Saved before any folder work, so the settings persist even if a folder step fails or the
        ' user cancels.
        SaveNoPath("Util.fil", 0, 1, 2, utln)
        On Error GoTo ErrorInstall
        countIt = 1
        ' Five passes, one per company slot. Company 1 is always prepared, while companies 2 to 5
        ' jump to skip when their name is blank.
        While countIt <= 5
            If countIt = 1 Then
                If Trim(Utilfile0.Bname10) = "" Then
                    Utilfile0.Bname10 = "Default Company"
                    Tofolder = Trim(Utilfile0.Bpath10)
                Else
                    Tofolder = Trim(Utilfile0.Bpath10)
                End If
            End If
            If countIt = 2 Then
                If Trim(Utilfile0.Bname20) = "" Then GoTo skip
                Tofolder = Trim(Utilfile0.Bpath20)
            End If
            If countIt = 3 Then
                If Trim(Utilfile0.Bname30) = "" Then GoTo skip
                Tofolder = Trim(Utilfile0.Bpath30)
            End If
            If countIt = 4 Then
                If Trim(Utilfile0.Bname40) = "" Then GoTo skip
                Tofolder = Trim(Utilfile0.Bpath40)
            End If
            If countIt = 5 Then
                If Trim(Utilfile0.Bname50) = "" Then GoTo skip
                Tofolder = Trim(Utilfile0.Bpath50)
            End If


            Dim companyDir = New IO.DirectoryInfo(Tofolder)
            ' A missing folder, or the checked old-data box, offers to copy an old data folder.
            ' The suggested source is a fixed folder for each company number, and the user may
            ' edit it.
            If Not companyDir.Exists Or loadoldCk.Checked Then
                If MsgBox("Do you have an older version of mobile Invoicing" & vbCr & "If you Do Press YES to copy old version Data", vbQuestion + vbYesNo, "Copy old version data to new version") = vbYes Then
                    fromfolder = "C:\QualeNia18\company" & countIt.ToString
                    fromfolder = Trim(InputBox("Please change OLD Data Folder name if not correct. * For COMPANY " & countIt.ToString & " *" & vbCr & vbCr & "Note: Press Cancel to Abort and Redo! ", "OLD DATA FOLDER FOR COMPANY " & countIt.ToString, fromfolder))
                    ' Cancelling the input box returns an empty string and leaves the whole
                    ' handler. Later companies are then not prepared and the program is not
                    ' launched, though Util.fil is already saved.
                    If fromfolder = "" Then Exit Sub
                    ' Same-named files are overwritten. An exception here, such as a missing
                    ' source, goes to ErrorInstall.
                    DirectoryCopy(fromfolder, Tofolder, True)
                End If
            End If
            ' Stored paths end with a separator, so the file names below are appended directly.
            If Not Directory.Exists(Tofolder) Then
                Directory.CreateDirectory(Tofolder)
            End If
            ' From here on, including later passes of the loop, errors go to ErrorCopy, which
            ' reports them and resumes at the next statement.
            On Error GoTo ErrorCopy
            ' When catnames.fil is present, only netset.exe is refreshed, with overwrite, and
            ' seeding is skipped, so existing company data is left in place.
            If File.Exists(Tofolder & "catnames.fil") Then
                ProgressBar1.Visible = True
                ' countIt * 20 reaches 100 at the fifth slot, within the bar's range.
                ProgressBar1.Value = countIt * 20
                My.Computer.FileSystem.CopyFile("netset.exe", Tofolder & "netset.exe", True)
                GoTo skip
            End If
            ProgressBar1.Visible = True
            ProgressBar1.Value = (countIt - 1) * 10
            Me.Refresh()
            Application.DoEvents()
            ' Closing the returned stream at once keeps the new empty BIZZWIZZ.DAT from staying
            ' open.
            File.Create(Tofolder & "BIZZWIZZ.DAT").Close()

            ' Pattern decides which files of the list's folder are shown, and Refresh reloads the
            ' list with it.
            FileList.Pattern = "*.fil;demo*.*;*.bmp;*.jpg;*.ico;*.gif;*.jif;*.jpeg;netset.exe"
            FileList.Refresh()
            ' Each item is selected so that FileList.Text gives its name. The bare name resolves
            ' against the current directory. Copying without overwrite makes an existing target
            ' raise an error, which ErrorCopy reports before the loop moves on; Normal clears
            ' read-only and similar attributes on the copy.
            For i = 0 To FileList.Items.Count - 1
                FileList.SetSelected(i, True)
                tofile = Tofolder & Trim(FileList.Text)
                My.Computer.FileSystem.CopyFile(Trim(FileList.Text), tofile, False)
                System.IO.File.SetAttributes(tofile, IO.FileAttributes.Normal)
                ' For example, company 3 and file index 25 give 40 + 25 = 65; the test keeps the
                ' bar at 100 or less when a folder has many files.
                j = (countIt - 1) * 20 + i
                If j < 101 Then ProgressBar1.Value = j
                ProgressBar1.Refresh()
                Application.DoEvents()
            Next
skip:
            countIt = countIt + 1
        End While
        ProgressBar1.Value = 100
        ProgressBar1.Refresh()
        Application.DoEvents()
        ' Application.Exit followed by End ends the process after launch, so the wizard never
        ' returns from here.
        loadprogram("Mobinv.exe", 0)
        Application.Exit()
        End
        Exit Sub

ErrorInstall:
        ' Reports the error number, description and target folder, then leaves the handler, so any
        ' remaining companies are not prepared.
        MsgBox("Directory Path not valid re-Select path for Directory" & vbCr & Str(Err.Number) & " - " & Err.Description & vbCr & Tofolder, vbCritical, "Install Error")
        Reset()
        Exit Sub
ErrorCopy:
        ' Resume Next continues after the failing statement, so one failed file does not stop the
        ' rest from copying.
        MsgBox(" Error in copy File " & vbCr & Trim(FileList.Text) & "  to  " & tofile & vbCr & Err.Description, vbExclamation)
        Reset()
        Resume Next
    End Sub


    ''' <summary>
    ''' Copies every file of the source folder into the destination, overwriting, and creates the
    ''' destination when needed. When copySubDirs is true, it recurses into each subfolder with the
    ''' same flag; e.g. source\img\a.bmp lands in dest\img\a.bmp. Exceptions pass to the caller.
    ''' </summary>
    Private Shared Sub DirectoryCopy(ByVal sourceDirName As String, ByVal destDirName As String, ByVal copySubDirs As Boolean)
        Dim dir As DirectoryInfo = New DirectoryInfo(sourceDirName)

        Dim dirs As DirectoryInfo() = dir.GetDirectories()

        ' If the source directory does not exist, throw an exception.
        If Not dir.Exists Then
            Throw New DirectoryNotFoundException("Source directory does not exist or could not be found: " & sourceDirName)
        End If

        ' If the destination directory does not exist, create it.
        If Not Directory.Exists(destDirName) Then
            Directory.CreateDirectory(destDirName)
        End If

        ' Get the files in the directory and copy them to the new location.
        Dim files As FileInfo() = dir.GetFiles()

        If files.Length > 0 Then
            Dim i As Integer
            For i = 0 To files.Length - 1
                Dim temppath As String = Path.Combine(destDirName, files(i).Name)
                files(i).CopyTo(temppath, True)
            Next i
        End If

        If copySubDirs Then

            ' If copying subdirectories, copy them and their contents to new location.
            If dirs.Length > 0 Then
                Dim subdir As DirectoryInfo
                Dim i As Integer

                For i = 0 To dirs.Length - 1
                    subdir = dirs(i)
                    Dim temppath As String = Path.Combine(destDirName, subdir.Name)
                    DirectoryCopy(subdir.FullName, temppath, copySubDirs)
                Next i
            End If
        End If
    End Sub


    ''' <summary>
    ''' The two boxes act as a pair: a click checks one, clears the other and sets windowsXP0 to "0"
    ''' for Vista. The value is kept only when a later SaveNoPath runs.
    ''' </summary>
    Private Sub VistaCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VistaCk.Click
        VistaCk.Checked = True
        xpCk.Checked = False
        Utilfile0.windowsXP0 = "0"
    End Sub

    ''' <summary>
    ''' Mirror of VistaCk_Click, storing "1" for XP.
    ''' </summary>
    Private Sub xpCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xpCk.Click
        xpCk.Checked = True
        VistaCk.Checked = False
        Utilfile0.windowsXP0 = "1"
    End Sub

    Private Sub installBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles installBut.MouseEnter, xpCk.MouseEnter, VistaCk.MouseEnter, CompanyNoBox.MouseEnter _
        , SNBox.MouseEnter, BrowseBut.MouseEnter, helpbox.MouseEnter, companyNameBox.MouseEnter, PathLabel.MouseEnter
        ' Shows the hovered control's Tag as help text. The assignment is late-bound, so a control
        ' with no Tag clears the box.
        helpbox.Text = sender.tag
    End Sub


    Private Sub SNBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SNBox.Leave
        ' Same prefix rule as on load; an invalid serial becomes "TRIAL" in both the record and
        ' the box. Nothing is saved here. For example, " 9tflx12 " is stored as "9TFLX12" and
        ' enables Browse.
        If UCase(Mid(UCase(Trim(SNBox.Text)), 1, 4)) <> "9TFL" And UCase(Mid(UCase(Trim(SNBox.Text)), 1, 4)) <> "9TYR" And UCase(Mid(UCase(Trim(SNBox.Text)), 1, 4)) <> "9TOM" And UCase(Mid(UCase(Trim(SNBox.Text)), 1, 3)) <> "TRI" Then
            Utilfile0.serialNum0 = "TRIAL"
            SNBox.Text = "TRIAL"
        Else
            Utilfile0.serialNum0 = UCase(Trim(SNBox.Text))
            SNBox.Text = Trim(Utilfile0.serialNum0)
        End If
        If Mid(SNBox.Text, 5, 1) = "X" Then
            BrowseBut.Enabled = True
        Else
            BrowseBut.Enabled = False
        End If
    End Sub
    Private Sub CompanyNoBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyNoBox.SelectedIndexChanged
        ' The company number is stored from the index, but the values shown are picked by Val of
        ' the item text, so each item's text must start with its company number, 1 to 5.
        Utilfile0.CompanyNum0 = CompanyNoBox.SelectedIndex + 1
        If Val(CompanyNoBox.Text) = 1 Then
            companyNameBox.Text = Trim(Utilfile0.Bname10)
            PathLabel.Text = Trim(Utilfile0.Bpath10)
        End If
        If Val(CompanyNoBox.Text) = 2 Then
            companyNameBox.Text = Trim(Utilfile0.Bname20)
            PathLabel.Text = Trim(Utilfile0.Bpath20)
        End If
        If Val(CompanyNoBox.Text) = 3 Then
            companyNameBox.Text = Trim(Utilfile0.Bname30)
            PathLabel.Text = Trim(Utilfile0.Bpath30)
        End If
        If Val(CompanyNoBox.Text) = 4 Then
            companyNameBox.Text = Trim(Utilfile0.Bname40)
            PathLabel.Text = Trim(Utilfile0.Bpath40)
        End If
        If Val(CompanyNoBox.Text) = 5 Then
            companyNameBox.Text = Trim(Utilfile0.Bname50)
            PathLabel.Text = Trim(Utilfile0.Bpath50)
        End If
    End Sub

    ''' <summary>
    ''' Stores the trimmed name plus one space. Clearing the box leaves " ", which Trim treats as
    ''' blank, so the install step skips that company or falls back to company 1.
    ''' </summary>
    Private Sub companyNameBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles companyNameBox.Leave
        If Val(CompanyNoBox.Text) = 1 Then
            Utilfile0.Bname10 = Trim(companyNameBox.Text) + " "
            PathLabel.Text = Trim(Utilfile0.Bpath10)
        End If
        If Val(CompanyNoBox.Text) = 2 Then
            Utilfile0.Bname20 = Trim(companyNameBox.Text) + " "
            PathLabel.Text = Trim(Utilfile0.Bpath20)
        End If
        If Val(CompanyNoBox.Text) = 3 Then
            Utilfile0.Bname30 = Trim(companyNameBox.Text) + " "
            PathLabel.Text = Trim(Utilfile0.Bpath30)
        End If
        If Val(CompanyNoBox.Text) = 4 Then
            Utilfile0.Bname40 = Trim(companyNameBox.Text) + " "
            PathLabel.Text = Trim(Utilfile0.Bpath40)
        End If
        If Val(CompanyNoBox.Text) = 5 Then
            Utilfile0.Bname50 = Trim(companyNameBox.Text) + " "
            PathLabel.Text = Trim(Utilfile0.Bpath50)
        End If
    End Sub

    Private Sub BrowseBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBut.Click
        ' The start folder is captured before the dialog, which can change the process current
        ' directory. ChDir below restores it, because Util.fil, netset.exe and the seed files are
        ' all found by relative names.
        Dim iniDir As String = CurDir() & Path.DirectorySeparatorChar
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "DAT Files (*.dat)|*.dat|All files (*.*)|*.*"
        OpenFileDialog1.ShowDialog()
        Dim tempName As String = OpenFileDialog1.FileName
        ' On cancel, FileName stays empty because it was cleared above.
        If Trim(tempName) <> "" Then

            ' Keeps the chosen file's folder with its trailing path separator, e.g.
            ' "D:\Share\Co2\BIZZWIZZ.DAT" gives "D:\Share\Co2\".
            tempName = tempName.Substring(0, tempName.LastIndexOf(Path.DirectorySeparatorChar) + 1)
            PathLabel.Text = Trim(tempName)

            ChDir(iniDir)
            If Val(CompanyNoBox.Text) = 1 Then Utilfile0.Bpath10 = Trim(tempName)
            If Val(CompanyNoBox.Text) = 2 Then Utilfile0.Bpath20 = Trim(tempName)
            If Val(CompanyNoBox.Text) = 3 Then Utilfile0.Bpath30 = Trim(tempName)
            If Val(CompanyNoBox.Text) = 4 Then Utilfile0.Bpath40 = Trim(tempName)
            If Val(CompanyNoBox.Text) = 5 Then Utilfile0.Bpath50 = Trim(tempName)
        Else
            ChDir(iniDir)
            ' No is the default. Yes resets to the default path for the selected company.
            If MsgBox("Path change was canceled do you wish to change to the Default Path" & vbCr & vbCr & "Press YES for the Default Path" & vbCr & "Press NO for no change to the Currently saved path.", vbDefaultButton2 + vbQuestion + vbYesNo, "Which Path") = vbYes Then
                ' The default is the parent of the current folder plus the company folder, e.g.
                ' "C:\Apps\Setup" gives "C:\Apps\Company2\" for company 2.
                tempName = Mid(CurDir, 1, CurDir.LastIndexOf(Path.DirectorySeparatorChar))
                If Val(CompanyNoBox.Text) = 1 Then Utilfile0.Bpath10 = tempName & Path.DirectorySeparatorChar & "Company1" & Path.DirectorySeparatorChar : PathLabel.Text = tempName & Path.DirectorySeparatorChar & "Company1" & Path.DirectorySeparatorChar
                If Val(CompanyNoBox.Text) = 2 Then Utilfile0.Bpath20 = tempName & Path.DirectorySeparatorChar & "Company2" & Path.DirectorySeparatorChar : PathLabel.Text = tempName & Path.DirectorySeparatorChar & "Company2" & Path.DirectorySeparatorChar
                If Val(CompanyNoBox.Text) = 3 Then Utilfile0.Bpath30 = tempName & Path.DirectorySeparatorChar & "Company3" & Path.DirectorySeparatorChar : PathLabel.Text = tempName & Path.DirectorySeparatorChar & "Company3" & Path.DirectorySeparatorChar
                If Val(CompanyNoBox.Text) = 4 Then Utilfile0.Bpath40 = tempName & Path.DirectorySeparatorChar & "Company4" & Path.DirectorySeparatorChar : PathLabel.Text = tempName & Path.DirectorySeparatorChar & "Company4" & Path.DirectorySeparatorChar
                If Val(CompanyNoBox.Text) = 5 Then Utilfile0.Bpath50 = tempName & Path.DirectorySeparatorChar & "Company5" & Path.DirectorySeparatorChar : PathLabel.Text = tempName & Path.DirectorySeparatorChar & "Company5" & Path.DirectorySeparatorChar
            End If
        End If
        ' Runs on every path, even when No is chosen, so other pending edits, such as the name and
        ' serial, are written too.
        SaveNoPath("Util.fil", 0, 1, 2, utln)
    End Sub
    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("setup.htm")
    End Sub
    Private Sub BwSetupForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape runs the full install step rather than closing the form, and F1 opens help. While
        ' a child control has focus, these keys reach the form only if its KeyPreview setting is
        ' on.
        If e.KeyData = Keys.Escape Then
            installBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Return
        End If
    End Sub

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        If keypad.Visible Then keypad.Visible = False : keypad.resetkeys()
        ' Needs an "M" somewhere in serial characters 5 to 8, e.g. "9TFLXM12"; otherwise the user
        ' is told and nothing else happens.
        If InStr(UCase(Mid(Utilfile0.serialNum0, 5, 4)), "M", vbBinaryCompare) = 0 Then
            MsgBox("Please check with Velravan Cynefen Software as your Serial Number is right to Unlock", 16, "Unlock") : Exit Sub
        End If
        Dialog1.BringToFront()
        Dialog1.ShowDialog()
        SNBox.Focus()
        ' rub is tested after the modal dialog closes: "0", blank, or fewer than 5 characters
        ' beeps and stops.
        If Trim(rub) = "0" Or Trim(rub) = "" Or Len(rub) < 5 Then Beep() : Exit Sub
        ' A value ending in 9 is refused for TRI, 9TYR and 9TOM serials, so only 9TFL serials go
        ' on with it.
        If Strings.Right(UCase(Trim(rub)), 1) = "9" Then
            If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" Or UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "9TYR" Or UCase(Mid(Utilfile0.serialNum0, 1, 4)) = "9TOM" Then
                MsgBox("Please check with Velravan Cynefen Software as your Serial Number and Unlock do not match", 16, "Unlock") : Exit Sub
            End If
        End If
        SaveNoPath("Util.fil", 0, 1, 2, utln)
        d = "0"
        PUP(Mid(Utilfile0.serialNum0, 1, 3), UCase(Trim(rub)), 3)
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        ' Below 59 stops without further changes. For a trial serial, a value above 60 is lowered
        ' to "59" and passed to PUP again with 1.
        If Val(d) < 59 Then Exit Sub
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" And Val(d) > 60 Then d = "59" : PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 1)
        ' For example, a non-trial "75" stores "2" and "59" stores "1"; a trial serial always ends
        ' with "1" because of the override below.
        If Val(d) > 59 Then
            Utilfile0.EmgNum0 = "2"
        Else
            Utilfile0.EmgNum0 = "1"
        End If
        If UCase(Mid(Utilfile0.serialNum0, 1, 3)) = "TRI" Then Utilfile0.EmgNum0 = "1"
        SaveNoPath("Util.fil", 0, 1, 2, utln)
        okBut.Enabled = False
        emgBut.Enabled = False
        Beep()
        ' Errors from a missing or unreadable Unlock.wav are ignored, so the confirmation still
        ' appears. Play does not wait for the sound to finish.
        On Error Resume Next
        Dim UnlockSnd = New SoundPlayer("Unlock.wav")
        UnlockSnd.Play()
        MsgBox("MOBILE INVOICING IS NOW UNLOCKED", , "Unlock Note")

        Application.DoEvents()
    End Sub

    Private Sub EmgBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emgBut.Click
        ' Re-reads Util.fil, so the count comes from the file. "2" becomes "1" and is saved along
        ' with the PUP call; a count of 0, or one that is not numeric, only shows the message.
        LoadNoPath("Util.fil", 0, 1, 2, utln)
        If Val(Utilfile0.EmgNum0) > 0 Then
            Utilfile0.EmgNum0 = (Val(Utilfile0.EmgNum0) - 1).ToString
            PUP(Mid(Utilfile0.serialNum0, 1, 3), "7", 1)
            SaveNoPath("Util.fil", 0, 1, 2, utln)
            MsgBox("You have 7 days to get your new unlock code")
        Else
            MsgBox("You have used all your emergency unlocks")
        End If
    End Sub

    Private Sub salesCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCombo.SelectedIndexChanged
        ' The index plus one is stored; e.g. the third item gives 3, which load reads back with
        ' Val to reselect index 2.
        Utilfile0.ComputerNum0 = salesCombo.SelectedIndex + 1
    End Sub


    Private Sub BwSetupForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Clears TopMost once the form is on screen, so other windows can cover it afterwards.
        TopMost = False
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Quits without the install step, but changes already saved by load, browse or unlock stay
        ' in Util.fil.
        If MsgBox("WIZARD WILL END WITHOUT SAVING SETUPS", vbOKCancel + vbCritical, "End Wizard") = vbOK Then
            Application.Exit()
            End
        End If
    End Sub
    Private Sub keybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keybut.Click
        ' Toggles the on-screen keypad: hiding it also resets its keys, and showing it goes
        ' through loadkeys for this form.
        If keypad.Visible Then
            keypad.Visible = False
            keypad.resetkeys()
        Else
            loadkeys(Me, 0)
        End If
    End Sub

    Private Sub SNBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SNBox.Enter
        ' Each entry into the serial or name box resets any open keypad and shows it again for
        ' this form.
        If keypad.Visible Then keypad.Visible = False : keypad.resetkeys()
        loadkeys(Me, 0)
    End Sub
    Private Sub companyNameBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles companyNameBox.Enter
        If keypad.Visible Then keypad.Visible = False : keypad.resetkeys()
        loadkeys(Me, 0)
    End Sub
End Class
