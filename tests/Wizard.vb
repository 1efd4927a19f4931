Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a scratch install folder, the wizard started as the program starts it, answers
''' for its modal boxes, real clicks, and the real loadfiles.exe in a child process.
''' </summary>
Module Wizard
    ''' <summary>Title and text of each box that Answer replied to, in order.</summary>
    Public Seen As New List(Of String)
    Private ReadOnly Replies As New Queue(Of String)

    ''' <summary>A new empty install folder, made current; its parent gets the company folders.</summary>
    Function NewInstall(ParamArray starterFiles() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "lf-" & Guid.NewGuid().ToString("N").Substring(0, 8), "app")
        Directory.CreateDirectory(dir)
        For Each f As String In starterFiles
            File.WriteAllText(Path.Combine(dir, f), f)
        Next
        ChDir(dir)
        Return dir
    End Function

    ''' <summary>Puts the built help folder into the install folder, as an install has it.</summary>
    Sub CopyHelp(dir As String)
        Dim help As String = Path.Combine(dir, "help")
        Directory.CreateDirectory(help)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help", "setup.htm"), Path.Combine(help, "setup.htm"))
    End Sub

    ''' <summary>Replies to the next modal boxes in order: a button's caption, or "text=>OK" to type into the box first.</summary>
    Sub Answer(ParamArray buttons() As String)
        For Each b As String In buttons
            Replies.Enqueue(b)
        Next
    End Sub

    ''' <summary>
    ''' Runs My.Application on its own STA thread, as the program's start does: it makes
    ''' BwSetupForm the main form and shows it. The body runs once the form is up; then every
    ''' form is closed and Run returns.
    ''' </summary>
    Sub Run(body As Action(Of BwSetupForm))
        Seen.Clear()
        Dim failure As Exception = Nothing
        Dim t As New Thread(
            Sub()
                Dim tm As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler tm.Tick, AddressOf Reply
                tm.Start()
                Dim idle As EventHandler = Nothing
                idle = Sub()
                           RemoveHandler Application.Idle, idle
                           Try
                               ' A click on the bare screen first: the first click after an
                               ' earlier run's key press is otherwise lost under Xvfb.
                               Xdo("mousemove 0 0 click 1")
                               Pump()
                               body(loadfiles.My.MyProject.Forms.BwSetupForm)
                           Catch ex As Exception
                               failure = ex
                           End Try
                           tm.Stop()
                           For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                               f.Close()
                           Next
                       End Sub
                AddHandler Application.Idle, idle
                loadfiles.My.MyProject.Application.Run(New String() {})
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(120000) Then Throw New TimeoutException("The wizard did not finish; boxes seen: " & String.Join(" | ", Seen))
        Replies.Clear()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Reply(sender As Object, e As EventArgs)
        If Replies.Count = 0 Then Return
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim words = f.Controls.OfType(Of Label).Select(Function(l) l.Text).ToList()
            Dim boxText = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If boxText IsNot Nothing Then words.Add(boxText.GetValue(f))
            Seen.Add(f.Text & ": " & String.Join(" ", words))
            Dim parts() As String = Replies.Dequeue().Split({"=>"}, StringSplitOptions.None)
            If parts.Length = 2 Then
                Dim box As Control = f.Controls.Cast(Of Control).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                box.Text = parts(0)
            End If
            f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = parts.Last()).PerformClick()
            Return
        Next
    End Sub

    ''' <summary>Processes the form's events for a while.</summary>
    Sub Pump(Optional ms As Integer = 150)
        Dim until As Date = Now.AddMilliseconds(ms)
        While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Runs xdotool with the arguments and waits for it.</summary>
    Function Xdo(args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim out As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return out.Trim()
    End Function

    ''' <summary>A real mouse click in the middle of the control, as the user gives it.</summary>
    Sub Click(c As Control)
        Dim p As Drawing.Point = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
        Xdo("mousemove " & p.X & " " & p.Y & " click 1")
        Pump()
    End Sub

    ''' <summary>The lock file's days left, as the wizard reads them (PUP case 5).</summary>
    Function DaysLeft() As Integer
        Dim d As String = "0"
        PUP(Mid(Utilfile0.serialNum0, 1, 3), d, 5)
        Return CInt(Val(d))
    End Function

    ''' <summary>Util.fil's record, read with the program's own loader.</summary>
    Function ReadUtil() As Utilfil
        loadNoPath("Util.fil", 0, 1, 2, utln)
        Return Utilfile0
    End Function

    ''' <summary>
    ''' Copies the built program into the install folder and starts loadfiles.exe there under
    ''' mono, as the README's start does; returns once its wizard window is up.
    ''' </summary>
    Function StartChild(dir As String) As Process
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        For Each f As String In Directory.GetFiles(bin).Where(Function(n) n.EndsWith(".exe") OrElse n.EndsWith(".dll") OrElse n.EndsWith(".config"))
            If Not Path.GetFileName(f).StartsWith("tests") AndAlso Not Path.GetFileName(f).StartsWith("xunit") Then File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
        Next
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", "loadfiles.exe") With {.UseShellExecute = False, .WorkingDirectory = dir})
        Xdo("search --sync --onlyvisible --name ""^Company Wizard$""")
        Thread.Sleep(500)
        Return child
    End Function

    ''' <summary>Waits for a window of the child by title, gives it the focus and sends keys.</summary>
    Sub KeysTo(title As String, keys As String)
        Dim id As String = Xdo("search --sync --onlyvisible --name """ & title & """").Split(ControlChars.Lf).Last()
        Xdo("windowfocus --sync " & id & " " & keys)
        Thread.Sleep(300)
    End Sub
End Module

''' <summary>
''' A recording opener: an xdg-open first on PATH that writes what it was asked to open, so a
''' test sees what the program's help start hands to the system.
''' </summary>
Module Opener
    Private ReadOnly Log As String = Path.Combine(Path.GetTempPath(), "lf-opener-" & Process.GetCurrentProcess().Id)

    Sub New()
        Directory.CreateDirectory(Log)
        File.WriteAllText(Path.Combine(Log, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & Log & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(Log, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Log & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>Waits a little for the opener and returns what it was given since the last call.</summary>
    Function Opened() As String
        Dim f As String = Path.Combine(Log, "opened")
        For i As Integer = 1 To 50
            If File.Exists(f) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        If Not File.Exists(f) Then Return ""
        Dim text As String = File.ReadAllText(f).Trim()
        File.Delete(f)
        Return text
    End Function
End Module
