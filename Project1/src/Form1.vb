' A form that drives MoviePlayer1 through its buttons, check boxes and sliders. A file is chosen
' in a dialog, and Play, Stop and Pause buttons control playback. A loop box restarts playback
' when it completes. Sliders send contrast, brightness, saturation, hue and lightness values to
' the player, and reset buttons move the sliders back and send fixed default values. A shared
' default instance is created on first use of DefInstance and is recreated after disposal; the
' constructor registers itself as that instance while DefInstance is building it, or when this
' form's type declares the entry point.
Partial Friend Class Form1
	Public Sub New()
		MyBase.New()
		' Only the first instance fills the shared slot, and later constructions leave the stored
		' instance in place.
		If m_vb6FormDefInstance Is Nothing Then
			' The DefInstance getter raises this flag around its own New call, so that
			' construction takes this branch.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Form1
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Form1
		Get
			' A disposed form counts as missing, so a closed default form is replaced by a fresh
			' one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Form1()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			' Assigning Nothing makes the next Get build a new instance.
			m_vb6FormDefInstance = Value
		End Set
	End Property

#End Region 

    Private Sub chkeoffirstframe_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkeoffirstframe.CheckStateChanged

    End Sub
    Private Sub chkinvertcolor_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkinvertcolor.CheckStateChanged
        ' The CheckState value (Unchecked 0, Checked 1, Indeterminate 2) is passed on as is.
        MoviePlayer1.ChangeInvertColor(chkinvertcolor.CheckState)
    End Sub

    Private Sub cmdbrightnessdefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdbrightnessdefault.Click
        ' Slider2 position 255 means a brightness offset of 0, because Slider2_Scroll subtracts
        ' 255.
        Slider2.Value = 255
        MoviePlayer1.ChangeBrightness(0)
    End Sub

    Private Sub cmdcontrastdefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdcontrastdefault.Click
        Slider1.Value = 0
        ' The reset sends -1 instead of the slider's own 0, so the player receives a value that
        ' Slider1_Scroll does not send at this position.
        MoviePlayer1.ChangeContrast(-1)
    End Sub

    Private Sub cmdhuedefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdhuedefault.Click
        SliderHueR.Value = 0
        SliderHueG.Value = 0
        SliderHueB.Value = 0
        ' All three hue sliders go back to 0, and a single call sends -1 for every channel.
        MoviePlayer1.ChangeHue(-1, -1, -1)
    End Sub

    Private Sub cmdlightnessdefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdlightnessdefault.Click
        SliderLightnessR.Value = 0
        SliderLightnessG.Value = 0
        SliderLightnessB.Value = 0
        MoviePlayer1.ChangeLightness(-1, -1, -1)
    End Sub

    Private Sub cmdsaturate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdsaturate.Click
        Slider3.Value = 0
        MoviePlayer1.ChangeSaturate(-1)
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' The filter lists All Files first, so that entry is selected by default.
        OpenFileDialog1.Filter = "All Files (*.*)|*.*|vob (*.vob)|*.vob|flv (*.flv)|*.flv|mpg (*.mpg)|*.mpg|mpeg (*.mpeg)|*.mpeg|wmv (*.wmv)|*.wmv|avi (*.avi)|*.avi|mov (*.mov)|*.mov|mp4 (*.mp4)|*.mp4|3gp (*.3gp)|*.3gp"
        ' This is set before the dialog opens, so it stays set even if the user cancels.
        MoviePlayer1.UseVideoColor = True
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The player's FileName changes only when the dialog returns OK.
            MoviePlayer1.FileName = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        MoviePlayer1.Play()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        MoviePlayer1.Stop()
    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        MoviePlayer1.Pause()
    End Sub

    Private Sub Command5_Click()

    End Sub

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The slider starts at its centre point, so its position matches a brightness offset of 0
        ' before the user scrolls.
        Slider2.Value = 255
    End Sub

    Private Sub MoviePlayer1_OnCompleted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub chkeoffirstframe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkeoffirstframe.Click
        ' This Click handler keeps IsEOFfirstframe equal to the box's Checked state.
        If chkeoffirstframe.Checked = True Then
            MoviePlayer1.IsEOFfirstframe = True
        Else
            MoviePlayer1.IsEOFfirstframe = False
        End If
    End Sub

    Private Sub SliderLightnessR_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MoviePlayer1_OnCompleted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoviePlayer1.OnCompleted
        If chkLoop.Checked = True Then
            ' Playback is rewound to position 0 before Play, so each completion restarts from the
            ' start while chkLoop is checked.
            MoviePlayer1.SetPos(0)
            MoviePlayer1.Play()
        End If
    End Sub

    Private Sub Slider1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider1.Scroll
        MoviePlayer1.ChangeContrast(Slider1.Value)
    End Sub

    Private Sub Slider2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider2.Scroll
        ' The slider is offset by 255, so a value of 300 sends 45 and a value of 0 sends -255.
        MoviePlayer1.ChangeBrightness(Slider2.Value - 255)
    End Sub

    Private Sub Slider3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider3.Scroll
        MoviePlayer1.ChangeSaturate(Slider3.Value)
    End Sub

    Private Sub SliderHueR_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderHueR.Scroll
        ' Each hue slider sends the full current triple, so moving one channel resends the other
        ' two unchanged.
        MoviePlayer1.ChangeHue(Me.SliderHueR.Value, SliderHueG.Value, SliderHueB.Value)
    End Sub

    Private Sub SliderHueG_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderHueG.Scroll
        MoviePlayer1.ChangeHue(Me.SliderHueR.Value, SliderHueG.Value, SliderHueB.Value)
    End Sub

    Private Sub SliderHueB_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderHueB.Scroll
        MoviePlayer1.ChangeHue(Me.SliderHueR.Value, SliderHueG.Value, SliderHueB.Value)
    End Sub

    Private Sub SliderLightnessR_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderLightnessR.Scroll
        ' Lightness follows the same pattern: any one slider resends all three current values.
        MoviePlayer1.ChangeLightness(Me.SliderLightnessR.Value, SliderLightnessG.Value, SliderLightnessB.Value)
    End Sub

    Private Sub SliderLightnessG_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderLightnessG.Scroll
        MoviePlayer1.ChangeLightness(Me.SliderLightnessR.Value, SliderLightnessG.Value, SliderLightnessB.Value)
    End Sub

    Private Sub SliderLightnessB_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderLightnessB.Scroll
        MoviePlayer1.ChangeLightness(Me.SliderLightnessR.Value, SliderLightnessG.Value, SliderLightnessB.Value)
    End Sub
End Class
