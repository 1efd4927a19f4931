' Stand-in for My.Computer.Keyboard.SendKeys, compiled in only where the build is not on
' Windows: Mono's SendKeys throws on "{a}" and types wrong keys for others. This one reads the
' SendKeys syntax that loadfiles uses (+ ^ % before a key, {NAME}, {c}, ~ for Enter, plain
' characters) and sends real keystrokes with xdotool to the form that holds the focus.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Keyboard As XdoKeyboard
            Get
                Return New XdoKeyboard
            End Get
        End Property
    End Class

    Friend Class XdoKeyboard
        Private Shared ReadOnly KeyNames As New Dictionary(Of String, String) From {
            {"BS", "BackSpace"}, {"DEL", "Delete"}, {"INSERT", "Insert"}, {"LEFT", "Left"},
            {"RIGHT", "Right"}, {"UP", "Up"}, {"DOWN", "Down"}, {"HOME", "Home"}, {"END", "End"},
            {"TAB", "Tab"}, {"ESC", "Escape"}, {"PGUP", "Prior"}, {"PGDN", "Next"}}

        Public Sub SendKeys(keys As String, wait As Boolean)
            Dim target As Form = Form.ActiveForm
            For Each f As Form In Application.OpenForms
                If f.ContainsFocus Then target = f
            Next
            If target IsNot Nothing Then Xdo("windowfocus --sync " & target.Handle.ToString())
            Dim mods As New List(Of String)
            Dim i As Integer = 0
            While i < keys.Length
                Dim c As Char = keys(i)
                Dim close As Integer = If(c = "{"c, keys.IndexOf("}"c, i + 2), -1)
                If c = "+"c Then
                    mods.Add("shift")
                ElseIf c = "^"c Then
                    mods.Add("ctrl")
                ElseIf c = "%"c Then
                    mods.Add("alt")
                ElseIf c = "~"c Then
                    Press(mods, "key Return")
                ElseIf close > 0 Then
                    Dim name As String = keys.Substring(i + 1, close - i - 1)
                    If name.Length = 1 Then
                        TypeChar(target, mods, name)
                    ElseIf KeyNames.ContainsKey(name.ToUpper()) Then
                        Press(mods, "key " & KeyNames(name.ToUpper()))
                    Else
                        Press(mods, "key " & name)
                    End If
                    i = close
                Else
                    TypeChar(target, mods, c)
                End If
                i += 1
            End While
            ' A modifier with no key after it is pressed on its own, as "%" does for the menu.
            If mods.Count > 0 Then Xdo("key " & String.Join(" ", mods))
            If wait Then
                ' Mono's DoEvents skips the dialog-key step of the message loop (Tab, Escape),
                ' so a filter does it for the keys that arrive meanwhile.
                System.Windows.Forms.Application.AddMessageFilter(DialogKeys)
                Application.DoEvents()
                System.Windows.Forms.Application.RemoveMessageFilter(DialogKeys)
            End If
        End Sub

        Private Shared ReadOnly DialogKeys As New DialogKeyFilter

        Private Class DialogKeyFilter
            Implements IMessageFilter

            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                ' WM_KEYDOWN, WM_CHAR, WM_SYSKEYDOWN, WM_SYSCHAR
                If m.Msg <> &H100 AndAlso m.Msg <> &H102 AndAlso m.Msg <> &H104 AndAlso m.Msg <> &H106 Then Return False
                Dim c As Control = Control.FromChildHandle(m.HWnd)
                Return c IsNot Nothing AndAlso c.PreProcessControlMessage(m) = PreProcessControlState.MessageProcessed
            End Function
        End Class

        ' A character outside ASCII ("£") is not in the X keymap: xdotool would map a spare keycode
        ' for it, which Mono's X11 keyboard cannot take. It goes into the focused text box as typed.
        Private Shared Sub TypeChar(target As Form, mods As List(Of String), text As String)
            If AscW(text) <= 126 Then
                Press(mods, "type -- " & Quote(text))
                Return
            End If
            Dim focused As Control = target
            While TypeOf focused Is ContainerControl AndAlso CType(focused, ContainerControl).ActiveControl IsNot Nothing
                focused = CType(focused, ContainerControl).ActiveControl
            End While
            If TypeOf focused Is TextBoxBase AndAlso Not mods.Contains("ctrl") AndAlso Not mods.Contains("alt") Then
                CType(focused, TextBoxBase).SelectedText = text
            End If
            mods.Clear()
        End Sub

        Private Shared Sub Press(mods As List(Of String), command As String)
            If mods.Count > 0 Then Xdo("keydown " & String.Join(" ", mods))
            Xdo(command)
            If mods.Count > 0 Then Xdo("keyup " & String.Join(" ", mods))
            mods.Clear()
        End Sub

        Private Shared Function Quote(text As String) As String
            Return """" & text.Replace("\", "\\").Replace("""", "\""") & """"
        End Function

        Private Shared Sub Xdo(args As String)
            Using p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End Sub
    End Class
End Namespace
