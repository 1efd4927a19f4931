' On-screen keyboard form that sends keystrokes to INSMOD.formname and places itself beside that
' form. resetkeys sets the keypad's width, centres it horizontally and stacks the two forms
' vertically within ScrH. Pressing a key turns it yellow. Releasing it restores the key's colour,
' focuses the target form and sends the key's text with SendKeys. Alt, Ctrl and shift are latched
' by their labels' back colours: Gainsboro means Alt or Ctrl is off, and GradientActiveCaption
' means shift is off. Each is cleared after one keystroke uses it.
Partial Public Class keypad
    Inherits System.Windows.Forms.Form

    Private Sub keypad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' resetkeys runs before the height is set to 152, so its vertical layout uses the height
        ' the form had before.
        resetkeys()
        Me.Height = 152


    End Sub
    Public Sub keypad_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged

    End Sub
    Sub resetkeys()
        If Screen.PrimaryScreen.WorkingArea.Width > 1025 Then
            Me.Width = 1088
        Else
            Me.Width = 1024
        End If
        ' The division gives a Double that is rounded to an integer pixel; a 1366-wide working
        ' area gives (1366 - 1088) / 2 = 139.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2

        ' The PgUp and PgDn captions appear only in the wide 1088 layout.
        If Me.Width > 1025 Then
            LabelUp.Text = "PgUp"
            LabelDown.Text = "PgDn"
        Else
            LabelUp.Text = ""
            LabelDown.Text = ""
        End If
        Dim Topvalue As Integer
        If Me.Visible = True Then
            ' If both forms can't fit, the keypad sits 5 px above ScrH. When toppos is not 0, the
            ' target's bottom edge is at ScrH - Me.Height, which overlaps the keypad by 5 px.
            If INSMOD.formname.Height + Me.Height > ScrH Then

                If toppos = 0 Then
                    Me.Top = ScrH - Me.Height - 5
                    INSMOD.formname.Top = 2
                Else
                    Me.Top = ScrH - Me.Height - 5
                    INSMOD.formname.Top = ScrH - INSMOD.formname.Height - Me.Height

                End If
            Else
                ' Centres the pair as a block; with ScrH 768, keypad 152 and target 400, Topvalue
                ' = (768 - 552) / 2 = 108 and the keypad top is 611.
                Topvalue = (ScrH - (Me.Height + INSMOD.formname.Height)) / 2
                INSMOD.formname.Top = Topvalue
                Me.Top = ScrH - Me.Height - 5
            End If
            INSMOD.formname.Focus()
        Else
            INSMOD.formname.Top = (ScrH - INSMOD.formname.Height) / 2
            INSMOD.formname.Focus()
        End If
    End Sub

    Private Sub keysNorm_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles key1.MouseUp, key2.MouseUp, key3.MouseUp, key4.MouseUp, key5.MouseUp, key6.MouseUp, key7.MouseUp, key8.MouseUp, key9.MouseUp, key10.MouseUp, key11.MouseUp, key12.MouseUp, key13.MouseUp, key14.MouseUp, key15.MouseUp, key16.MouseUp, key17.MouseUp, key18.MouseUp, key19.MouseUp, key20.MouseUp, key21.MouseUp, key22.MouseUp, key23.MouseUp, key24.MouseUp, key25.MouseUp, key26.MouseUp, Nkey8.MouseUp, Nkey7.MouseUp, Nkey6.MouseUp, Nkey5.MouseUp, Nkey4.MouseUp, Nkey3.MouseUp, Nkey2.MouseUp, Nkey1.MouseUp, Label1.MouseUp, Nkey0.MouseUp, Nkey9.MouseUp, Label2.MouseUp, Label23.MouseUp, Label10.MouseUp, Label9.MouseUp, Label8.MouseUp, Label7.MouseUp, Label6.MouseUp, Label5.MouseUp, Label56.MouseUp, Label57.MouseUp, Label54.MouseUp, Label62.MouseUp
        ' Latched Alt or Ctrl skips this branch. With only shift latched, the raw text is sent and
        ' shift is released through capskey_Mouseup.
        If LabelAlt.BackColor <> Color.Gainsboro Or LabelCtrl.BackColor <> Color.Gainsboro Then
        ElseIf shiftKey.BackColor <> SystemColors.GradientActiveCaption Then
            sender.BackColor = SystemColors.Control
            ' SendKeys types into whichever window has focus, so the target form must be focused
            ' first.
            INSMOD.formname.Focus()
            My.Computer.Keyboard.SendKeys(sender.Text, True)
            capskey_Mouseup(shiftKey, Nothing)
            Exit Sub
        End If

        If LabelAlt.BackColor <> Color.Gainsboro Then
            LabelAlt.BackColor = Color.Gainsboro
            sender.BackColor = SystemColors.Control
            INSMOD.formname.Focus()
            ' Alt and Ctrl are cleared after one combined keystroke, so each works as a one-shot
            ' modifier.
            My.Computer.Keyboard.SendKeys("%" + sender.Text, True)
        ElseIf LabelCtrl.BackColor <> Color.Gainsboro Then
            LabelCtrl.BackColor = Color.Gainsboro
            sender.BackColor = SystemColors.Control
            INSMOD.formname.Focus()
            My.Computer.Keyboard.SendKeys("^" + sender.Text, True)
        Else
            sender.BackColor = SystemColors.Control
            INSMOD.formname.Focus()
            ' Braces make SendKeys type characters such as +, ^, % or ~ literally instead of
            ' reading them as modifiers.
            My.Computer.Keyboard.SendKeys("{" + sender.Text + "}", True)
        End If
    End Sub

    ''' <summary>
    ''' Sets sign to the SendKeys prefix of one latched modifier, checking shift first, then Alt,
    ''' then Ctrl. sign stays empty when none is latched. A nonzero noShftReset keeps shift latched.
    ''' </summary>
    Private Sub ctrlcheck(ByRef sign As String, ByVal noShftReset As Integer)
        sign = ""
        If shiftKey.BackColor <> SystemColors.GradientActiveCaption Then
            If noShftReset = 0 Then shiftKey.BackColor = Color.Gainsboro
            sign = "+"
            If noShftReset = 0 Then capskey_Mouseup(shiftKey, Nothing)
        ElseIf LabelAlt.BackColor <> Color.Gainsboro Then
            LabelAlt.BackColor = Color.Gainsboro
            sign = "%"
        ElseIf LabelCtrl.BackColor <> Color.Gainsboro Then
            LabelCtrl.BackColor = Color.Gainsboro
            sign = "^"

        Else
        End If
    End Sub

    Private Sub keysNorm_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles key1.MouseDown, key2.MouseDown, key3.MouseDown, key4.MouseDown, key5.MouseDown, key6.MouseDown, key7.MouseDown, key8.MouseDown, key9.MouseDown, key10.MouseDown, key11.MouseDown, key12.MouseDown, key13.MouseDown, key14.MouseDown, key15.MouseDown, key16.MouseDown, key17.MouseDown, key18.MouseDown, key19.MouseDown, key20.MouseDown, key21.MouseDown, key22.MouseDown, key23.MouseDown, key24.MouseDown, key25.MouseDown, key26.MouseDown, Nkey8.MouseDown, Nkey7.MouseDown, Nkey6.MouseDown, Nkey5.MouseDown, Nkey4.MouseDown, Nkey3.MouseDown, Nkey2.MouseDown, Nkey1.MouseDown, Label1.MouseDown, Nkey0.MouseDown, Nkey9.MouseDown, Label2.MouseDown, Label23.MouseDown, Label10.MouseDown, Label9.MouseDown, Label8.MouseDown, Label7.MouseDown, Label6.MouseDown, Label5.MouseDown, Label56.MouseDown, Label57.MouseDown, Label54.MouseDown, Label62.MouseDown
        ' Yellow marks a pressed key until keysNorm_MouseUp sets it back to SystemColors.Control.
        sender.BackColor = Color.LightGoldenrodYellow
    End Sub
    Private Sub capskey_Mousedown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
    End Sub
    Private Sub keysUtil_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles enterKey.MouseDown, Label3.MouseDown, ClearKey.MouseDown, RightKey.MouseDown _
        , LeftKey.MouseDown, DelKey.MouseDown, Spacekey.MouseDown, backkey.MouseDown, capskey.MouseDown, LabelEsc.MouseDown, homeKey.MouseDown, EndKey.MouseDown _
        , inskey.MouseDown, TabSideKey.MouseDown, entSideKey.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
    End Sub
End Class
