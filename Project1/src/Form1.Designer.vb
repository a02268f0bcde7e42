Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents chkeoffirstframe As System.Windows.Forms.CheckBox
	Public WithEvents cmdlightnessdefault As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents cmdhuedefault As System.Windows.Forms.Button
	Public WithEvents cmdsaturate As System.Windows.Forms.Button
	Public WithEvents chkLoop As System.Windows.Forms.CheckBox
	Public WithEvents chkinvertcolor As System.Windows.Forms.CheckBox
	Public WithEvents cmdbrightnessdefault As System.Windows.Forms.Button
	Public WithEvents cmdcontrastdefault As System.Windows.Forms.Button
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents MoviePlayer1 As AxMOVIEPLAYERLib.AxMoviePlayer
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents Slider1 As System.Windows.Forms.TrackBar
	Friend WithEvents Slider2 As System.Windows.Forms.TrackBar
	Friend WithEvents Slider3 As System.Windows.Forms.TrackBar
	Friend WithEvents SliderHueR As System.Windows.Forms.TrackBar
	Friend WithEvents SliderHueG As System.Windows.Forms.TrackBar
	Friend WithEvents SliderHueB As System.Windows.Forms.TrackBar
	Friend WithEvents SliderLightnessR As System.Windows.Forms.TrackBar
	Friend WithEvents SliderLightnessG As System.Windows.Forms.TrackBar
	Friend WithEvents SliderLightnessB As System.Windows.Forms.TrackBar
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkeoffirstframe = New System.Windows.Forms.CheckBox
        Me.cmdlightnessdefault = New System.Windows.Forms.Button
        Me.Command4 = New System.Windows.Forms.Button
        Me.cmdhuedefault = New System.Windows.Forms.Button
        Me.cmdsaturate = New System.Windows.Forms.Button
        Me.chkLoop = New System.Windows.Forms.CheckBox
        Me.chkinvertcolor = New System.Windows.Forms.CheckBox
        Me.cmdbrightnessdefault = New System.Windows.Forms.Button
        Me.cmdcontrastdefault = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MoviePlayer1 = New AxMOVIEPLAYERLib.AxMoviePlayer
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Slider1 = New System.Windows.Forms.TrackBar
        Me.Slider2 = New System.Windows.Forms.TrackBar
        Me.Slider3 = New System.Windows.Forms.TrackBar
        Me.SliderHueR = New System.Windows.Forms.TrackBar
        Me.SliderHueG = New System.Windows.Forms.TrackBar
        Me.SliderHueB = New System.Windows.Forms.TrackBar
        Me.SliderLightnessR = New System.Windows.Forms.TrackBar
        Me.SliderLightnessG = New System.Windows.Forms.TrackBar
        Me.SliderLightnessB = New System.Windows.Forms.TrackBar
        CType(Me.MoviePlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderHueR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderHueG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderHueB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderLightnessR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderLightnessG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderLightnessB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkeoffirstframe
        '
        Me.chkeoffirstframe.BackColor = System.Drawing.SystemColors.Control
        Me.chkeoffirstframe.Checked = True
        Me.chkeoffirstframe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkeoffirstframe.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkeoffirstframe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkeoffirstframe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkeoffirstframe.Location = New System.Drawing.Point(16, 384)
        Me.chkeoffirstframe.Name = "chkeoffirstframe"
        Me.chkeoffirstframe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkeoffirstframe.Size = New System.Drawing.Size(233, 17)
        Me.chkeoffirstframe.TabIndex = 32
        Me.chkeoffirstframe.Text = "When EOF go to First Frame"
        '
        'cmdlightnessdefault
        '
        Me.cmdlightnessdefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdlightnessdefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdlightnessdefault.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdlightnessdefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdlightnessdefault.Location = New System.Drawing.Point(896, 328)
        Me.cmdlightnessdefault.Name = "cmdlightnessdefault"
        Me.cmdlightnessdefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdlightnessdefault.Size = New System.Drawing.Size(57, 25)
        Me.cmdlightnessdefault.TabIndex = 31
        Me.cmdlightnessdefault.Text = "Default"
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(344, 416)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(97, 25)
        Me.Command4.TabIndex = 23
        Me.Command4.Text = "Pause"
        '
        'cmdhuedefault
        '
        Me.cmdhuedefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhuedefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdhuedefault.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhuedefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdhuedefault.Location = New System.Drawing.Point(896, 248)
        Me.cmdhuedefault.Name = "cmdhuedefault"
        Me.cmdhuedefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdhuedefault.Size = New System.Drawing.Size(57, 25)
        Me.cmdhuedefault.TabIndex = 22
        Me.cmdhuedefault.Text = "Default"
        '
        'cmdsaturate
        '
        Me.cmdsaturate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdsaturate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdsaturate.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsaturate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdsaturate.Location = New System.Drawing.Point(896, 192)
        Me.cmdsaturate.Name = "cmdsaturate"
        Me.cmdsaturate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdsaturate.Size = New System.Drawing.Size(57, 25)
        Me.cmdsaturate.TabIndex = 14
        Me.cmdsaturate.Text = "Default"
        '
        'chkLoop
        '
        Me.chkLoop.BackColor = System.Drawing.SystemColors.Control
        Me.chkLoop.Checked = True
        Me.chkLoop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLoop.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLoop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLoop.Location = New System.Drawing.Point(408, 384)
        Me.chkLoop.Name = "chkLoop"
        Me.chkLoop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLoop.Size = New System.Drawing.Size(73, 25)
        Me.chkLoop.TabIndex = 11
        Me.chkLoop.Text = "Loop"
        '
        'chkinvertcolor
        '
        Me.chkinvertcolor.BackColor = System.Drawing.SystemColors.Control
        Me.chkinvertcolor.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkinvertcolor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkinvertcolor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkinvertcolor.Location = New System.Drawing.Point(520, 128)
        Me.chkinvertcolor.Name = "chkinvertcolor"
        Me.chkinvertcolor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkinvertcolor.Size = New System.Drawing.Size(137, 33)
        Me.chkinvertcolor.TabIndex = 10
        Me.chkinvertcolor.Text = "Invert Color"
        '
        'cmdbrightnessdefault
        '
        Me.cmdbrightnessdefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdbrightnessdefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdbrightnessdefault.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdbrightnessdefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdbrightnessdefault.Location = New System.Drawing.Point(896, 80)
        Me.cmdbrightnessdefault.Name = "cmdbrightnessdefault"
        Me.cmdbrightnessdefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdbrightnessdefault.Size = New System.Drawing.Size(57, 25)
        Me.cmdbrightnessdefault.TabIndex = 9
        Me.cmdbrightnessdefault.Text = "Default"
        '
        'cmdcontrastdefault
        '
        Me.cmdcontrastdefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdcontrastdefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdcontrastdefault.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcontrastdefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdcontrastdefault.Location = New System.Drawing.Point(896, 32)
        Me.cmdcontrastdefault.Name = "cmdcontrastdefault"
        Me.cmdcontrastdefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdcontrastdefault.Size = New System.Drawing.Size(57, 25)
        Me.cmdcontrastdefault.TabIndex = 6
        Me.cmdcontrastdefault.Text = "Default"
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(240, 416)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(97, 25)
        Me.Command3.TabIndex = 5
        Me.Command3.Text = "Stop"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(136, 416)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(97, 25)
        Me.Command2.TabIndex = 2
        Me.Command2.Text = "Play"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(16, 416)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(113, 25)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "Select Video File"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(520, 344)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(17, 17)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "R"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(672, 344)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(17, 17)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "G"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(816, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(17, 17)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "B"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(520, 320)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(97, 17)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Ligthness"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(816, 256)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(17, 17)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "B"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(672, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(17, 17)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "G"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(520, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(17, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "R"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(520, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Hue"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(520, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(73, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Saturate"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(520, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Brightness"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(520, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(73, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Contrast"
        '
        'MoviePlayer1
        '
        Me.MoviePlayer1.Enabled = True
        Me.MoviePlayer1.Location = New System.Drawing.Point(16, 16)
        Me.MoviePlayer1.Name = "MoviePlayer1"
        Me.MoviePlayer1.OcxState = CType(resources.GetObject("MoviePlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MoviePlayer1.Size = New System.Drawing.Size(480, 352)
        Me.MoviePlayer1.TabIndex = 34
        '
        'Slider1
        '
        Me.Slider1.Location = New System.Drawing.Point(520, 16)
        Me.Slider1.Maximum = 255
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(352, 45)
        Me.Slider1.TabIndex = 35
        '
        'Slider2
        '
        Me.Slider2.Location = New System.Drawing.Point(512, 80)
        Me.Slider2.Maximum = 255
        Me.Slider2.Name = "Slider2"
        Me.Slider2.Size = New System.Drawing.Size(360, 45)
        Me.Slider2.TabIndex = 36
        '
        'Slider3
        '
        Me.Slider3.Location = New System.Drawing.Point(520, 184)
        Me.Slider3.Maximum = 255
        Me.Slider3.Name = "Slider3"
        Me.Slider3.Size = New System.Drawing.Size(368, 45)
        Me.Slider3.TabIndex = 37
        '
        'SliderHueR
        '
        Me.SliderHueR.Location = New System.Drawing.Point(528, 272)
        Me.SliderHueR.Maximum = 255
        Me.SliderHueR.Name = "SliderHueR"
        Me.SliderHueR.Size = New System.Drawing.Size(104, 45)
        Me.SliderHueR.TabIndex = 38
        '
        'SliderHueG
        '
        Me.SliderHueG.Location = New System.Drawing.Point(680, 272)
        Me.SliderHueG.Maximum = 255
        Me.SliderHueG.Name = "SliderHueG"
        Me.SliderHueG.Size = New System.Drawing.Size(96, 45)
        Me.SliderHueG.TabIndex = 39
        '
        'SliderHueB
        '
        Me.SliderHueB.Location = New System.Drawing.Point(824, 272)
        Me.SliderHueB.Maximum = 255
        Me.SliderHueB.Name = "SliderHueB"
        Me.SliderHueB.Size = New System.Drawing.Size(72, 45)
        Me.SliderHueB.TabIndex = 40
        '
        'SliderLightnessR
        '
        Me.SliderLightnessR.Location = New System.Drawing.Point(528, 360)
        Me.SliderLightnessR.Maximum = 255
        Me.SliderLightnessR.Name = "SliderLightnessR"
        Me.SliderLightnessR.Size = New System.Drawing.Size(104, 45)
        Me.SliderLightnessR.TabIndex = 41
        '
        'SliderLightnessG
        '
        Me.SliderLightnessG.Location = New System.Drawing.Point(680, 360)
        Me.SliderLightnessG.Maximum = 255
        Me.SliderLightnessG.Name = "SliderLightnessG"
        Me.SliderLightnessG.Size = New System.Drawing.Size(88, 45)
        Me.SliderLightnessG.TabIndex = 42
        '
        'SliderLightnessB
        '
        Me.SliderLightnessB.Location = New System.Drawing.Point(824, 360)
        Me.SliderLightnessB.Maximum = 255
        Me.SliderLightnessB.Name = "SliderLightnessB"
        Me.SliderLightnessB.Size = New System.Drawing.Size(104, 45)
        Me.SliderLightnessB.TabIndex = 43
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(956, 550)
        Me.Controls.Add(Me.SliderLightnessB)
        Me.Controls.Add(Me.SliderLightnessG)
        Me.Controls.Add(Me.SliderLightnessR)
        Me.Controls.Add(Me.SliderHueB)
        Me.Controls.Add(Me.SliderHueG)
        Me.Controls.Add(Me.SliderHueR)
        Me.Controls.Add(Me.Slider3)
        Me.Controls.Add(Me.Slider2)
        Me.Controls.Add(Me.Slider1)
        Me.Controls.Add(Me.MoviePlayer1)
        Me.Controls.Add(Me.chkeoffirstframe)
        Me.Controls.Add(Me.cmdlightnessdefault)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.cmdhuedefault)
        Me.Controls.Add(Me.cmdsaturate)
        Me.Controls.Add(Me.chkLoop)
        Me.Controls.Add(Me.chkinvertcolor)
        Me.Controls.Add(Me.cmdbrightnessdefault)
        Me.Controls.Add(Me.cmdcontrastdefault)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Video Color Setting"
        CType(Me.MoviePlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderHueR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderHueG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderHueB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderLightnessR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderLightnessG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderLightnessB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
