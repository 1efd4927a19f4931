''' <summary>
''' Drives the wizard's on-screen keypad with real mouse clicks and checks what reaches the serial
''' box and the wizard window. Each test makes a fresh install folder with NewInstall, and Run
''' starts the wizard and hands the test its main form. Pad reads the keypad from the program's own
''' My.Forms, so it is the same instance the wizard shows. Keys finds each control by name anywhere
''' in the pad's control tree and clicks it, so the order of names is the order of key presses.
''' </summary>
Public Class KeypadTests
    Private Shared ReadOnly Property Pad As keypad
        Get
            Return loadfiles.My.MyProject.Forms.keypad
        End Get
    End Property

    Private Shared Sub Keys(ParamArray names() As String)
        For Each n As String In names
            ' Indexing the result with (0) throws when no control has that name, so a renamed key
            ' fails the test instead of being skipped.
            Click(Pad.Controls.Find(n, True)(0))
        Next
    End Sub

    <Fact>
    Sub EnteringTheSerialOpensThePadBelowAndItsKeysType()
        NewInstall()
        Run(Sub(form)
                Assert.True(Pad.Visible)
                Assert.True(Pad.Top >= form.Bottom)
                Keys("ClearKey")
                Assert.Equal("", form.SNBox.Text)
                ' Each key types one character: key1 "q", Nkey1 "1", Label5 "[", Label56 "£".
                Keys("key1", "Nkey1", "Label5", "Label56")
                Assert.Equal("q1[£", form.SNBox.Text)
                ' Trace from "q1[£" with the caret at 4: Left moves it to 3, back deletes "["
                ' giving "q1£", Home moves to 0, Del removes "q", End moves to 2, then a space and
                ' "w" are appended.
                Keys("LeftKey", "backkey", "homeKey", "DelKey", "EndKey", "Spacekey", "key2")
                Assert.Equal("1£ w", form.SNBox.Text)
                ' From the end at 4, two Lefts and one Right leave the caret at 3, so "e" goes in
                ' before "w".
                Keys("LeftKey", "LeftKey", "RightKey", "key3")
                Assert.Equal("1£ ew", form.SNBox.Text)
                Keys("ClearKey")
                Assert.Equal("", form.SNBox.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ShiftTypesOneCapitalCapsStaysAndCtrlSendsOneChord()
        NewInstall()
        Run(Sub(form)
                Keys("ClearKey", "shiftKey")
                ' Shift relabels the keys with their shifted characters before anything is typed.
                Assert.Equal({"Q", "!", "{", "_"}, {Pad.key1.Text, Pad.Nkey1.Text, Pad.Label5.Text, Pad.Label8.Text})
                Keys("key1", "key2")
                Assert.Equal("Qw", form.SNBox.Text)
                ' Shift holds for one key only: after "Q" the labels and the shift key's colour go
                ' back.
                Assert.Equal({"q", "1", SystemColors.GradientActiveCaption}, {Pad.key1.Text, Pad.Nkey1.Text, Pad.shiftKey.BackColor})
                ' Caps stays on across keys until pressed again, so E and R are capitals and the
                ' later t is not.
                Keys("capskey", "key3", "key4", "capskey", "key5")
                Assert.Equal("QwERt", form.SNBox.Text)
                ' Ctrl then key11 acts as a chord that selects all five characters, and Ctrl's
                ' colour reverts, so it applies to one key only; the next key11 types "a" over the
                ' selection.
                Keys("LabelCtrl", "key11")
                Assert.Equal(5, form.SNBox.SelectionLength)
                Assert.Equal(Color.Gainsboro, Pad.LabelCtrl.BackColor)
                Keys("key11")
                Assert.Equal("a", form.SNBox.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TabShiftTabAndFunctionKeysReachTheWizard()
        CopyHelp(NewInstall())
        Run(Sub(form)
                ' Label3 works as Tab and moves focus off SNBox; with Shift it moves focus back.
                Keys("Label3")
                Assert.False(form.SNBox.Focused)
                Keys("shiftKey", "Label3")
                Assert.True(form.SNBox.Focused)
                ' Empties the opener's record so the next read holds only what Label24 asked for.
                Opened()
                Keys("Label24")
                Assert.Equal(Path.Combine(CurDir(), "help", "setup.htm"), Opened())
            End Sub)
    End Sub

    <Fact>
    Sub EditPanelSelectsCutsAndPastes()
        NewInstall()
        Run(Sub(form)
                Keys("editkey")
                Assert.True(Pad.editPanel.Visible)
                Keys("selallkey", "cutkey")
                Assert.Equal("", form.SNBox.Text)
                Keys("PasteKey", "PasteKey")
                ' Two pastes giving "TRIALTRIAL" show the cut text was the default serial and
                ' stays on the clipboard after one paste.
                Assert.Equal("TRIALTRIAL", form.SNBox.Text)
                ' funkey leaves the edit panel and hides it.
                Keys("funkey")
                Assert.False(Pad.editPanel.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub UpDownMovesTheWizardAndHideCentresIt()
        NewInstall()
        Run(Sub(form)
                Dim scrH As Integer = Screen.PrimaryScreen.WorkingArea.Height
                Dim designed As Integer = form.Height
                ' Taller than the room above the pad, the wizard has two places.
                form.Height = scrH - 100
                ' First press puts the wizard just above the pad: Top = screen height − wizard
                ' height − pad height, which can be negative.
                Pad.updnscrbut.PerformClick()
                Assert.Equal(scrH - form.Height - Pad.Height, form.Top)
                ' A second press moves it back to the top at 2.
                Pad.updnscrbut.PerformClick()
                Assert.Equal(2, form.Top)
                ' The designed height is restored before ExitBut so the centring check uses it.
                form.Height = designed
                Keys("ExitBut")
                Assert.False(Pad.Visible)
                ' Centring: with 1001 of height and a form of 600, (1001 − 600) / 2 = 200.5, and
                ' CInt rounds to the even 200.
                Assert.Equal(CInt((scrH - form.Height) / 2), form.Top)
            End Sub)
    End Sub
End Class
