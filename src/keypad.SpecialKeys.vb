' Handles the mouse events of an on-screen keyboard form. Most keys, on mouse up, give focus back
' to formname and then type into it through My.Computer.Keyboard.SendKeys, waiting for each
' keystroke to be processed. Modifier state is kept in two places. Shifts and Caps drive the key
' captions, while other handlers read the BackColor of shiftKey, LabelAlt and LabelCtrl to decide
' whether to add a +, % or ^ prefix. Shift, Alt and Ctrl act once on tab and the function-style
' keys, which clear them afterwards; shift is cleared by calling back into capskey_Mouseup so that
' captions and colors stay in step.
Partial Class keypad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles whichever of Shift or Caps the sender is, chosen by its caption, then relabels the
    ''' whole board. TAB_MouseUp and fKeys_MouseUp call it with shiftKey and Nothing to turn shift
    ''' back off, so it must not read e.
    ''' </summary>
    Private Sub capskey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shiftKey.MouseUp, capskey.MouseUp
        If sender.text = "Shift" Then            'shift key is pressed
            ' Yellow marks the key as on. TAB_MouseUp and fKeys_MouseUp treat any shiftKey color
            ' other than GradientActiveCaption as shift held, so the off color set below must stay
            ' GradientActiveCaption.
            If Shifts = Nothing Then
                sender.BackColor = Color.Yellow
                Shifts = 1
            Else            'was on takes you off
                sender.BackColor = System.Drawing.SystemColors.GradientActiveCaption
                Shifts = Nothing
            End If
        End If
        If sender.text = "Caps" Then
            If Caps = Nothing Then
                sender.BackColor = Color.Yellow
                Caps = 1
            Else            'was on takes you off
                sender.BackColor = Color.Gainsboro
                Caps = Nothing
            End If
        End If
        ' And binds tighter than Or, so letters go lowercase when both toggles are off or both are
        ' on, meaning Shift cancels Caps. Example: Caps on and Shift off gives uppercase; pressing
        ' Shift then makes Caps=1 and Shifts=1, and the board returns to lowercase. The
        ' punctuation and digit captions follow the same combined state, not Shift alone.
        If Caps = Nothing And Shifts = Nothing Or Caps = 1 And Shifts = 1 Then
            key1.Text = LCase(key1.Text)
            key2.Text = LCase(key2.Text)
            key3.Text = LCase(key3.Text)
            key4.Text = LCase(key4.Text)
            key5.Text = LCase(key5.Text)
            key6.Text = LCase(key6.Text)
            key7.Text = LCase(key7.Text)
            key8.Text = LCase(key8.Text)
            key9.Text = LCase(key9.Text)
            key10.Text = LCase(key10.Text)
            key11.Text = LCase(key11.Text)
            key12.Text = LCase(key12.Text)
            key13.Text = LCase(key13.Text)
            key14.Text = LCase(key14.Text)
            key15.Text = LCase(key15.Text)
            key16.Text = LCase(key16.Text)
            key17.Text = LCase(key17.Text)
            key18.Text = LCase(key18.Text)
            key19.Text = LCase(key19.Text)
            key20.Text = LCase(key20.Text)
            key21.Text = LCase(key21.Text)
            key22.Text = LCase(key22.Text)
            key23.Text = LCase(key23.Text)
            key24.Text = LCase(key24.Text)
            key25.Text = LCase(key25.Text)
            key26.Text = LCase(key26.Text)
            Label5.Text = "["
            Label6.Text = "]"
            Label7.Text = "\"
            Label2.Text = ";"
            Label62.Text = "'"
            Label1.Text = ","
            Label23.Text = "."
            Label57.Text = "/"
            Label8.Text = "-"
            Label54.Text = "+"
            Nkey0.Text = "0"
            Nkey1.Text = "1"
            Nkey2.Text = "2"
            Nkey3.Text = "3"
            Nkey4.Text = "4"
            Nkey5.Text = "5"
            Nkey6.Text = "6"
            Nkey7.Text = "7"
            Nkey8.Text = "8"
            Nkey9.Text = "9"
            ' On a narrow form the up/down pair shows no caption in the plain state. This matches
            ' LabelUp_MouseDown and LabelDown_MouseDown, which send arrow keys there. On a wider
            ' form they are page keys in every state.
            If Me.Width > 1025 Then
                LabelUp.Text = "PgUp"
                LabelDown.Text = "PgDn"
            Else
                LabelUp.Text = ""
                LabelDown.Text = ""
            End If
        Else
            ' Shifted state: Caps alone or Shift alone is on.
            key1.Text = UCase(key1.Text)
            key2.Text = UCase(key2.Text)
            key3.Text = UCase(key3.Text)
            key4.Text = UCase(key4.Text)
            key5.Text = UCase(key5.Text)
            key6.Text = UCase(key6.Text)
            key7.Text = UCase(key7.Text)
            key8.Text = UCase(key8.Text)
            key9.Text = UCase(key9.Text)
            key10.Text = UCase(key10.Text)
            key11.Text = UCase(key11.Text)
            key12.Text = UCase(key12.Text)
            key13.Text = UCase(key13.Text)
            key14.Text = UCase(key14.Text)
            key15.Text = UCase(key15.Text)
            key16.Text = UCase(key16.Text)
            key17.Text = UCase(key17.Text)
            key18.Text = UCase(key18.Text)
            key19.Text = UCase(key19.Text)
            key20.Text = UCase(key20.Text)
            key21.Text = UCase(key21.Text)
            key22.Text = UCase(key22.Text)
            key23.Text = UCase(key23.Text)
            key24.Text = UCase(key24.Text)
            key25.Text = UCase(key25.Text)
            key26.Text = UCase(key26.Text)
            Label5.Text = "{"
            Label6.Text = "}"
            Label7.Text = "|"
            Label2.Text = ":"
            Label62.Text = """"
            Label1.Text = "<"
            Label23.Text = ">"
            Label57.Text = "?"
            Label8.Text = "_"
            Label54.Text = "`"
            Nkey0.Text = ")"
            Nkey1.Text = "!"
            Nkey2.Text = "@"
            Nkey3.Text = "#"
            Nkey4.Text = "$"
            Nkey5.Text = "%"
            Nkey6.Text = "^"
            Nkey7.Text = "&"
            Nkey8.Text = "~"
            Nkey9.Text = "("
            ' In the shifted state both keys send page keys at any width, so their captions are
            ' shown unconditionally.
            LabelUp.Text = "PgUp"
            LabelDown.Text = "PgDn"
        End If
        ' Returns focus to the target form so the next SendKeys from any key reaches it rather
        ' than this keypad.
        formname.Focus()
    End Sub

    Private Sub backkey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseUp
        backkey.BackColor = Color.Gainsboro
        formname.Focus()        'shift BS not working so goes back focus
        ' {BS} is backspace. Passing True makes the call wait until the keystroke is processed.
        My.Computer.Keyboard.SendKeys("{BS}", True)
    End Sub

    Private Sub DelKey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelKey.MouseUp
        Dim ctrldel As String = ""
        ' ctrlcheck receives the empty string, and whatever it leaves there is put in front of
        ' {DEL}; if nothing is added, a plain Delete is sent. The arrow, Home and End keys below
        ' use the same pattern.
        ctrlcheck(ctrldel, 1)
        DelKey.BackColor = Color.Gainsboro
        formname.Focus()        'shift DEL not working so goes back focus
        My.Computer.Keyboard.SendKeys(ctrldel & "{DEL}", True)
    End Sub

    Private Sub LeftKey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftKey.MouseUp
        Dim ctrlLeft As String = ""
        ctrlcheck(ctrlLeft, 1)
        LeftKey.BackColor = Color.Gainsboro
        formname.Focus()        'shift DEL not working so goes back focus
        My.Computer.Keyboard.SendKeys(ctrlLeft & "{LEFT}", True)
    End Sub

    Private Sub RightKey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightKey.MouseUp
        Dim ctrlRight As String = ""
        ctrlcheck(ctrlRight, 1)
        RightKey.BackColor = Color.Gainsboro
        formname.Focus()        'shift DEL not working so goes back focus
        My.Computer.Keyboard.SendKeys(ctrlRight & "{RIGHT}", True)
    End Sub

    Private Sub ClearKey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseUp
        ClearKey.BackColor = Color.Gainsboro
        formname.Focus()        'shift DEL not working so goes back focus
        ' Clears the current line: Home moves to its start, Shift+End selects to its end, and
        ' Delete removes the selection. The three calls only work in this order.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
        My.Computer.Keyboard.SendKeys("+{END}", True)
        My.Computer.Keyboard.SendKeys("{DEL}", True)
    End Sub

    Private Sub SpaceKey_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Spacekey.MouseUp
        ' The space key returns to white rather than Gainsboro, its own idle color.
        sender.BackColor = Color.White
        formname.Focus()        'shift BS not working so goes back focus
        My.Computer.Keyboard.SendKeys(" ", True)
    End Sub

    Private Sub enter_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles enterKey.MouseUp, entSideKey.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()        'shift BS not working so goes back focus
        ' In SendKeys syntax a tilde stands for Enter.
        My.Computer.Keyboard.SendKeys("~", True)
    End Sub

    Private Sub ExitBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExitBut.MouseUp
        ' Centers formname vertically within ScrH before hiding the keypad. For example, ScrH 768
        ' and a form height of 400 give a Top of 184.
        formname.Top = (ScrH - formname.Height) / 2
        formname.Focus()    'needed to force proper focus if another form is activated
        ' The keypad is hidden rather than closed, so its toggle state and captions remain for the
        ' next time it is shown.
        Me.Visible = False
    End Sub

    Private Sub homeKey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles homeKey.MouseUp
        Dim ctrlHome As String = ""
        ctrlcheck(ctrlHome, 1)
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys(ctrlHome & "{HOME}", True)
    End Sub

    Private Sub EndKey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EndKey.MouseUp
        Dim ctrlEnd As String = ""
        ctrlcheck(ctrlEnd, 1)
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys(ctrlEnd & "{END}", True)
    End Sub

    ''' <summary>
    ''' These keys send their keystroke on mouse down in their own handlers; mouse up only restores
    ''' the idle color.
    ''' </summary>
    Private Sub LabelDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelDown.MouseUp, downSideKey.MouseUp, LabelUp.MouseUp, upsidekey.MouseUp
        sender.BackColor = Color.Gainsboro
    End Sub

    Private Sub LabelEsc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelEsc.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()
        My.Computer.Keyboard.SendKeys("{ESC}", True)
    End Sub

    ''' <summary>
    ''' A shifted tab sends Shift+Tab and then clears shift by calling capskey_Mouseup with
    ''' shiftKey. Without that call, shift would stay on for the next key.
    ''' </summary>
    Private Sub TAB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseUp, TabSideKey.MouseUp
        sender.BackColor = Color.Gainsboro
        ' Shift is detected by color, not by Shifts, so this relies on capskey_Mouseup using
        ' GradientActiveCaption as shift's off color.
        If shiftKey.BackColor <> SystemColors.GradientActiveCaption Then
            sender.BackColor = SystemColors.Control
            formname.Focus()    'fixes shift backtab not working issue
            My.Computer.Keyboard.SendKeys("+{TAB}", True)
            capskey_Mouseup(shiftKey, Nothing)
        Else
            formname.Focus()    'fixes shift backtab not working issue
            My.Computer.Keyboard.SendKeys("{TAB}", True)
        End If
    End Sub

    Private Sub LabelAlt_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelAlt.MouseUp
        ' LabelAlt is a color-marked toggle where Gainsboro means off. Turning it on also sends a
        ' lone Alt, and fKeys_MouseUp turns it off after one function key.
        If LabelAlt.BackColor <> Color.Gainsboro Then
            LabelAlt.BackColor = Color.Gainsboro
            formname.Focus()
        Else                                               'goes in makes exit menus active
            LabelAlt.BackColor = Color.LightGoldenrodYellow
            formname.Focus()    'fixes shift backtab not working issue
            My.Computer.Keyboard.SendKeys("%", True)
        End If
    End Sub

    Private Sub LabelCtrl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelCtrl.MouseUp
        ' Ctrl only changes color here; fKeys_MouseUp reads that color to add ^ and then turns it
        ' back off.
        If LabelCtrl.BackColor <> Color.Gainsboro Then
            LabelCtrl.BackColor = Color.Gainsboro
        Else
            LabelCtrl.BackColor = Color.LightGoldenrodYellow
        End If
        formname.Focus()
    End Sub

    ''' <summary>
    ''' Pressed keys are highlighted on mouse down; their MouseUp handlers restore Gainsboro.
    ''' </summary>
    Private Sub fKeys_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label24.MouseDown, selRightKey.MouseDown, SelLeftKey.MouseDown, Label25.MouseDown, Label26.MouseDown, Label4.MouseDown, Label11.MouseDown, Label12.MouseDown, Label13.MouseDown, Label14.MouseDown, Label15.MouseDown, Label16.MouseDown, Label17.MouseDown, undokey.MouseDown, cutkey.MouseDown, copykey.MouseDown, PasteKey.MouseDown, selallkey.MouseDown, Label18.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
    End Sub

    Private Sub fKeys_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label24.MouseUp, Label25.MouseUp, Label26.MouseUp, Label18.MouseUp, Label4.MouseUp, Label11.MouseUp, Label12.MouseUp, Label13.MouseUp, Label14.MouseUp, Label15.MouseUp, Label16.MouseUp, Label17.MouseUp
        ' Only one modifier is applied, checked in the order Shift, Alt, Ctrl, and the one used is
        ' switched off, so each acts once. A lower-priority modifier that was also on stays on.
        ' The caption becomes the key code, so a label captioned F5 with Alt on would send %{F5}.
        If shiftKey.BackColor <> SystemColors.GradientActiveCaption Then  'shift key is done here
            sender.BackColor = Color.Gainsboro
            formname.Focus()
            My.Computer.Keyboard.SendKeys("+{" & sender.Text & "}", True)
            capskey_Mouseup(shiftKey, Nothing)
        ElseIf LabelAlt.BackColor <> Color.Gainsboro Then
            LabelAlt.BackColor = Color.Gainsboro
            sender.BackColor = Color.Gainsboro
            formname.Focus()
            My.Computer.Keyboard.SendKeys("%{" & sender.Text & "}", True)
        ElseIf LabelCtrl.BackColor <> Color.Gainsboro Then
            LabelCtrl.BackColor = Color.Gainsboro
            sender.BackColor = Color.Gainsboro
            formname.Focus()
            My.Computer.Keyboard.SendKeys("^{" & sender.Text & "}", True)
        Else
            sender.BackColor = Color.Gainsboro
            formname.Focus()
            My.Computer.Keyboard.SendKeys("{" & sender.Text & "}", True)
        End If
    End Sub

    Private Sub inskey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles inskey.MouseUp
        Dim ctrlins As String = ""
        ' Passes 0 here, where the delete, arrow, Home and End keys pass 1.
        ctrlcheck(ctrlins, 0)
        inskey.BackColor = Color.Gainsboro
        formname.Focus()        'shift DEL not working so goes back focus 
        My.Computer.Keyboard.SendKeys(ctrlins & "{INSERT}", True)
    End Sub

    Private Sub undokey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles undokey.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        ' ^Z is Ctrl+Z; the cut, copy, paste and select-all keys below send ^X, ^C, ^V and ^A the
        ' same way.
        My.Computer.Keyboard.SendKeys("^Z", True)
    End Sub

    Private Sub cutkey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cutkey.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys("^X", True)
    End Sub

    Private Sub copykey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles copykey.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys("^C", True)
    End Sub

    Private Sub PasteKey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PasteKey.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys("^V", True)
    End Sub

    Private Sub selallkey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles selallkey.MouseUp
        sender.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys("^A", True)
    End Sub

    Private Sub LabelDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelDown.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        ' Parsed as (Shift on and Caps off) or (Caps on and Shift off) or a wide form. The key
        ' pages down whenever the board is shifted or wide, and otherwise sends a single arrow.
        ' Example: width 1000 with both toggles off sends {DOWN}; turning Caps on makes it {PGDN}.
        If Shifts = 1 And Caps = Nothing Or Caps = 1 And Shifts = Nothing Or Me.Width > 1025 Then
            formname.Focus()        'shift BS not working so goes back focus
            My.Computer.Keyboard.SendKeys("{PGDN}", True)
        Else
            formname.Focus()        'shift BS not working so goes back focus
            My.Computer.Keyboard.SendKeys("{DOWN}", True)
        End If
    End Sub

    Private Sub LabelUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelUp.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        ' Same rule as LabelDown_MouseDown, choosing between page up and the up arrow.
        If Shifts = 1 And Caps = Nothing Or Caps = 1 And Shifts = Nothing Or Me.Width > 1025 Then
            formname.Focus()        'shift BS not working so goes back focus
            My.Computer.Keyboard.SendKeys("{PGUP}", True)
        Else
            formname.Focus()        'shift BS not working so goes back focus
            My.Computer.Keyboard.SendKeys("{UP}", True)
        End If
    End Sub

    Private Sub updnscrbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles updnscrbut.Click
        ' Flips toppos between Nothing and 1, then calls resetkeys to act on the new value.
        If toppos = Nothing Then
            toppos = 1
        Else
            toppos = Nothing
        End If
        resetkeys()
    End Sub

    Private Sub editkey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles editkey.Click
        ' Shows the editing keys panel; funkey hides it again.
        editPanel.Visible = True
    End Sub

    Private Sub funkey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles funkey.Click
        editPanel.Visible = False
    End Sub

    Private Sub selRightKey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles selRightKey.MouseUp
        selRightKey.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        ' Shift+Right extends the selection by one character; SelLeftKey does the same leftward.
        My.Computer.Keyboard.SendKeys("+{RIGHT}", True)
    End Sub

    Private Sub SelLeftKey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelLeftKey.MouseUp
        SelLeftKey.BackColor = Color.Gainsboro
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys("+{LEFT}", True)
    End Sub

    Private Sub downSideKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles downSideKey.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        formname.Focus()    'needed to force proper focus if another form is activated
        ' The side arrow keys always send plain arrows, unlike LabelDown and LabelUp, which may
        ' page.
        My.Computer.Keyboard.SendKeys("{DOWN}", True)
    End Sub

    Private Sub upsidekey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upsidekey.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        formname.Focus()    'needed to force proper focus if another form is activated
        My.Computer.Keyboard.SendKeys("{UP}", True)
    End Sub

End Class
