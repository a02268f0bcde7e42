Imports System.Windows.Forms
Imports Xunit

' Drives Form1 as the program builds it, with its AxMoviePlayer and the player stand-in that the
' wrapper creates, and reads what reached the player from the lines the stand-in prints.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Captures everything written to the console, where the player reports each call as a line;
    ''' Calls reads this buffer and empties it.
    ''' </summary>
    Private ReadOnly output As New IO.StringWriter()
    ''' <summary>
    ''' The console writer in place before the swap, which Dispose puts back so output after the
    ''' tests is no longer captured.
    ''' </summary>
    Private ReadOnly saved As IO.TextWriter = Console.Out
    Private ReadOnly form As Form1

    ''' <summary>
    ''' Redirecting before the form is built means lines written while it loads are captured too;
    ''' Show and DoEvents let the form create its player, and the final Calls throws those lines
    ''' away so each test starts with an empty buffer.
    ''' </summary>
    Public Sub New()
        Console.SetOut(output)
        form = New Form1()
        form.Show()
        Application.DoEvents()
        Calls()
    End Sub

    ''' <summary>
    ''' The form is closed before the console is restored, so anything written while it closes still
    ''' lands in the buffer rather than the real console.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        form.Dispose()
        Console.SetOut(saved)
    End Sub

    ' The player's lines since the last read, without the play steps and the moves of the pointer.
    Private Function Calls() As List(Of String)
        ' Replace removes "player: " wherever it occurs, not only at the start; dropping the
        ' OnPlaying and Mouse lines keeps the results independent of how many timer ticks
        ' happened.
        Dim lines = output.ToString().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Replace("player: ", "")).Where(Function(l) Not l.StartsWith("OnPlaying") AndAlso Not l.StartsWith("Mouse")).ToList()
        ' Clearing the builder means the next call sees only lines written after this one.
        output.GetStringBuilder().Clear()
        Return lines
    End Function

    Private Shared Sub Raise(target As Control, name As String, ParamArray args As Object())
        ' Looks up a protected or other non-public instance method by name and argument count
        ' only, and takes the first match; First throws if no such method exists.
        Dim method = target.GetType().GetMethods(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).First(Function(m) m.Name = name AndAlso m.GetParameters().Length = args.Length)
        method.Invoke(target, args)
    End Sub

    Private Shared Sub Scroll(slider As TrackBar, value As Integer)
        slider.Value = value
        ' Setting Value does not raise Scroll, so OnScroll is invoked to act like a user drag,
        ' which is what the form reacts to.
        Raise(slider, "OnScroll", EventArgs.Empty)
    End Sub

    Private Shared Sub Pump(seconds As Double)
        ' Keeps the message loop running so Windows Forms timers can tick while the test waits;
        ' the short sleep stops the loop from spinning.
        Dim until = Date.Now.AddSeconds(seconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Answers the next file dialog: types the name and presses Open, or presses Cancel for Nothing.
    Private Sub Answer(fileName As String)
        ' PerformClick on the button that opens the dialog does not return until the dialog
        ' closes, so the answer comes from this timer ticking inside the dialog's message loop. A
        ' tick that finds no form other than the main one simply waits for the next tick, and Stop
        ' makes it answer only once.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   If fileName Is Nothing Then
                                       CType(dialog.CancelButton, Button).PerformClick()
                                   Else
                                       ' Types into whichever dialog control has focus.
                                       dialog.ActiveControl.Text = fileName
                                       CType(dialog.AcceptButton, Button).PerformClick()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub StartShowsThePlayerWithBrightnessAt255()
        Assert.Equal("Video Color Setting", form.Text)
        Assert.IsAssignableFrom(Of MOVIEPLAYERLib.MoviePlayer)(form.MoviePlayer1.Controls(0))
        Assert.Equal(255, form.Slider2.Value)
    End Sub

    <Fact>
    Public Sub SelectVideoFileHandsThePathWithVideoColorOn()
        Dim file = IO.Path.GetTempFileName()
        Answer(file)
        ' Answer has to be armed before this click because the click blocks while the dialog is
        ' open.
        form.Command1.PerformClick()
        Assert.Equal({"UseVideoColor = True", "FileName = " & file}, Calls())
    End Sub

    <Fact>
    Public Sub CancelInTheFileDialogHandsNoFile()
        Answer(Nothing)
        form.Command1.PerformClick()
        ' Even after Cancel the colour mode is still switched on, but no FileName line follows.
        Assert.Equal({"UseVideoColor = True"}, Calls())
    End Sub

    <Fact>
    Public Sub PlayStopAndPauseDriveThePlayer()
        ' Setting FileName writes its own line, which the next Calls discards.
        form.MoviePlayer1.FileName = IO.Path.GetTempFileName()
        Calls()
        form.Command2.PerformClick()
        ' Lets playback advance so the pause position is non-zero, which the pattern checks by
        ' requiring a first digit from 1 to 9.
        Pump(0.35)
        form.Command4.PerformClick()
        form.Command3.PerformClick()
        Dim lines = Calls()
        Assert.Equal("Play", lines(0))
        Assert.Matches("^Pause at [1-9]", lines(1))
        Assert.Equal("Stop", lines(2))
    End Sub

    <Fact>
    Public Sub SlidersSendTheirValues()
        Scroll(form.Slider1, 100)
        Scroll(form.Slider3, 30)
        Assert.Equal({"ChangeContrast(100)", "ChangeSaturate(30)"}, Calls())
    End Sub

    <Fact>
    Public Sub BrightnessIsShiftedDownBy255()
        ' The value sent is the slider value minus 255: 200 - 255 = -55, so the starting value of
        ' 255 means no change.
        Scroll(form.Slider2, 200)
        Assert.Equal({"ChangeBrightness(-55)"}, Calls())
    End Sub

    <Fact>
    Public Sub HueAndLightnessSendAllThreeChannels()
        ' Assigning Value raises no Scroll, so only the scroll on B sends anything, and it sends
        ' all three current values, 1, 2 and 3. In the same way, lightness sends R 4, G 5 and B
        ' still 0.
        form.SliderHueR.Value = 1
        form.SliderHueG.Value = 2
        Scroll(form.SliderHueB, 3)
        form.SliderLightnessG.Value = 5
        Scroll(form.SliderLightnessR, 4)
        Assert.Equal({"ChangeHue(1, 2, 3)", "ChangeLightness(4, 5, 0)"}, Calls())
    End Sub

    <Fact>
    Public Sub DefaultButtonsResetSlidersAndPlayer()
        ' Plain assignment sends nothing, so the only lines come from the default buttons, which
        ' send -1 (or 0 for brightness) and put the sliders back to 0, with brightness at 255.
        For Each slider In {form.Slider1, form.Slider2, form.Slider3, form.SliderHueR, form.SliderHueG, form.SliderHueB, form.SliderLightnessR, form.SliderLightnessG, form.SliderLightnessB}
            slider.Value = 9
        Next
        For Each button In {form.cmdcontrastdefault, form.cmdbrightnessdefault, form.cmdsaturate, form.cmdhuedefault, form.cmdlightnessdefault}
            button.PerformClick()
        Next
        Assert.Equal({"ChangeContrast(-1)", "ChangeBrightness(0)", "ChangeSaturate(-1)", "ChangeHue(-1, -1, -1)", "ChangeLightness(-1, -1, -1)"}, Calls())
        Assert.Equal({0, 255, 0, 0, 0, 0, 0, 0, 0}, {form.Slider1.Value, form.Slider2.Value, form.Slider3.Value, form.SliderHueR.Value, form.SliderHueG.Value, form.SliderHueB.Value, form.SliderLightnessR.Value, form.SliderLightnessG.Value, form.SliderLightnessB.Value})
    End Sub

    <Fact>
    Public Sub InvertColorAndEOFFirstFrameReachThePlayer()
        ' OnClick toggles each check box; because the first toggle reports False, the end-of-file
        ' box starts out checked.
        Raise(form.chkinvertcolor, "OnClick", EventArgs.Empty)
        Raise(form.chkeoffirstframe, "OnClick", EventArgs.Empty)
        Raise(form.chkeoffirstframe, "OnClick", EventArgs.Empty)
        Assert.Equal({"ChangeInvertColor(True)", "IsEOFfirstframe = False", "IsEOFfirstframe = True"}, Calls())
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub LoopReplaysOnlyWhenChecked(looping As Boolean)
        form.chkLoop.Checked = looping
        form.MoviePlayer1.FileName = IO.Path.GetTempFileName()
        form.Command2.PerformClick()
        ' 2.5 seconds is enough for playback to reach OnCompleted. The index must be above 0
        ' because Play comes first. With looping, SetPos(0) and Play follow at once; without it,
        ' nothing does.
        Pump(2.5)
        Dim lines = Calls()
        Dim ending = lines.IndexOf("OnCompleted")
        Assert.True(ending > 0)
        Assert.Equal(If(looping, {"SetPos(0)", "Play"}, {}), lines.Skip(ending + 1).Take(2))
    End Sub

    <Fact>
    Public Sub PlayerEventsReachTheHandlers()
        Dim seen As New List(Of String)
        Dim player = form.MoviePlayer1
        AddHandler player.ClickEvent, Sub(s, e) seen.Add("Click")
        AddHandler player.DblClick, Sub(s, e) seen.Add("DblClick")
        AddHandler player.MouseDownEvent, Sub(s, e) seen.Add($"Down {e.button} {e.x} {e.y}")
        AddHandler player.MouseMoveEvent, Sub(s, e) seen.Add($"Move {e.x} {e.y}")
        AddHandler player.MouseUpEvent, Sub(s, e) seen.Add($"Up {e.button}")
        AddHandler player.MouseEnterEvent, Sub(s, e) seen.Add("Enter")
        AddHandler player.MouseLeaveEvent, Sub(s, e) seen.Add("Leave")
        AddHandler player.OnPlaying, Sub(s, e) seen.Add($"Playing {e.iCurrent} {e.strTime}")
        ' The player's first child control is the window that receives input; raising its
        ' protected handlers makes the player raise its own events.
        Dim window = player.Controls(0)
        Raise(window, "OnMouseEnter", EventArgs.Empty)
        Raise(window, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 7, 8, 0))
        Raise(window, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 9, 10, 0))
        Raise(window, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 9, 10, 0))
        Raise(window, "OnClick", EventArgs.Empty)
        Raise(window, "OnDoubleClick", EventArgs.Empty)
        Raise(window, "OnMouseLeave", EventArgs.Empty)
        player.FileName = IO.Path.GetTempFileName()
        player.Play()
        Pump(0.15)
        ' Only the first eight entries are checked because later Playing ticks may add more; the
        ' left button arrives as 1 and the right as 2.
        Assert.Equal({"Enter", "Down 1 7 8", "Move 9 10", "Up 2", "Click", "DblClick", "Leave", "Playing 1 00:00.1"}, seen.Take(8))
    End Sub

    <Fact>
    Public Sub KeyHandlersChangeTheKeyCodeButNotTheShift()
        ' The handlers rewrite the event arguments; the printed line shows that the changed key
        ' code is taken back, while the change to shift does not appear.
        AddHandler form.MoviePlayer1.KeyDownEvent, Sub(s, e)
                                                       e.keyCode = 66
                                                       e.shift = 4
                                                   End Sub
        AddHandler form.MoviePlayer1.KeyUpEvent, Sub(s, e) e.keyCode = 0
        Raise(form.MoviePlayer1.Controls(0), "OnKeyDown", New KeyEventArgs(Keys.A Or Keys.Shift))
        Raise(form.MoviePlayer1.Controls(0), "OnKeyUp", New KeyEventArgs(Keys.A))
        ' Keys.A is 65, and the Shift modifier turns into a shift value of 1.
        Assert.Equal({"KeyDown(65, 1) -> key code 66", "KeyUp(65, 0) -> key code 0"}, Calls())
    End Sub
End Class
