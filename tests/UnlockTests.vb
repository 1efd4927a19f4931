''' <summary>
''' Exercises the unlock button (okBut) and the emergency button (emgBut). Each refusal is checked
''' by the box text seen and by comparing the bytes of trisysm9.dll, read from the install folder,
''' before and after. SetSerial enters a serial and leaves the box so it is stored.
''' </summary>
Public Class UnlockTests
    Private Shared Function LockBytes() As Byte()
        Return File.ReadAllBytes("trisysm9.dll")
    End Function

    Private Shared Sub SetSerial(form As BwSetupForm, serial As String)
        form.SNBox.Select()
        form.SNBox.Text = serial
        form.salesCombo.Select()
    End Sub

    <Fact>
    Sub UnlockNowNeedsAnMInTheSerial()
        NewInstall()
        Run(Sub(form)
                ' The default TRIAL serial has no M, so one refusal box is shown and nothing more.
                Answer("OK")
                form.okBut.PerformClick()
                Assert.Equal(1, Seen.Count)
                Assert.StartsWith("Unlock: ", Seen(0))
                Assert.Contains("your Serial Number is right to Unlock", Seen(0))
            End Sub)
    End Sub

    <Fact>
    Sub UnlockNowRefusesCancelShortMismatchedAndWrongCodes()
        NewInstall()
        Run(Sub(form)
                SetSerial(form, "TRI1M")
                Assert.Equal("TRI1M", Trim(Utilfile0.serialNum0))
                Dim before As Byte() = LockBytes()
                Dim number As String = ""
                ' PUP case 2 fills in the number that the unlock box must show.
                PUP("TRI", number, 2)

                Answer("Cancel")
                ' Cancel ends the attempt at once, and a four-digit code is refused without a
                ' message, so only the two input boxes are seen.
                form.okBut.PerformClick()
                Answer("1234=>OK")
                form.okBut.PerformClick()
                Assert.Equal(2, Seen.Count)
                Assert.Contains(" " & number & " ", Seen(0))

                Answer("12349=>OK", "OK")
                form.okBut.PerformClick()
                ' Seen(2) is that input box; the message follows it.
                Assert.Contains("Serial Number and Unlock do not match", Seen(3))

                Answer("12345=>OK", "OK")
                form.okBut.PerformClick()
                Assert.Equal("Password: Password Number is incorrect", Seen(5))
                Assert.Equal(6, Seen.Count)
                ' After every refusal the lock file is byte for byte unchanged, and unlocking can
                ' be tried again.
                Assert.Equal(before, LockBytes())
                Assert.True(form.okBut.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub EmergencyGivesSevenDaysTwiceThenRefuses()
        NewInstall()
        Run(Sub(form) Assert.False(form.emgBut.Enabled))
        ' After PUP case 1 with "-5", the next start enables the emergency button.
        PUP("TRI", "-5", 1)
        Run(Sub(form)
                Assert.True(form.emgBut.Enabled)
                ' Each emergency unlock sets seven days left and lowers the remaining count from 2
                ' to 1, then to 0.
                For Each left As String In {"1", "0"}
                    Answer("OK")
                    form.emgBut.PerformClick()
                    Assert.Equal(7, DaysLeft())
                    Assert.Equal(left, ReadUtil().EmgNum0)
                Next
                Dim before As Byte() = LockBytes()
                Answer("OK")
                form.emgBut.PerformClick()
                ' Seen(2) is the third click's box, because each earlier click showed one.
                Assert.EndsWith(": You have used all your emergency unlocks", Seen(2))
                Assert.Equal(before, LockBytes())
            End Sub)
    End Sub
End Class
