Partial Class keypad
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.editPanel = New System.Windows.Forms.Panel()
        Me.LabelEsc = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.editkey = New System.Windows.Forms.Label()
        Me.funkey = New System.Windows.Forms.Label()
        Me.inskey = New System.Windows.Forms.Label()
        Me.undokey = New System.Windows.Forms.Label()
        Me.cutkey = New System.Windows.Forms.Label()
        Me.copykey = New System.Windows.Forms.Label()
        Me.PasteKey = New System.Windows.Forms.Label()
        Me.selallkey = New System.Windows.Forms.Label()
        Me.SelLeftKey = New System.Windows.Forms.Label()
        Me.selRightKey = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Nkey1 = New System.Windows.Forms.Label()
        Me.Nkey2 = New System.Windows.Forms.Label()
        Me.Nkey3 = New System.Windows.Forms.Label()
        Me.Nkey4 = New System.Windows.Forms.Label()
        Me.Nkey5 = New System.Windows.Forms.Label()
        Me.Nkey6 = New System.Windows.Forms.Label()
        Me.Nkey7 = New System.Windows.Forms.Label()
        Me.Nkey8 = New System.Windows.Forms.Label()
        Me.Nkey9 = New System.Windows.Forms.Label()
        Me.Nkey0 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.backkey = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.key1 = New System.Windows.Forms.Label()
        Me.key2 = New System.Windows.Forms.Label()
        Me.key3 = New System.Windows.Forms.Label()
        Me.key4 = New System.Windows.Forms.Label()
        Me.key5 = New System.Windows.Forms.Label()
        Me.key6 = New System.Windows.Forms.Label()
        Me.key7 = New System.Windows.Forms.Label()
        Me.key8 = New System.Windows.Forms.Label()
        Me.key9 = New System.Windows.Forms.Label()
        Me.key10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.capskey = New System.Windows.Forms.Label()
        Me.key11 = New System.Windows.Forms.Label()
        Me.key12 = New System.Windows.Forms.Label()
        Me.key13 = New System.Windows.Forms.Label()
        Me.key14 = New System.Windows.Forms.Label()
        Me.key15 = New System.Windows.Forms.Label()
        Me.key16 = New System.Windows.Forms.Label()
        Me.key17 = New System.Windows.Forms.Label()
        Me.key18 = New System.Windows.Forms.Label()
        Me.key19 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.enterKey = New System.Windows.Forms.Label()
        Me.LabelCtrl = New System.Windows.Forms.Label()
        Me.LabelAlt = New System.Windows.Forms.Label()
        Me.shiftKey = New System.Windows.Forms.Label()
        Me.key20 = New System.Windows.Forms.Label()
        Me.key21 = New System.Windows.Forms.Label()
        Me.key22 = New System.Windows.Forms.Label()
        Me.key23 = New System.Windows.Forms.Label()
        Me.key24 = New System.Windows.Forms.Label()
        Me.key25 = New System.Windows.Forms.Label()
        Me.key26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.updnscrbut = New System.Windows.Forms.Button()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.homeKey = New System.Windows.Forms.Label()
        Me.EndKey = New System.Windows.Forms.Label()
        Me.LabelUp = New System.Windows.Forms.Label()
        Me.LabelDown = New System.Windows.Forms.Label()
        Me.DelKey = New System.Windows.Forms.Label()
        Me.ClearKey = New System.Windows.Forms.Label()
        Me.upsidekey = New System.Windows.Forms.Label()
        Me.TabSideKey = New System.Windows.Forms.Label()
        Me.LeftKey = New System.Windows.Forms.Label()
        Me.RightKey = New System.Windows.Forms.Label()
        Me.downSideKey = New System.Windows.Forms.Label()
        Me.entSideKey = New System.Windows.Forms.Label()
        Me.Spacekey = New System.Windows.Forms.Label()
        Me.editPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'editPanel
        '
        Me.editPanel.BackColor = System.Drawing.Color.DimGray
        Me.editPanel.Controls.Add(Me.inskey)
        Me.editPanel.Controls.Add(Me.undokey)
        Me.editPanel.Controls.Add(Me.cutkey)
        Me.editPanel.Controls.Add(Me.copykey)
        Me.editPanel.Controls.Add(Me.PasteKey)
        Me.editPanel.Controls.Add(Me.selallkey)
        Me.editPanel.Controls.Add(Me.SelLeftKey)
        Me.editPanel.Controls.Add(Me.selRightKey)
        Me.editPanel.Location = New System.Drawing.Point(55, 2)
        Me.editPanel.Name = "editPanel"
        Me.editPanel.Size = New System.Drawing.Size(648, 28)
        Me.editPanel.TabIndex = 0
        Me.editPanel.Visible = False
        '
        'LabelEsc
        '
        Me.LabelEsc.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelEsc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelEsc.Location = New System.Drawing.Point(2, 2)
        Me.LabelEsc.Name = "LabelEsc"
        Me.LabelEsc.Size = New System.Drawing.Size(52, 28)
        Me.LabelEsc.TabIndex = 1
        Me.LabelEsc.Text = "Esc"
        Me.LabelEsc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(56, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 28)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "F1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Gainsboro
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(110, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 28)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "F2"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Gainsboro
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(164, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 28)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "F3"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Gainsboro
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(218, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 28)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "F4"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(272, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 28)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "F5"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(326, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 28)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "F6"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(380, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 28)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "F7"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(434, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 28)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "F8"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Gainsboro
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(488, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 28)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "F9"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(542, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 28)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "F10"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(596, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 28)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "F11"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Gainsboro
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(650, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 28)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "F12"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'editkey
        '
        Me.editkey.BackColor = System.Drawing.Color.Gainsboro
        Me.editkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editkey.Location = New System.Drawing.Point(704, 2)
        Me.editkey.Name = "editkey"
        Me.editkey.Size = New System.Drawing.Size(52, 28)
        Me.editkey.TabIndex = 14
        Me.editkey.Text = "Edit"
        Me.editkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'funkey
        '
        Me.funkey.BackColor = System.Drawing.Color.Gainsboro
        Me.funkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.funkey.Location = New System.Drawing.Point(758, 2)
        Me.funkey.Name = "funkey"
        Me.funkey.Size = New System.Drawing.Size(52, 28)
        Me.funkey.TabIndex = 15
        Me.funkey.Text = "F-Keys"
        Me.funkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inskey
        '
        Me.inskey.BackColor = System.Drawing.Color.Gainsboro
        Me.inskey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.inskey.Location = New System.Drawing.Point(1, 0)
        Me.inskey.Name = "inskey"
        Me.inskey.Size = New System.Drawing.Size(79, 28)
        Me.inskey.TabIndex = 16
        Me.inskey.Text = "Ins"
        Me.inskey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'undokey
        '
        Me.undokey.BackColor = System.Drawing.Color.Gainsboro
        Me.undokey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.undokey.Location = New System.Drawing.Point(82, 0)
        Me.undokey.Name = "undokey"
        Me.undokey.Size = New System.Drawing.Size(79, 28)
        Me.undokey.TabIndex = 17
        Me.undokey.Text = "Undo"
        Me.undokey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cutkey
        '
        Me.cutkey.BackColor = System.Drawing.Color.Gainsboro
        Me.cutkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cutkey.Location = New System.Drawing.Point(163, 0)
        Me.cutkey.Name = "cutkey"
        Me.cutkey.Size = New System.Drawing.Size(79, 28)
        Me.cutkey.TabIndex = 18
        Me.cutkey.Text = "Cut"
        Me.cutkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'copykey
        '
        Me.copykey.BackColor = System.Drawing.Color.Gainsboro
        Me.copykey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.copykey.Location = New System.Drawing.Point(244, 0)
        Me.copykey.Name = "copykey"
        Me.copykey.Size = New System.Drawing.Size(79, 28)
        Me.copykey.TabIndex = 19
        Me.copykey.Text = "Copy"
        Me.copykey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PasteKey
        '
        Me.PasteKey.BackColor = System.Drawing.Color.Gainsboro
        Me.PasteKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PasteKey.Location = New System.Drawing.Point(325, 0)
        Me.PasteKey.Name = "PasteKey"
        Me.PasteKey.Size = New System.Drawing.Size(79, 28)
        Me.PasteKey.TabIndex = 20
        Me.PasteKey.Text = "Paste"
        Me.PasteKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selallkey
        '
        Me.selallkey.BackColor = System.Drawing.Color.Gainsboro
        Me.selallkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.selallkey.Location = New System.Drawing.Point(406, 0)
        Me.selallkey.Name = "selallkey"
        Me.selallkey.Size = New System.Drawing.Size(79, 28)
        Me.selallkey.TabIndex = 21
        Me.selallkey.Text = "Sel All"
        Me.selallkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelLeftKey
        '
        Me.SelLeftKey.BackColor = System.Drawing.Color.Gainsboro
        Me.SelLeftKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelLeftKey.Location = New System.Drawing.Point(487, 0)
        Me.SelLeftKey.Name = "SelLeftKey"
        Me.SelLeftKey.Size = New System.Drawing.Size(79, 28)
        Me.SelLeftKey.TabIndex = 22
        Me.SelLeftKey.Text = "Sel <-"
        Me.SelLeftKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'selRightKey
        '
        Me.selRightKey.BackColor = System.Drawing.Color.Gainsboro
        Me.selRightKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.selRightKey.Location = New System.Drawing.Point(568, 0)
        Me.selRightKey.Name = "selRightKey"
        Me.selRightKey.Size = New System.Drawing.Size(79, 28)
        Me.selRightKey.TabIndex = 23
        Me.selRightKey.Text = "Sel ->"
        Me.selRightKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(2, 32)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 28)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = "+"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey1
        '
        Me.Nkey1.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey1.Location = New System.Drawing.Point(56, 32)
        Me.Nkey1.Name = "Nkey1"
        Me.Nkey1.Size = New System.Drawing.Size(52, 28)
        Me.Nkey1.TabIndex = 25
        Me.Nkey1.Text = "1"
        Me.Nkey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey2
        '
        Me.Nkey2.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey2.Location = New System.Drawing.Point(110, 32)
        Me.Nkey2.Name = "Nkey2"
        Me.Nkey2.Size = New System.Drawing.Size(52, 28)
        Me.Nkey2.TabIndex = 26
        Me.Nkey2.Text = "2"
        Me.Nkey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey3
        '
        Me.Nkey3.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey3.Location = New System.Drawing.Point(164, 32)
        Me.Nkey3.Name = "Nkey3"
        Me.Nkey3.Size = New System.Drawing.Size(52, 28)
        Me.Nkey3.TabIndex = 27
        Me.Nkey3.Text = "3"
        Me.Nkey3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey4
        '
        Me.Nkey4.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey4.Location = New System.Drawing.Point(218, 32)
        Me.Nkey4.Name = "Nkey4"
        Me.Nkey4.Size = New System.Drawing.Size(52, 28)
        Me.Nkey4.TabIndex = 28
        Me.Nkey4.Text = "4"
        Me.Nkey4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey5
        '
        Me.Nkey5.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey5.Location = New System.Drawing.Point(272, 32)
        Me.Nkey5.Name = "Nkey5"
        Me.Nkey5.Size = New System.Drawing.Size(52, 28)
        Me.Nkey5.TabIndex = 29
        Me.Nkey5.Text = "5"
        Me.Nkey5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey6
        '
        Me.Nkey6.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey6.Location = New System.Drawing.Point(326, 32)
        Me.Nkey6.Name = "Nkey6"
        Me.Nkey6.Size = New System.Drawing.Size(52, 28)
        Me.Nkey6.TabIndex = 30
        Me.Nkey6.Text = "6"
        Me.Nkey6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey7
        '
        Me.Nkey7.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey7.Location = New System.Drawing.Point(380, 32)
        Me.Nkey7.Name = "Nkey7"
        Me.Nkey7.Size = New System.Drawing.Size(52, 28)
        Me.Nkey7.TabIndex = 31
        Me.Nkey7.Text = "7"
        Me.Nkey7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey8
        '
        Me.Nkey8.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey8.Location = New System.Drawing.Point(434, 32)
        Me.Nkey8.Name = "Nkey8"
        Me.Nkey8.Size = New System.Drawing.Size(52, 28)
        Me.Nkey8.TabIndex = 32
        Me.Nkey8.Text = "8"
        Me.Nkey8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey9
        '
        Me.Nkey9.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey9.Location = New System.Drawing.Point(488, 32)
        Me.Nkey9.Name = "Nkey9"
        Me.Nkey9.Size = New System.Drawing.Size(52, 28)
        Me.Nkey9.TabIndex = 33
        Me.Nkey9.Text = "9"
        Me.Nkey9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey0
        '
        Me.Nkey0.BackColor = System.Drawing.SystemColors.Control
        Me.Nkey0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Nkey0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey0.Location = New System.Drawing.Point(542, 32)
        Me.Nkey0.Name = "Nkey0"
        Me.Nkey0.Size = New System.Drawing.Size(52, 28)
        Me.Nkey0.TabIndex = 34
        Me.Nkey0.Text = "0"
        Me.Nkey0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(596, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 28)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "-"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(650, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 28)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "="
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'backkey
        '
        Me.backkey.BackColor = System.Drawing.Color.Gainsboro
        Me.backkey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.backkey.Location = New System.Drawing.Point(704, 32)
        Me.backkey.Name = "backkey"
        Me.backkey.Size = New System.Drawing.Size(106, 28)
        Me.backkey.TabIndex = 37
        Me.backkey.Text = "Back"
        Me.backkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(2, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 28)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Tab"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key1
        '
        Me.key1.BackColor = System.Drawing.SystemColors.Control
        Me.key1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key1.Location = New System.Drawing.Point(85, 62)
        Me.key1.Name = "key1"
        Me.key1.Size = New System.Drawing.Size(52, 28)
        Me.key1.TabIndex = 39
        Me.key1.Text = "q"
        Me.key1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key2
        '
        Me.key2.BackColor = System.Drawing.SystemColors.Control
        Me.key2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key2.Location = New System.Drawing.Point(139, 62)
        Me.key2.Name = "key2"
        Me.key2.Size = New System.Drawing.Size(52, 28)
        Me.key2.TabIndex = 40
        Me.key2.Text = "w"
        Me.key2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key3
        '
        Me.key3.BackColor = System.Drawing.SystemColors.Control
        Me.key3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key3.Location = New System.Drawing.Point(193, 62)
        Me.key3.Name = "key3"
        Me.key3.Size = New System.Drawing.Size(52, 28)
        Me.key3.TabIndex = 41
        Me.key3.Text = "e"
        Me.key3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key4
        '
        Me.key4.BackColor = System.Drawing.SystemColors.Control
        Me.key4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key4.Location = New System.Drawing.Point(247, 62)
        Me.key4.Name = "key4"
        Me.key4.Size = New System.Drawing.Size(52, 28)
        Me.key4.TabIndex = 42
        Me.key4.Text = "r"
        Me.key4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key5
        '
        Me.key5.BackColor = System.Drawing.SystemColors.Control
        Me.key5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key5.Location = New System.Drawing.Point(301, 62)
        Me.key5.Name = "key5"
        Me.key5.Size = New System.Drawing.Size(52, 28)
        Me.key5.TabIndex = 43
        Me.key5.Text = "t"
        Me.key5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key6
        '
        Me.key6.BackColor = System.Drawing.SystemColors.Control
        Me.key6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key6.Location = New System.Drawing.Point(355, 62)
        Me.key6.Name = "key6"
        Me.key6.Size = New System.Drawing.Size(52, 28)
        Me.key6.TabIndex = 44
        Me.key6.Text = "y"
        Me.key6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key7
        '
        Me.key7.BackColor = System.Drawing.SystemColors.Control
        Me.key7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key7.Location = New System.Drawing.Point(409, 62)
        Me.key7.Name = "key7"
        Me.key7.Size = New System.Drawing.Size(52, 28)
        Me.key7.TabIndex = 45
        Me.key7.Text = "u"
        Me.key7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key8
        '
        Me.key8.BackColor = System.Drawing.SystemColors.Control
        Me.key8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key8.Location = New System.Drawing.Point(463, 62)
        Me.key8.Name = "key8"
        Me.key8.Size = New System.Drawing.Size(52, 28)
        Me.key8.TabIndex = 46
        Me.key8.Text = "i"
        Me.key8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key9
        '
        Me.key9.BackColor = System.Drawing.SystemColors.Control
        Me.key9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key9.Location = New System.Drawing.Point(517, 62)
        Me.key9.Name = "key9"
        Me.key9.Size = New System.Drawing.Size(52, 28)
        Me.key9.TabIndex = 47
        Me.key9.Text = "o"
        Me.key9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key10
        '
        Me.key10.BackColor = System.Drawing.SystemColors.Control
        Me.key10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key10.Location = New System.Drawing.Point(571, 62)
        Me.key10.Name = "key10"
        Me.key10.Size = New System.Drawing.Size(52, 28)
        Me.key10.TabIndex = 48
        Me.key10.Text = "p"
        Me.key10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(625, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 28)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "["
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(679, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 28)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "]"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(733, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 28)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "\"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'capskey
        '
        Me.capskey.BackColor = System.Drawing.Color.Gainsboro
        Me.capskey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.capskey.Location = New System.Drawing.Point(2, 92)
        Me.capskey.Name = "capskey"
        Me.capskey.Size = New System.Drawing.Size(93, 28)
        Me.capskey.TabIndex = 52
        Me.capskey.Text = "Caps"
        Me.capskey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key11
        '
        Me.key11.BackColor = System.Drawing.SystemColors.Control
        Me.key11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key11.Location = New System.Drawing.Point(97, 92)
        Me.key11.Name = "key11"
        Me.key11.Size = New System.Drawing.Size(52, 28)
        Me.key11.TabIndex = 53
        Me.key11.Text = "a"
        Me.key11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key12
        '
        Me.key12.BackColor = System.Drawing.SystemColors.Control
        Me.key12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key12.Location = New System.Drawing.Point(151, 92)
        Me.key12.Name = "key12"
        Me.key12.Size = New System.Drawing.Size(52, 28)
        Me.key12.TabIndex = 54
        Me.key12.Text = "s"
        Me.key12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key13
        '
        Me.key13.BackColor = System.Drawing.SystemColors.Control
        Me.key13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key13.Location = New System.Drawing.Point(205, 92)
        Me.key13.Name = "key13"
        Me.key13.Size = New System.Drawing.Size(52, 28)
        Me.key13.TabIndex = 55
        Me.key13.Text = "d"
        Me.key13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key14
        '
        Me.key14.BackColor = System.Drawing.SystemColors.Control
        Me.key14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key14.Location = New System.Drawing.Point(259, 92)
        Me.key14.Name = "key14"
        Me.key14.Size = New System.Drawing.Size(52, 28)
        Me.key14.TabIndex = 56
        Me.key14.Text = "f"
        Me.key14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key15
        '
        Me.key15.BackColor = System.Drawing.SystemColors.Control
        Me.key15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key15.Location = New System.Drawing.Point(313, 92)
        Me.key15.Name = "key15"
        Me.key15.Size = New System.Drawing.Size(52, 28)
        Me.key15.TabIndex = 57
        Me.key15.Text = "g"
        Me.key15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key16
        '
        Me.key16.BackColor = System.Drawing.SystemColors.Control
        Me.key16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key16.Location = New System.Drawing.Point(367, 92)
        Me.key16.Name = "key16"
        Me.key16.Size = New System.Drawing.Size(52, 28)
        Me.key16.TabIndex = 58
        Me.key16.Text = "h"
        Me.key16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key17
        '
        Me.key17.BackColor = System.Drawing.SystemColors.Control
        Me.key17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key17.Location = New System.Drawing.Point(421, 92)
        Me.key17.Name = "key17"
        Me.key17.Size = New System.Drawing.Size(52, 28)
        Me.key17.TabIndex = 59
        Me.key17.Text = "j"
        Me.key17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key18
        '
        Me.key18.BackColor = System.Drawing.SystemColors.Control
        Me.key18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key18.Location = New System.Drawing.Point(475, 92)
        Me.key18.Name = "key18"
        Me.key18.Size = New System.Drawing.Size(52, 28)
        Me.key18.TabIndex = 60
        Me.key18.Text = "k"
        Me.key18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key19
        '
        Me.key19.BackColor = System.Drawing.SystemColors.Control
        Me.key19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key19.Location = New System.Drawing.Point(529, 92)
        Me.key19.Name = "key19"
        Me.key19.Size = New System.Drawing.Size(52, 28)
        Me.key19.TabIndex = 61
        Me.key19.Text = "l"
        Me.key19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(583, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 28)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = ";"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(637, 92)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(52, 28)
        Me.Label62.TabIndex = 63
        Me.Label62.Text = "'"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'enterKey
        '
        Me.enterKey.BackColor = System.Drawing.Color.Gainsboro
        Me.enterKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.enterKey.Location = New System.Drawing.Point(691, 92)
        Me.enterKey.Name = "enterKey"
        Me.enterKey.Size = New System.Drawing.Size(119, 28)
        Me.enterKey.TabIndex = 64
        Me.enterKey.Text = "Enter"
        Me.enterKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCtrl
        '
        Me.LabelCtrl.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCtrl.Location = New System.Drawing.Point(2, 122)
        Me.LabelCtrl.Name = "LabelCtrl"
        Me.LabelCtrl.Size = New System.Drawing.Size(52, 28)
        Me.LabelCtrl.TabIndex = 65
        Me.LabelCtrl.Text = "Ctrl"
        Me.LabelCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAlt
        '
        Me.LabelAlt.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelAlt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelAlt.Location = New System.Drawing.Point(56, 122)
        Me.LabelAlt.Name = "LabelAlt"
        Me.LabelAlt.Size = New System.Drawing.Size(52, 28)
        Me.LabelAlt.TabIndex = 66
        Me.LabelAlt.Text = "Alt"
        Me.LabelAlt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shiftKey
        '
        Me.shiftKey.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.shiftKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.shiftKey.Location = New System.Drawing.Point(110, 122)
        Me.shiftKey.Name = "shiftKey"
        Me.shiftKey.Size = New System.Drawing.Size(52, 28)
        Me.shiftKey.TabIndex = 67
        Me.shiftKey.Text = "Shift"
        Me.shiftKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key20
        '
        Me.key20.BackColor = System.Drawing.SystemColors.Control
        Me.key20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key20.Location = New System.Drawing.Point(164, 122)
        Me.key20.Name = "key20"
        Me.key20.Size = New System.Drawing.Size(52, 28)
        Me.key20.TabIndex = 68
        Me.key20.Text = "z"
        Me.key20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key21
        '
        Me.key21.BackColor = System.Drawing.SystemColors.Control
        Me.key21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key21.Location = New System.Drawing.Point(218, 122)
        Me.key21.Name = "key21"
        Me.key21.Size = New System.Drawing.Size(52, 28)
        Me.key21.TabIndex = 69
        Me.key21.Text = "x"
        Me.key21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key22
        '
        Me.key22.BackColor = System.Drawing.SystemColors.Control
        Me.key22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key22.Location = New System.Drawing.Point(272, 122)
        Me.key22.Name = "key22"
        Me.key22.Size = New System.Drawing.Size(52, 28)
        Me.key22.TabIndex = 70
        Me.key22.Text = "c"
        Me.key22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key23
        '
        Me.key23.BackColor = System.Drawing.SystemColors.Control
        Me.key23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key23.Location = New System.Drawing.Point(326, 122)
        Me.key23.Name = "key23"
        Me.key23.Size = New System.Drawing.Size(52, 28)
        Me.key23.TabIndex = 71
        Me.key23.Text = "v"
        Me.key23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key24
        '
        Me.key24.BackColor = System.Drawing.SystemColors.Control
        Me.key24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key24.Location = New System.Drawing.Point(380, 122)
        Me.key24.Name = "key24"
        Me.key24.Size = New System.Drawing.Size(52, 28)
        Me.key24.TabIndex = 72
        Me.key24.Text = "b"
        Me.key24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key25
        '
        Me.key25.BackColor = System.Drawing.SystemColors.Control
        Me.key25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key25.Location = New System.Drawing.Point(434, 122)
        Me.key25.Name = "key25"
        Me.key25.Size = New System.Drawing.Size(52, 28)
        Me.key25.TabIndex = 73
        Me.key25.Text = "n"
        Me.key25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key26
        '
        Me.key26.BackColor = System.Drawing.SystemColors.Control
        Me.key26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.key26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key26.Location = New System.Drawing.Point(488, 122)
        Me.key26.Name = "key26"
        Me.key26.Size = New System.Drawing.Size(52, 28)
        Me.key26.TabIndex = 74
        Me.key26.Text = "m"
        Me.key26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(542, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 28)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = ","
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(596, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 28)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(650, 122)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(52, 28)
        Me.Label57.TabIndex = 77
        Me.Label57.Text = "/"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(704, 122)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(52, 28)
        Me.Label56.TabIndex = 78
        Me.Label56.Text = "£"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(758, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 28)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "*"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'updnscrbut
        '
        Me.updnscrbut.Location = New System.Drawing.Point(818, 2)
        Me.updnscrbut.Name = "updnscrbut"
        Me.updnscrbut.Size = New System.Drawing.Size(100, 28)
        Me.updnscrbut.TabIndex = 80
        Me.updnscrbut.TabStop = False
        Me.updnscrbut.Text = "Up / Down"
        Me.updnscrbut.UseVisualStyleBackColor = True
        '
        'ExitBut
        '
        Me.ExitBut.Location = New System.Drawing.Point(920, 2)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(100, 28)
        Me.ExitBut.TabIndex = 81
        Me.ExitBut.TabStop = False
        Me.ExitBut.Text = "Hide"
        Me.ExitBut.UseVisualStyleBackColor = True
        '
        'homeKey
        '
        Me.homeKey.BackColor = System.Drawing.Color.Gainsboro
        Me.homeKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.homeKey.Location = New System.Drawing.Point(818, 32)
        Me.homeKey.Name = "homeKey"
        Me.homeKey.Size = New System.Drawing.Size(50, 28)
        Me.homeKey.TabIndex = 82
        Me.homeKey.Text = "Home"
        Me.homeKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EndKey
        '
        Me.EndKey.BackColor = System.Drawing.Color.Gainsboro
        Me.EndKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EndKey.Location = New System.Drawing.Point(869, 32)
        Me.EndKey.Name = "EndKey"
        Me.EndKey.Size = New System.Drawing.Size(50, 28)
        Me.EndKey.TabIndex = 83
        Me.EndKey.Text = "End"
        Me.EndKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUp
        '
        Me.LabelUp.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUp.Location = New System.Drawing.Point(920, 32)
        Me.LabelUp.Name = "LabelUp"
        Me.LabelUp.Size = New System.Drawing.Size(50, 28)
        Me.LabelUp.TabIndex = 84
        Me.LabelUp.Text = "PgUp"
        Me.LabelUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDown
        '
        Me.LabelDown.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDown.Location = New System.Drawing.Point(971, 32)
        Me.LabelDown.Name = "LabelDown"
        Me.LabelDown.Size = New System.Drawing.Size(50, 28)
        Me.LabelDown.TabIndex = 85
        Me.LabelDown.Text = "PgDn"
        Me.LabelDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DelKey
        '
        Me.DelKey.BackColor = System.Drawing.Color.Gainsboro
        Me.DelKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DelKey.Location = New System.Drawing.Point(818, 62)
        Me.DelKey.Name = "DelKey"
        Me.DelKey.Size = New System.Drawing.Size(50, 28)
        Me.DelKey.TabIndex = 86
        Me.DelKey.Text = "Del"
        Me.DelKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClearKey
        '
        Me.ClearKey.BackColor = System.Drawing.Color.Gainsboro
        Me.ClearKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearKey.Location = New System.Drawing.Point(869, 62)
        Me.ClearKey.Name = "ClearKey"
        Me.ClearKey.Size = New System.Drawing.Size(50, 28)
        Me.ClearKey.TabIndex = 87
        Me.ClearKey.Text = "Clear"
        Me.ClearKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'upsidekey
        '
        Me.upsidekey.BackColor = System.Drawing.Color.Gainsboro
        Me.upsidekey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.upsidekey.Location = New System.Drawing.Point(920, 62)
        Me.upsidekey.Name = "upsidekey"
        Me.upsidekey.Size = New System.Drawing.Size(50, 28)
        Me.upsidekey.TabIndex = 88
        Me.upsidekey.Text = "Up"
        Me.upsidekey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabSideKey
        '
        Me.TabSideKey.BackColor = System.Drawing.Color.Gainsboro
        Me.TabSideKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabSideKey.Location = New System.Drawing.Point(971, 62)
        Me.TabSideKey.Name = "TabSideKey"
        Me.TabSideKey.Size = New System.Drawing.Size(50, 28)
        Me.TabSideKey.TabIndex = 89
        Me.TabSideKey.Text = "Tab"
        Me.TabSideKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LeftKey
        '
        Me.LeftKey.BackColor = System.Drawing.Color.Gainsboro
        Me.LeftKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LeftKey.Location = New System.Drawing.Point(818, 92)
        Me.LeftKey.Name = "LeftKey"
        Me.LeftKey.Size = New System.Drawing.Size(50, 28)
        Me.LeftKey.TabIndex = 90
        Me.LeftKey.Text = "Left"
        Me.LeftKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RightKey
        '
        Me.RightKey.BackColor = System.Drawing.Color.Gainsboro
        Me.RightKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RightKey.Location = New System.Drawing.Point(869, 92)
        Me.RightKey.Name = "RightKey"
        Me.RightKey.Size = New System.Drawing.Size(50, 28)
        Me.RightKey.TabIndex = 91
        Me.RightKey.Text = "Right"
        Me.RightKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'downSideKey
        '
        Me.downSideKey.BackColor = System.Drawing.Color.Gainsboro
        Me.downSideKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.downSideKey.Location = New System.Drawing.Point(920, 92)
        Me.downSideKey.Name = "downSideKey"
        Me.downSideKey.Size = New System.Drawing.Size(50, 28)
        Me.downSideKey.TabIndex = 92
        Me.downSideKey.Text = "Down"
        Me.downSideKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'entSideKey
        '
        Me.entSideKey.BackColor = System.Drawing.Color.Gainsboro
        Me.entSideKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.entSideKey.Location = New System.Drawing.Point(971, 92)
        Me.entSideKey.Name = "entSideKey"
        Me.entSideKey.Size = New System.Drawing.Size(50, 28)
        Me.entSideKey.TabIndex = 93
        Me.entSideKey.Text = "Enter"
        Me.entSideKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Spacekey
        '
        Me.Spacekey.BackColor = System.Drawing.Color.White
        Me.Spacekey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Spacekey.Location = New System.Drawing.Point(818, 122)
        Me.Spacekey.Name = "Spacekey"
        Me.Spacekey.Size = New System.Drawing.Size(203, 28)
        Me.Spacekey.TabIndex = 94
        Me.Spacekey.Text = "Space"
        Me.Spacekey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'keypad
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1024, 152)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Controls.Add(Me.editPanel)
        Me.Controls.Add(Me.LabelEsc)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.editkey)
        Me.Controls.Add(Me.funkey)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Nkey1)
        Me.Controls.Add(Me.Nkey2)
        Me.Controls.Add(Me.Nkey3)
        Me.Controls.Add(Me.Nkey4)
        Me.Controls.Add(Me.Nkey5)
        Me.Controls.Add(Me.Nkey6)
        Me.Controls.Add(Me.Nkey7)
        Me.Controls.Add(Me.Nkey8)
        Me.Controls.Add(Me.Nkey9)
        Me.Controls.Add(Me.Nkey0)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.backkey)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.key1)
        Me.Controls.Add(Me.key2)
        Me.Controls.Add(Me.key3)
        Me.Controls.Add(Me.key4)
        Me.Controls.Add(Me.key5)
        Me.Controls.Add(Me.key6)
        Me.Controls.Add(Me.key7)
        Me.Controls.Add(Me.key8)
        Me.Controls.Add(Me.key9)
        Me.Controls.Add(Me.key10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.capskey)
        Me.Controls.Add(Me.key11)
        Me.Controls.Add(Me.key12)
        Me.Controls.Add(Me.key13)
        Me.Controls.Add(Me.key14)
        Me.Controls.Add(Me.key15)
        Me.Controls.Add(Me.key16)
        Me.Controls.Add(Me.key17)
        Me.Controls.Add(Me.key18)
        Me.Controls.Add(Me.key19)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.enterKey)
        Me.Controls.Add(Me.LabelCtrl)
        Me.Controls.Add(Me.LabelAlt)
        Me.Controls.Add(Me.shiftKey)
        Me.Controls.Add(Me.key20)
        Me.Controls.Add(Me.key21)
        Me.Controls.Add(Me.key22)
        Me.Controls.Add(Me.key23)
        Me.Controls.Add(Me.key24)
        Me.Controls.Add(Me.key25)
        Me.Controls.Add(Me.key26)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.updnscrbut)
        Me.Controls.Add(Me.ExitBut)
        Me.Controls.Add(Me.homeKey)
        Me.Controls.Add(Me.EndKey)
        Me.Controls.Add(Me.LabelUp)
        Me.Controls.Add(Me.LabelDown)
        Me.Controls.Add(Me.DelKey)
        Me.Controls.Add(Me.ClearKey)
        Me.Controls.Add(Me.upsidekey)
        Me.Controls.Add(Me.TabSideKey)
        Me.Controls.Add(Me.LeftKey)
        Me.Controls.Add(Me.RightKey)
        Me.Controls.Add(Me.downSideKey)
        Me.Controls.Add(Me.entSideKey)
        Me.Controls.Add(Me.Spacekey)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "keypad"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "keypad"
        Me.TopMost = True
        Me.editPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ClearKey As System.Windows.Forms.Label
    Friend WithEvents RightKey As System.Windows.Forms.Label
    Friend WithEvents LeftKey As System.Windows.Forms.Label
    Friend WithEvents DelKey As System.Windows.Forms.Label
    Friend WithEvents enterKey As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Spacekey As System.Windows.Forms.Label
    Friend WithEvents backkey As System.Windows.Forms.Label
    Friend WithEvents key11 As System.Windows.Forms.Label
    Friend WithEvents key12 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents key13 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents key16 As System.Windows.Forms.Label
    Friend WithEvents key15 As System.Windows.Forms.Label
    Friend WithEvents key14 As System.Windows.Forms.Label
    Friend WithEvents key10 As System.Windows.Forms.Label
    Friend WithEvents key9 As System.Windows.Forms.Label
    Friend WithEvents key2 As System.Windows.Forms.Label
    Friend WithEvents key22 As System.Windows.Forms.Label
    Friend WithEvents key3 As System.Windows.Forms.Label
    Friend WithEvents key24 As System.Windows.Forms.Label
    Friend WithEvents key26 As System.Windows.Forms.Label
    Friend WithEvents Nkey0 As System.Windows.Forms.Label
    Friend WithEvents Nkey9 As System.Windows.Forms.Label
    Friend WithEvents Nkey8 As System.Windows.Forms.Label
    Friend WithEvents Nkey7 As System.Windows.Forms.Label
    Friend WithEvents key21 As System.Windows.Forms.Label
    Friend WithEvents key8 As System.Windows.Forms.Label
    Friend WithEvents Nkey6 As System.Windows.Forms.Label
    Friend WithEvents key25 As System.Windows.Forms.Label
    Friend WithEvents Nkey5 As System.Windows.Forms.Label
    Friend WithEvents key7 As System.Windows.Forms.Label
End Class
