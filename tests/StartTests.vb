''' <summary>
''' Covers three starts in one install folder: the first writes Util.fil and UserName6.fil and shows
''' their defaults, the second reads them back, and the third holds Util.fil locked while reading
''' it.
''' </summary>
Public Class StartTests
    <Fact>
    Sub FirstStartWritesTheRecordFilesAndShowsThem()
        Dim dir As String = NewInstall()
        Dim parent As String = Path.GetDirectoryName(dir) & Path.DirectorySeparatorChar
        Run(Sub(form)
                Assert.Equal("TRIAL", form.SNBox.Text)
                ' Fifty user numbers, the first shown as "01 - ".
                Assert.Equal(50, form.salesCombo.Items.Count)
                Assert.Equal("01 - ", Trim(form.salesCombo.Text) & " ")
                Assert.Equal("Default Company", form.companyNameBox.Text)
                Assert.Equal(parent & "Company1" & Path.DirectorySeparatorChar, form.PathLabel.Text)
                Assert.False(form.BrowseBut.Enabled)
                Assert.False(form.emgBut.Enabled)
                Assert.True(form.okBut.Enabled)
            End Sub)
        Dim u As Utilfil = ReadUtil()
        Assert.Equal("TRIAL", Trim(u.serialNum0))
        Assert.Equal("2", u.EmgNum0)
        Assert.Equal(1, Val(u.ComputerNum0))
        Assert.Equal("1", u.CompanyNum0)
        Assert.Equal("Default Company", Trim(u.Bname10))
        ' Folders are filled in for company 5 even though only one company is named.
        Assert.Equal(parent & "Company5" & Path.DirectorySeparatorChar, Trim(u.Bpath50))
        LOADFile("UserName6.fil", 0, 4, Userln)
        Assert.Equal("50", User0(50).userNum0)
        ' Exactly fifty records of Userln bytes, numbered up to 50.
        Assert.Equal(50 * Userln, New FileInfo("UserName6.fil").Length)
        ' A first start leaves 31 days in the lock file.
        Assert.Equal(31, DaysLeft())
        ' A second start reads the same files back.
        Run(Sub(form) Assert.Equal("Default Company", form.companyNameBox.Text))
        ' A Util.fil that stays locked is reported, not waited on for good.
        Run(Sub(form)
                ' FileShare.None makes the program's own read fail; the error box is answered with
                ' OK.
                Using lock As New FileStream("Util.fil", FileMode.Open, FileAccess.Read, FileShare.None)
                    Answer("OK")
                    ReadUtil()
                End Using
            End Sub)
        Assert.StartsWith("loadfiles: Util.fil Record could not be loaded  75", Seen(0))
    End Sub
End Class
