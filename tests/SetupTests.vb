''' <summary>
''' Checks the setup form's fields against the Util.fil record: serial checking, user number,
''' Windows ticks, company names and folders, the Browse path choice, installs, the exit box and
''' help. Most tests run in-process through Run, queueing replies to modal boxes with Answer and
''' reading what each box said from Seen, which each Run clears. The install and exit tests start
''' the real loadfiles.exe as a child process and drive its windows by title with xdotool keys.
''' Company folders are made beside the install folder, under its parent.
''' </summary>
Public Class SetupTests
    ''' <summary>
    ''' Expected paths end with the platform separator, as PathLabel and the saved paths do.
    ''' </summary>
    Private Shared ReadOnly Sep As Char = Path.DirectorySeparatorChar

    ''' <summary>
    ''' The box must have the focus when its text changes and then lose it to salesCombo, so the
    ''' wizard's handling on leaving the box runs as it would after typing.
    ''' </summary>
    Private Shared Sub Leave(box As TextBox, text As String, form As BwSetupForm)
        box.Select()
        box.Text = text
        form.salesCombo.Select()
    End Sub

    <Fact>
    Sub SerialKeepsKnownPrefixesAndXEnablesBrowse()
        NewInstall()
        Run(Sub(form)
                ' A lower-case serial comes back upper-cased, is stored in the record and enables
                ' Browse.
                Leave(form.SNBox, "9tflx123", form)
                Assert.Equal("9TFLX123", form.SNBox.Text)
                Assert.Equal("9TFLX123", Trim(Utilfile0.serialNum0))
                Assert.True(form.BrowseBut.Enabled)
                ' A serial the wizard does not accept is replaced by TRIAL, and Browse turns off
                ' again.
                Leave(form.SNBox, "abc", form)
                Assert.Equal("TRIAL", form.SNBox.Text)
                Assert.False(form.BrowseBut.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub UserNumberAndWindowsTicksGoIntoTheRecord()
        NewInstall()
        Run(Sub(form)
                ' Items count from 1: index 4 stores user number 5.
                form.salesCombo.SelectedIndex = 4
                Assert.Equal(5, Val(Utilfile0.ComputerNum0))
                ' The two ticks exclude each other, and only the XP tick sets windowsXP0 to "1".
                Click(form.xpCk)
                Assert.Equal({True, False}, {form.xpCk.Checked, form.VistaCk.Checked})
                Assert.Equal("1", Utilfile0.windowsXP0)
                Click(form.VistaCk)
                Assert.Equal({False, True}, {form.xpCk.Checked, form.VistaCk.Checked})
                Assert.Equal("0", Utilfile0.windowsXP0)
            End Sub)
    End Sub

    <Fact>
    Sub ChoosingACompanyShowsItAndANameIsKeptForThatCompanyOnly()
        Dim dir As String = NewInstall()
        Run(Sub(form)
                ' Index 1 is the second company: its name is still empty and its folder is
                ' Company2 beside the install folder.
                form.CompanyNoBox.SelectedIndex = 1
                Assert.Equal("", form.companyNameBox.Text)
                Assert.Equal(Path.GetDirectoryName(dir) & Sep & "Company2" & Sep, form.PathLabel.Text)
                ' The name goes into the second company's slot only; the first keeps its default.
                Leave(form.companyNameBox, "Second", form)
                Assert.Equal("Second", Trim(Utilfile0.Bname20))
                Assert.Equal("Default Company", Trim(Utilfile0.Bname10))
                form.CompanyNoBox.SelectedIndex = 0
                Assert.Equal("Default Company", form.companyNameBox.Text)
            End Sub)
    End Sub

    <Fact>
    Sub BrowseTakesTheDatFilesFolderOrTheDefaultAndSaves()
        Dim dir As String = NewInstall()
        Dim share As String = Path.Combine(Path.GetDirectoryName(dir), "share") & Sep
        ' A folder holding BIZZWIZZ.DAT for the open dialog to pick.
        Directory.CreateDirectory(share)
        File.WriteAllText(share & "BIZZWIZZ.DAT", "")
        Run(Sub(form)
                ' A serial the wizard accepts, so Browse is enabled.
                Leave(form.SNBox, "9TFLX1", form)
                ' The open dialog is given the file's full path; its folder becomes company 1's
                ' path and is saved, while the current folder stays the install folder.
                Answer(share & "BIZZWIZZ.DAT=>Open")
                form.BrowseBut.PerformClick()
                Assert.Equal(share, form.PathLabel.Text)
                Assert.Equal(share, Trim(ReadUtil().Bpath10))
                Assert.Equal(dir, CurDir())
                ' Cancelling the dialog raises a third box, asking which path, and Yes falls back
                ' to the default Company1 folder.
                Answer("Cancel", "Yes")
                form.BrowseBut.PerformClick()
                Assert.StartsWith("Which Path: ", Seen(2))
                Assert.Equal(Path.GetDirectoryName(dir) & Sep & "Company1" & Sep, Trim(ReadUtil().Bpath10))
            End Sub)
    End Sub

    <Fact>
    Sub InstallFallsBackToCompanyOneAndStopsWhenTheOldFolderIsCancelled()
        ' a.fil in the install folder is one of the starter files an install handles.
        Dim dir As String = NewInstall("a.fil")
        Run(Sub(form)
                form.CompanyNoBox.SelectedIndex = 1
                ' The replies cover the default-company notice, a Yes, and then Cancel on the old
                ' data folder box, after which no further box appears.
                Answer("OK", "Yes", "Cancel")
                form.installBut.PerformClick()
                Assert.Equal(3, Seen.Count)
                Assert.Contains("Default Company has been set to Company 1 -Default Company", Seen(0))
                Assert.StartsWith("OLD DATA FOLDER FOR COMPANY 1: ", Seen(2))
            End Sub)
        ' Company 1 is saved as the current company, but its folder is not made because the old
        ' folder box was cancelled.
        Assert.Equal("1", ReadUtil().CompanyNum0)
        Assert.False(Directory.Exists(Path.Combine(Path.GetDirectoryName(dir), "Company1")))
    End Sub

    <Fact>
    Sub InstallSetsUpTheNamedCompaniesAndStartsTheMainProgram()
        Dim dir As String = NewInstall("a.fil", "demo1.txt", "logo.bmp", "pic.jpg", "netset.exe", "other.txt")
        Dim parent As String = Path.GetDirectoryName(dir)
        ' An empty run lets the first start write Util.fil and UserName6.fil before the record is
        ' changed.
        Run(Sub(form)
            End Sub)
        ReadUtil()
        ' Naming a second company in the record before the child starts.
        Utilfile0.Bname20 = "Second".PadRight(25)
        SaveNoPath("Util.fil", 0, 1, 2, utln)
        Dim one As String = Path.Combine(parent, "Company1")
        Directory.CreateDirectory(one)
        ' Company1 already exists with a file that the install must leave in place.
        File.WriteAllText(Path.Combine(one, "catnames.fil"), "kept")
        Dim old As String = Path.Combine(parent, "old2")
        ' An old data folder holding a file and a subfolder, to be copied into Company2.
        Directory.CreateDirectory(Path.Combine(old, "sub"))
        File.WriteAllText(Path.Combine(old, "sales.fil"), "old")
        File.WriteAllText(Path.Combine(old, "sub", "x.dat"), "old")

        Dim child As Process = StartChild(dir)
        ' Escape on the wizard, Return to copy old data, then select all, type the old folder and
        ' Return in company 2's folder box.
        KeysTo("^Company Wizard$", "key Escape")
        KeysTo("^Copy old version data to new version$", "key Return")
        KeysTo("^OLD DATA FOLDER FOR COMPANY 2$", "key ctrl+a")
        KeysTo("^OLD DATA FOLDER FOR COMPANY 2$", "type """ & old & """")
        KeysTo("^OLD DATA FOLDER FOR COMPANY 2$", "key Return")
        Assert.True(child.WaitForExit(60000))

        ' Company1 gets only netset.exe added beside its kept file.
        Assert.Equal({"catnames.fil", "netset.exe"}, Directory.GetFiles(one).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Assert.Equal("kept", File.ReadAllText(Path.Combine(one, "catnames.fil")))
        Dim two As String = Path.Combine(parent, "Company2")
        ' Company2 gets the record files, the starter files except other.txt, and the old data;
        ' the ordinal sort puts capitals first.
        Assert.Equal({"BIZZWIZZ.DAT", "UserName6.fil", "Util.fil", "a.fil", "demo1.txt", "logo.bmp", "netset.exe", "pic.jpg", "sales.fil"}, Directory.GetFiles(two).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        Assert.True(File.Exists(Path.Combine(two, "sub", "x.dat")))
        ' Only two companies are named, so no third folder is made.
        Assert.False(Directory.Exists(Path.Combine(parent, "Company3")))
        ' The main program is started from the install folder.
        Assert.Equal("Mobinv started in " & dir, File.ReadAllText(Path.Combine(dir, "Mobinv.log")).Trim())
    End Sub

    <Fact>
    Sub ExitCancelKeepsTheWizardAndOkEndsWithoutSaving()
        Dim dir As String = NewInstall()
        Dim child As Process = StartChild(dir)
        ' Util.fil as it was before anything is typed, to show that the exit does not save.
        Dim saved As Byte() = File.ReadAllBytes(Path.Combine(dir, "Util.fil"))
        KeysTo("^Company Wizard$", "type 9TFLX")
        KeysTo("^Company Wizard$", "key Tab")
        ' A click at that point of the wizard window opens the End Wizard box.
        Xdo("search --name ""^Company Wizard$"" mousemove --window %1 738 14 click 1")
        KeysTo("^End Wizard$", "key Escape")
        ' Escape closes the box, and the wizard is still running two seconds later.
        Assert.Equal("", Xdo("search --onlyvisible --name ""^End Wizard$"""))
        Assert.False(child.WaitForExit(2000))
        Xdo("search --name ""^Company Wizard$"" mousemove --window %1 738 14 click 1")
        ' Return confirms the exit; the typed serial is not written.
        KeysTo("^End Wizard$", "key Return")
        Assert.True(child.WaitForExit(30000))
        Assert.Equal(saved, File.ReadAllBytes(Path.Combine(dir, "Util.fil")))
    End Sub

    <Fact>
    Sub HelpBoxShowsTheTagOfTheControlUnderTheMouse()
        NewInstall()
        Run(Sub(form)
                Dim p As Point = form.xpCk.PointToScreen(New Point(5, 5))
                Xdo("mousemove " & p.X & " " & p.Y)
                ' Pumping lets the mouse move reach the form before the help text is read.
                Pump()
                Assert.Equal("Tick if using windows XP or less", form.helpbox.Text)
            End Sub)
    End Sub

    <Fact>
    Sub F1AndTheHelpButtonOpenTheHelpPage()
        CopyHelp(NewInstall())
        Dim page As String = Path.Combine(CurDir(), "help", "setup.htm")
        Run(Sub(form)
                Opened()
                ' F1 is sent as a real key to the wizard's window; the help button then opens the
                ' same page.
                Xdo("windowfocus --sync " & form.Handle.ToString() & " key F1")
                Pump()
                Assert.Equal(page, Opened())
                form.helpBut.PerformClick()
                Assert.Equal(page, Opened())
            End Sub)
    End Sub
End Class
