' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox, the VB6 compatibility
' library's file list, which cannot be had here. A ListBox that lists the names of the files
' in the current folder that match Pattern ("*.fil;demo*.*", default "*.*"), filled again by
' Refresh. Only the members that loadfiles calls.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Public Property Pattern As String = "*.*"

        Public Overrides Sub Refresh()
            Items.Clear()
            Dim names As New List(Of String)
            ' Names are matched without regard to case, as on Windows.
            For Each f As String In System.IO.Directory.GetFiles(CurDir())
                Dim n As String = System.IO.Path.GetFileName(f)
                For Each p As String In Pattern.Split(";"c)
                    If p.Trim() <> "" AndAlso LCase(n) Like LCase(p.Trim()) Then names.Add(n) : Exit For
                Next
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            For Each n As String In names
                Items.Add(n)
            Next
            MyBase.Refresh()
        End Sub
    End Class
End Namespace
