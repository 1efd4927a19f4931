' Partial form class holding the designer-managed half of an on-screen keypad window: its
' constructor, disposal of the component container, and the label, button and panel fields that
' event handlers bind to. Two integer fields and a screen-height value are also stored per
' instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class keypad
    Inherits System.Windows.Forms.Form
    Dim Caps As Integer
    Dim Shifts As Integer

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the primary screen's
    ''' working-area height (taskbar excluded) once per instance; later display changes are not
    ''' reflected.
    ''' </summary>
    Dim ScrH As Integer = Screen.PrimaryScreen.WorkingArea.Height

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on explicit disposal; when disposing is False,
            ' they are skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is always disposed, even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on these fields receive their events.
    ''' </summary>
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents inskey As System.Windows.Forms.Label
    Friend WithEvents undokey As System.Windows.Forms.Label
    Friend WithEvents cutkey As System.Windows.Forms.Label
    Friend WithEvents copykey As System.Windows.Forms.Label
    Friend WithEvents PasteKey As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents selallkey As System.Windows.Forms.Label
    Friend WithEvents updnscrbut As System.Windows.Forms.Button
    Friend WithEvents editPanel As System.Windows.Forms.Panel
    Friend WithEvents SelLeftKey As System.Windows.Forms.Label
    Friend WithEvents selRightKey As System.Windows.Forms.Label
    Friend WithEvents funkey As System.Windows.Forms.Label
    Friend WithEvents editkey As System.Windows.Forms.Label
    Friend WithEvents downSideKey As System.Windows.Forms.Label
    Friend WithEvents upsidekey As System.Windows.Forms.Label
    Friend WithEvents TabSideKey As System.Windows.Forms.Label
    Friend WithEvents entSideKey As System.Windows.Forms.Label

End Class
