<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BwSetupForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BwSetupForm))
        Me.FileList = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.installBut = New System.Windows.Forms.Button()
        Me.xpCk = New System.Windows.Forms.CheckBox()
        Me.SNBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.VistaCk = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CompanyNoBox = New System.Windows.Forms.ComboBox()
        Me.companyNameBox = New System.Windows.Forms.TextBox()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BrowseBut = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.okBut = New System.Windows.Forms.Button()
        Me.emgBut = New System.Windows.Forms.Button()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.loadoldCk = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.keybut = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileList
        '
        Me.FileList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileList.FormattingEnabled = True
        Me.FileList.Location = New System.Drawing.Point(883, 94)
        Me.FileList.Name = "FileList"
        Me.FileList.Pattern = "*.*"
        Me.FileList.Size = New System.Drawing.Size(171, 214)
        Me.FileList.TabIndex = 0
        Me.FileList.TabStop = False
        '
        'installBut
        '
        Me.installBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.installBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.installBut.Location = New System.Drawing.Point(629, 358)
        Me.installBut.Name = "installBut"
        Me.installBut.Size = New System.Drawing.Size(90, 38)
        Me.installBut.TabIndex = 7
        Me.installBut.Tag = "Click here Only when all companies have been setup."
        Me.installBut.Text = "Ok  Done"
        Me.installBut.UseVisualStyleBackColor = True
        '
        'xpCk
        '
        Me.xpCk.AutoSize = True
        Me.xpCk.BackColor = System.Drawing.Color.Transparent
        Me.xpCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xpCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.xpCk.Location = New System.Drawing.Point(247, 173)
        Me.xpCk.Name = "xpCk"
        Me.xpCk.Size = New System.Drawing.Size(112, 20)
        Me.xpCk.TabIndex = 2
        Me.xpCk.Tag = "Tick if using windows XP or less"
        Me.xpCk.Text = "Windows XP"
        Me.xpCk.UseVisualStyleBackColor = False
        '
        'SNBox
        '
        Me.SNBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SNBox.Location = New System.Drawing.Point(359, 107)
        Me.SNBox.Name = "SNBox"
        Me.SNBox.Size = New System.Drawing.Size(162, 22)
        Me.SNBox.TabIndex = 0
        Me.SNBox.Tag = "Enter Your Serial Number on your CD or Ring for number."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(37, 114)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(155, 135)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'VistaCk
        '
        Me.VistaCk.AutoSize = True
        Me.VistaCk.BackColor = System.Drawing.Color.Transparent
        Me.VistaCk.Checked = True
        Me.VistaCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VistaCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VistaCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.VistaCk.Location = New System.Drawing.Point(364, 173)
        Me.VistaCk.Name = "VistaCk"
        Me.VistaCk.Size = New System.Drawing.Size(182, 20)
        Me.VistaCk.TabIndex = 3
        Me.VistaCk.Tag = "Tick if using Vista or Windows 7"
        Me.VistaCk.Text = " Vista , Windows 7 && 8 "
        Me.VistaCk.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label3.Location = New System.Drawing.Point(244, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Serial Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(216, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 26)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "3:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(216, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 26)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "1:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(216, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 26)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "5:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(596, 364)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 26)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "8:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(372, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Leave Blank for Trial Copy"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 419)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(753, 19)
        Me.ProgressBar1.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label11.Location = New System.Drawing.Point(243, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(162, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Edit Company Number"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(216, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 26)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "4:"
        '
        'CompanyNoBox
        '
        Me.CompanyNoBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CompanyNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyNoBox.FormattingEnabled = True
        Me.CompanyNoBox.Items.AddRange(New Object() {" 1", " 2", " 3", " 4", " 5"})
        Me.CompanyNoBox.Location = New System.Drawing.Point(406, 205)
        Me.CompanyNoBox.Name = "CompanyNoBox"
        Me.CompanyNoBox.Size = New System.Drawing.Size(45, 24)
        Me.CompanyNoBox.TabIndex = 4
        Me.CompanyNoBox.Tag = "Select a Number 1 to 5 to setup or change details. "
        '
        'companyNameBox
        '
        Me.companyNameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.companyNameBox.Location = New System.Drawing.Point(405, 239)
        Me.companyNameBox.MaxLength = 25
        Me.companyNameBox.Name = "companyNameBox"
        Me.companyNameBox.Size = New System.Drawing.Size(313, 22)
        Me.companyNameBox.TabIndex = 5
        Me.companyNameBox.Tag = "Enter a short name for the company OR just the Initials."
        '
        'PathLabel
        '
        Me.PathLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PathLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PathLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.Location = New System.Drawing.Point(288, 279)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.PathLabel.Size = New System.Drawing.Size(361, 36)
        Me.PathLabel.TabIndex = 28
        Me.PathLabel.Tag = "The Path to the Data Files can only be changed with network License. "
        Me.PathLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label2.Location = New System.Drawing.Point(242, 242)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Enter Company Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(453, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(270, 30)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Note: Repeat steps 4. 5 and 6 for all Companies " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Also sets " & _
            "the Company to be used."
        '
        'BrowseBut
        '
        Me.BrowseBut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseBut.Location = New System.Drawing.Point(650, 278)
        Me.BrowseBut.Name = "BrowseBut"
        Me.BrowseBut.Size = New System.Drawing.Size(69, 38)
        Me.BrowseBut.TabIndex = 6
        Me.BrowseBut.Tag = "Click to fine a network Data path if networking computers."
        Me.BrowseBut.Text = "Browse"
        Me.BrowseBut.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label8.Location = New System.Drawing.Point(244, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(301, 16)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Set Computer User Number for mobile unit."
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.SaddleBrown
        Me.helpbox.Location = New System.Drawing.Point(37, 359)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.helpbox.Size = New System.Drawing.Size(507, 35)
        Me.helpbox.TabIndex = 35
        Me.helpbox.Tag = "Help Box show help on objects the mouse is moved over."
        Me.helpbox.Text = "Help box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label14.Location = New System.Drawing.Point(37, 344)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Help Box"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(215, 134)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 26)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "2:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(69, 270)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(213, 16)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Network license is required to"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label18.Location = New System.Drawing.Point(67, 286)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(214, 16)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Change Company Folder Path"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label13.Location = New System.Drawing.Point(19, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(680, 24)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = " VELRAVAN CYNEFEN Mobile 19 -  Company Setup  and  Networking Data Path Setup"
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(695, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 43
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(35, 282)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 26)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "6:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(68, 302)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(218, 16)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "Note Non-Network are pre-set."
        '
        'okBut
        '
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okBut.Location = New System.Drawing.Point(629, 100)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(90, 32)
        Me.okBut.TabIndex = 46
        Me.okBut.Tag = "Click here Unlock Mobile Invoicing."
        Me.okBut.Text = "Unlock Now"
        Me.okBut.UseVisualStyleBackColor = True
        '
        'emgBut
        '
        Me.emgBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emgBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emgBut.Location = New System.Drawing.Point(533, 100)
        Me.emgBut.Name = "emgBut"
        Me.emgBut.Size = New System.Drawing.Size(90, 32)
        Me.emgBut.TabIndex = 47
        Me.emgBut.Tag = "Click here Unlock Mobile Invoicing for 7 days."
        Me.emgBut.Text = "Emergency"
        Me.emgBut.UseVisualStyleBackColor = True
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 150
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(552, 140)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(165, 24)
        Me.salesCombo.TabIndex = 48
        '
        'loadoldCk
        '
        Me.loadoldCk.AutoSize = True
        Me.loadoldCk.BackColor = System.Drawing.Color.Transparent
        Me.loadoldCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadoldCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.loadoldCk.Location = New System.Drawing.Point(491, 327)
        Me.loadoldCk.Name = "loadoldCk"
        Me.loadoldCk.Size = New System.Drawing.Size(216, 20)
        Me.loadoldCk.TabIndex = 49
        Me.loadoldCk.Tag = "Tick if you have bring data up from an old version "
        Me.loadoldCk.Text = "Load data from old version."
        Me.loadoldCk.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(451, 323)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 26)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "7:"
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = CType(resources.GetObject("texitbut.BackgroundImage"), System.Drawing.Image)
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(724, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 51
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit Invoicing"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'keybut
        '
        Me.keybut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.keybut.BackColor = System.Drawing.Color.MediumOrchid
        Me.keybut.BackgroundImage = CType(resources.GetObject("keybut.BackgroundImage"), System.Drawing.Image)
        Me.keybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.keybut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.keybut.FlatAppearance.BorderSize = 0
        Me.keybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.keybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.keybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.keybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keybut.ForeColor = System.Drawing.Color.White
        Me.keybut.Location = New System.Drawing.Point(666, 0)
        Me.keybut.Margin = New System.Windows.Forms.Padding(0)
        Me.keybut.Name = "keybut"
        Me.keybut.Size = New System.Drawing.Size(28, 28)
        Me.keybut.TabIndex = 52
        Me.keybut.TabStop = False
        Me.keybut.Tag = "Click to view touch screen keyboard."
        Me.keybut.UseVisualStyleBackColor = False
        '
        'BwSetupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(753, 438)
        Me.ControlBox = False
        Me.Controls.Add(Me.keybut)
        Me.Controls.Add(Me.texitbut)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.loadoldCk)
        Me.Controls.Add(Me.salesCombo)
        Me.Controls.Add(Me.emgBut)
        Me.Controls.Add(Me.okBut)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.helpBut)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.BrowseBut)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PathLabel)
        Me.Controls.Add(Me.companyNameBox)
        Me.Controls.Add(Me.CompanyNoBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.VistaCk)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SNBox)
        Me.Controls.Add(Me.xpCk)
        Me.Controls.Add(Me.installBut)
        Me.Controls.Add(Me.FileList)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label20)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(734, 395)
        Me.Name = "BwSetupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "741, 395"
        Me.Text = "Velravan Cynefen 19"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileList As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents installBut As System.Windows.Forms.Button
    Friend WithEvents xpCk As System.Windows.Forms.CheckBox
    Friend WithEvents SNBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents VistaCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CompanyNoBox As System.Windows.Forms.ComboBox
    Friend WithEvents companyNameBox As System.Windows.Forms.TextBox
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BrowseBut As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents emgBut As System.Windows.Forms.Button
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents loadoldCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents keybut As System.Windows.Forms.Button
End Class
