<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Color1Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NormalText = New System.Windows.Forms.RichTextBox()
        Me.Color1Dialog = New System.Windows.Forms.ColorDialog()
        Me.HexColor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.WCHexColor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HexColorSmall = New System.Windows.Forms.TextBox()
        Me.WCComboColors = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.HexToColor = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ClearTxt1 = New System.Windows.Forms.Button()
        Me.ClearTxt2 = New System.Windows.Forms.Button()
        Me.Hextext = New System.Windows.Forms.RichTextBox()
        Me.HelpText = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HelpButton1 = New System.Windows.Forms.Button()
        Me.CopyHex = New System.Windows.Forms.Button()
        Me.CopyText = New System.Windows.Forms.Button()
        Me.CreditButton = New System.Windows.Forms.Button()
        Me.PickColor = New System.Windows.Forms.Button()
        Me.VersionButton = New System.Windows.Forms.Button()
        Me.Redtxt = New System.Windows.Forms.TextBox()
        Me.Bluetxt = New System.Windows.Forms.TextBox()
        Me.Greentxt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ColorPickTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MouseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Colorize = New System.Windows.Forms.Button()
        Me.ColorBox = New System.Windows.Forms.PictureBox()
        Me.VERLOC = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FOLDERLOC = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DPS = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.COOLDOWNX = New System.Windows.Forms.NumericUpDown()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DAMAGE = New System.Windows.Forms.TextBox()
        Me.NUMBEROFDICE = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SIDESPERDICE = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BASEDAMAGE = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CALCTIMER = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ColorBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.COOLDOWNX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMBEROFDICE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SIDESPERDICE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BASEDAMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Color1Button
        '
        Me.Color1Button.Location = New System.Drawing.Point(6, 6)
        Me.Color1Button.Name = "Color1Button"
        Me.Color1Button.Size = New System.Drawing.Size(93, 23)
        Me.Color1Button.TabIndex = 1
        Me.Color1Button.Text = "Color"
        Me.Color1Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Your Text"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(225, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Hex Code for Warcraft"
        '
        'NormalText
        '
        Me.NormalText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NormalText.Location = New System.Drawing.Point(6, 214)
        Me.NormalText.Name = "NormalText"
        Me.NormalText.Size = New System.Drawing.Size(216, 130)
        Me.NormalText.TabIndex = 8
        Me.NormalText.Text = ""
        '
        'Color1Dialog
        '
        Me.Color1Dialog.FullOpen = True
        '
        'HexColor
        '
        Me.HexColor.Location = New System.Drawing.Point(9, 31)
        Me.HexColor.Name = "HexColor"
        Me.HexColor.ReadOnly = True
        Me.HexColor.Size = New System.Drawing.Size(121, 20)
        Me.HexColor.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Hex Color"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Hex Color (No FF)"
        '
        'WCHexColor
        '
        Me.WCHexColor.Location = New System.Drawing.Point(9, 110)
        Me.WCHexColor.Name = "WCHexColor"
        Me.WCHexColor.ReadOnly = True
        Me.WCHexColor.Size = New System.Drawing.Size(121, 20)
        Me.WCHexColor.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Warcraft Hex Code"
        '
        'HexColorSmall
        '
        Me.HexColorSmall.Location = New System.Drawing.Point(9, 70)
        Me.HexColorSmall.Name = "HexColorSmall"
        Me.HexColorSmall.ReadOnly = True
        Me.HexColorSmall.Size = New System.Drawing.Size(121, 20)
        Me.HexColorSmall.TabIndex = 16
        '
        'WCComboColors
        '
        Me.WCComboColors.FormattingEnabled = True
        Me.WCComboColors.Location = New System.Drawing.Point(6, 116)
        Me.WCComboColors.Name = "WCComboColors"
        Me.WCComboColors.Size = New System.Drawing.Size(121, 21)
        Me.WCComboColors.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Hex to Color"
        '
        'HexToColor
        '
        Me.HexToColor.AllowDrop = True
        Me.HexToColor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HexToColor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HexToColor.Location = New System.Drawing.Point(6, 77)
        Me.HexToColor.MaxLength = 6
        Me.HexToColor.Name = "HexToColor"
        Me.HexToColor.Size = New System.Drawing.Size(121, 20)
        Me.HexToColor.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Warcraft Colors"
        '
        'ClearTxt1
        '
        Me.ClearTxt1.Location = New System.Drawing.Point(6, 350)
        Me.ClearTxt1.Name = "ClearTxt1"
        Me.ClearTxt1.Size = New System.Drawing.Size(75, 23)
        Me.ClearTxt1.TabIndex = 9
        Me.ClearTxt1.Text = "Clear"
        Me.ClearTxt1.UseVisualStyleBackColor = True
        '
        'ClearTxt2
        '
        Me.ClearTxt2.Location = New System.Drawing.Point(228, 350)
        Me.ClearTxt2.Name = "ClearTxt2"
        Me.ClearTxt2.Size = New System.Drawing.Size(75, 23)
        Me.ClearTxt2.TabIndex = 12
        Me.ClearTxt2.Text = "Clear"
        Me.ClearTxt2.UseVisualStyleBackColor = True
        '
        'Hextext
        '
        Me.Hextext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hextext.Location = New System.Drawing.Point(228, 214)
        Me.Hextext.Name = "Hextext"
        Me.Hextext.Size = New System.Drawing.Size(216, 130)
        Me.Hextext.TabIndex = 11
        Me.Hextext.Text = ""
        '
        'HelpText
        '
        Me.HelpText.Location = New System.Drawing.Point(453, 22)
        Me.HelpText.Name = "HelpText"
        Me.HelpText.Size = New System.Drawing.Size(274, 325)
        Me.HelpText.TabIndex = 50
        Me.HelpText.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(450, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Help"
        '
        'HelpButton1
        '
        Me.HelpButton1.Location = New System.Drawing.Point(376, 172)
        Me.HelpButton1.Name = "HelpButton1"
        Me.HelpButton1.Size = New System.Drawing.Size(68, 23)
        Me.HelpButton1.TabIndex = 14
        Me.HelpButton1.Text = "Help"
        Me.HelpButton1.UseVisualStyleBackColor = True
        '
        'CopyHex
        '
        Me.CopyHex.Location = New System.Drawing.Point(369, 350)
        Me.CopyHex.Name = "CopyHex"
        Me.CopyHex.Size = New System.Drawing.Size(75, 23)
        Me.CopyHex.TabIndex = 13
        Me.CopyHex.Text = "Copy"
        Me.CopyHex.UseVisualStyleBackColor = True
        '
        'CopyText
        '
        Me.CopyText.Location = New System.Drawing.Point(147, 350)
        Me.CopyText.Name = "CopyText"
        Me.CopyText.Size = New System.Drawing.Size(75, 23)
        Me.CopyText.TabIndex = 10
        Me.CopyText.Text = "Copy"
        Me.CopyText.UseVisualStyleBackColor = True
        '
        'CreditButton
        '
        Me.CreditButton.Location = New System.Drawing.Point(453, 350)
        Me.CreditButton.Name = "CreditButton"
        Me.CreditButton.Size = New System.Drawing.Size(87, 23)
        Me.CreditButton.TabIndex = 51
        Me.CreditButton.Text = "Credit"
        Me.CreditButton.UseVisualStyleBackColor = True
        '
        'PickColor
        '
        Me.PickColor.Location = New System.Drawing.Point(6, 35)
        Me.PickColor.Name = "PickColor"
        Me.PickColor.Size = New System.Drawing.Size(93, 23)
        Me.PickColor.TabIndex = 2
        Me.PickColor.Text = "Pick Color"
        Me.PickColor.UseVisualStyleBackColor = True
        '
        'VersionButton
        '
        Me.VersionButton.Location = New System.Drawing.Point(640, 350)
        Me.VersionButton.Name = "VersionButton"
        Me.VersionButton.Size = New System.Drawing.Size(87, 23)
        Me.VersionButton.TabIndex = 52
        Me.VersionButton.Text = "Version"
        Me.VersionButton.UseVisualStyleBackColor = True
        '
        'Redtxt
        '
        Me.Redtxt.Location = New System.Drawing.Point(193, 31)
        Me.Redtxt.Name = "Redtxt"
        Me.Redtxt.ReadOnly = True
        Me.Redtxt.Size = New System.Drawing.Size(41, 20)
        Me.Redtxt.TabIndex = 18
        Me.Redtxt.Text = "0"
        Me.Redtxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Bluetxt
        '
        Me.Bluetxt.Location = New System.Drawing.Point(193, 114)
        Me.Bluetxt.Name = "Bluetxt"
        Me.Bluetxt.ReadOnly = True
        Me.Bluetxt.Size = New System.Drawing.Size(41, 20)
        Me.Bluetxt.TabIndex = 20
        Me.Bluetxt.Text = "0"
        Me.Bluetxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Greentxt
        '
        Me.Greentxt.Location = New System.Drawing.Point(193, 70)
        Me.Greentxt.Name = "Greentxt"
        Me.Greentxt.ReadOnly = True
        Me.Greentxt.Size = New System.Drawing.Size(41, 20)
        Me.Greentxt.TabIndex = 19
        Me.Greentxt.Text = "0"
        Me.Greentxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(190, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Red"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(190, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Blue"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(190, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Green"
        '
        'MouseTimer
        '
        Me.MouseTimer.Enabled = True
        Me.MouseTimer.Interval = 1
        '
        'Colorize
        '
        Me.Colorize.Location = New System.Drawing.Point(6, 172)
        Me.Colorize.Name = "Colorize"
        Me.Colorize.Size = New System.Drawing.Size(121, 23)
        Me.Colorize.TabIndex = 7
        Me.Colorize.Text = "Colorize"
        Me.Colorize.UseVisualStyleBackColor = True
        '
        'ColorBox
        '
        Me.ColorBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ColorBox.Location = New System.Drawing.Point(105, 6)
        Me.ColorBox.Name = "ColorBox"
        Me.ColorBox.Size = New System.Drawing.Size(23, 52)
        Me.ColorBox.TabIndex = 13
        Me.ColorBox.TabStop = False
        '
        'VERLOC
        '
        Me.VERLOC.Location = New System.Drawing.Point(134, 172)
        Me.VERLOC.Name = "VERLOC"
        Me.VERLOC.Size = New System.Drawing.Size(88, 23)
        Me.VERLOC.TabIndex = 37
        Me.VERLOC.Text = "Open Version"
        Me.VERLOC.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 143)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(69, 143)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(58, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Delete"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.WCHexColor)
        Me.GroupBox1.Controls.Add(Me.HexColor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.HexColorSmall)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Bluetxt)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Redtxt)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Greentxt)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(134, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 160)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Color"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(458, 405)
        Me.TabControl1.TabIndex = 40
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Controls.Add(Me.FOLDERLOC)
        Me.TabPage1.Controls.Add(Me.Color1Button)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.VERLOC)
        Me.TabPage1.Controls.Add(Me.NormalText)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.ClearTxt1)
        Me.TabPage1.Controls.Add(Me.Colorize)
        Me.TabPage1.Controls.Add(Me.ClearTxt2)
        Me.TabPage1.Controls.Add(Me.Hextext)
        Me.TabPage1.Controls.Add(Me.ColorBox)
        Me.TabPage1.Controls.Add(Me.HelpText)
        Me.TabPage1.Controls.Add(Me.PickColor)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.HelpButton1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.CopyHex)
        Me.TabPage1.Controls.Add(Me.HexToColor)
        Me.TabPage1.Controls.Add(Me.CopyText)
        Me.TabPage1.Controls.Add(Me.WCComboColors)
        Me.TabPage1.Controls.Add(Me.CreditButton)
        Me.TabPage1.Controls.Add(Me.VersionButton)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(450, 376)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Colorizer"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(756, 22)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(407, 293)
        Me.DataGridView1.TabIndex = 54
        '
        'FOLDERLOC
        '
        Me.FOLDERLOC.Location = New System.Drawing.Point(228, 172)
        Me.FOLDERLOC.Name = "FOLDERLOC"
        Me.FOLDERLOC.Size = New System.Drawing.Size(88, 23)
        Me.FOLDERLOC.TabIndex = 53
        Me.FOLDERLOC.Text = "Open Folder"
        Me.FOLDERLOC.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.DPS)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.COOLDOWNX)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.DAMAGE)
        Me.TabPage2.Controls.Add(Me.NUMBEROFDICE)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.SIDESPERDICE)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.BASEDAMAGE)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(450, 376)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Damage Calculator"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(9, 231)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(112, 23)
        Me.Button6.TabIndex = 15
        Me.Button6.Text = "Copy"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Damage"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 164)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 13)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Damage per Second (DPS)"
        '
        'DPS
        '
        Me.DPS.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DPS.ForeColor = System.Drawing.SystemColors.Highlight
        Me.DPS.Location = New System.Drawing.Point(9, 180)
        Me.DPS.Multiline = True
        Me.DPS.Name = "DPS"
        Me.DPS.ReadOnly = True
        Me.DPS.Size = New System.Drawing.Size(388, 45)
        Me.DPS.TabIndex = 12
        Me.DPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(303, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Cooldown"
        '
        'COOLDOWNX
        '
        Me.COOLDOWNX.DecimalPlaces = 2
        Me.COOLDOWNX.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.COOLDOWNX.Location = New System.Drawing.Point(306, 19)
        Me.COOLDOWNX.Maximum = New Decimal(New Integer() {360000, 0, 0, 131072})
        Me.COOLDOWNX.Name = "COOLDOWNX"
        Me.COOLDOWNX.Size = New System.Drawing.Size(91, 20)
        Me.COOLDOWNX.TabIndex = 10
        Me.COOLDOWNX.Tag = ""
        Me.COOLDOWNX.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(285, 109)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(112, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Reset"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(9, 109)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(112, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Copy"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'DAMAGE
        '
        Me.DAMAGE.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DAMAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DAMAGE.ForeColor = System.Drawing.Color.DarkRed
        Me.DAMAGE.Location = New System.Drawing.Point(9, 58)
        Me.DAMAGE.Multiline = True
        Me.DAMAGE.Name = "DAMAGE"
        Me.DAMAGE.ReadOnly = True
        Me.DAMAGE.Size = New System.Drawing.Size(388, 45)
        Me.DAMAGE.TabIndex = 4
        Me.DAMAGE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NUMBEROFDICE
        '
        Me.NUMBEROFDICE.Location = New System.Drawing.Point(109, 19)
        Me.NUMBEROFDICE.Maximum = New Decimal(New Integer() {1241513983, 370409800, 542101, 0})
        Me.NUMBEROFDICE.Name = "NUMBEROFDICE"
        Me.NUMBEROFDICE.Size = New System.Drawing.Size(91, 20)
        Me.NUMBEROFDICE.TabIndex = 2
        Me.NUMBEROFDICE.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(106, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Number of dice"
        '
        'SIDESPERDICE
        '
        Me.SIDESPERDICE.Location = New System.Drawing.Point(209, 19)
        Me.SIDESPERDICE.Maximum = New Decimal(New Integer() {1241513983, 370409800, 542101, 0})
        Me.SIDESPERDICE.Name = "SIDESPERDICE"
        Me.SIDESPERDICE.Size = New System.Drawing.Size(91, 20)
        Me.SIDESPERDICE.TabIndex = 3
        Me.SIDESPERDICE.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(206, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Sides per die"
        '
        'BASEDAMAGE
        '
        Me.BASEDAMAGE.Location = New System.Drawing.Point(9, 19)
        Me.BASEDAMAGE.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.BASEDAMAGE.Name = "BASEDAMAGE"
        Me.BASEDAMAGE.Size = New System.Drawing.Size(91, 20)
        Me.BASEDAMAGE.TabIndex = 1
        Me.BASEDAMAGE.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Base Damage"
        '
        'CALCTIMER
        '
        Me.CALCTIMER.Enabled = True
        Me.CALCTIMER.Interval = 1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 405)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.Text = "WC3 Colorizer (Made by Zenmevia)"
        CType(Me.ColorBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.COOLDOWNX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMBEROFDICE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SIDESPERDICE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BASEDAMAGE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents Color1Button As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents NormalText As System.Windows.Forms.RichTextBox
	Friend WithEvents Color1Dialog As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorBox As System.Windows.Forms.PictureBox
    Friend WithEvents HexColor As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WCHexColor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HexColorSmall As System.Windows.Forms.TextBox
    Friend WithEvents WCComboColors As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HexToColor As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ClearTxt1 As System.Windows.Forms.Button
    Friend WithEvents ClearTxt2 As System.Windows.Forms.Button
    Friend WithEvents Hextext As System.Windows.Forms.RichTextBox
    Friend WithEvents HelpText As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HelpButton1 As System.Windows.Forms.Button
    Friend WithEvents CopyHex As System.Windows.Forms.Button
    Friend WithEvents CopyText As System.Windows.Forms.Button
    Friend WithEvents CreditButton As System.Windows.Forms.Button
    Friend WithEvents PickColor As System.Windows.Forms.Button
    Friend WithEvents VersionButton As System.Windows.Forms.Button
    Friend WithEvents Redtxt As System.Windows.Forms.TextBox
    Friend WithEvents Bluetxt As System.Windows.Forms.TextBox
    Friend WithEvents Greentxt As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ColorPickTimer As System.Windows.Forms.Timer
    Friend WithEvents MouseTimer As System.Windows.Forms.Timer
    Friend WithEvents Colorize As System.Windows.Forms.Button
    Friend WithEvents VERLOC As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NUMBEROFDICE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents SIDESPERDICE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BASEDAMAGE As System.Windows.Forms.NumericUpDown
    Friend WithEvents DAMAGE As System.Windows.Forms.TextBox
    Friend WithEvents CALCTIMER As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DPS As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents COOLDOWNX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FOLDERLOC As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
