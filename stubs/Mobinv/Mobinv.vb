' Stand-in for Mobinv.exe, the main program that the wizard starts after an install
' (loadprogram "Mobinv.exe"). That program is outside this project; this one only says that
' it was started and from which folder, then ends.
Module Mobinv
    Sub Main()
        Dim line As String = "Mobinv started in " & CurDir()
        Console.WriteLine(line)
        IO.File.AppendAllText("Mobinv.log", line & Environment.NewLine)
    End Sub
End Module
