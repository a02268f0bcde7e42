// Stand-in for the native MoviePlayer ActiveX control, which decodes and shows video and is not to
// be had here. It keeps what it is given, paints a black frame with that state, plays a loaded
// file as a short clip of blank frames, raises the control's events from its own window and
// writes one line per call or event on standard output.
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using MOVIEPLAYERLib;

namespace MoviePlayerStandIn
{
	/// <summary>
	/// Each setter and Change method stores its value, logs it and invalidates the window through
	/// Changed, so the next OnPaint redraws the full state, and each Change method returns true.
	/// Play only logs when FileName is null or empty. Otherwise Play starts the 100 ms timer,
	/// rewinding first if the clip already reached its end, and setting FileName stops and rewinds.
	/// Each tick of Step advances one frame and reports the elapsed time as position times 100 ms,
	/// so frame 5 gives 00:00.5; at frame 20 it stops, rewinds only when IsEOFfirstframe is set and
	/// raises OnCompleted. Mouse events pack Left, Right and Middle as 1, 2 and 4, and Shift,
	/// Control and Alt the same way. Key events pass an argument array so that a handler's changed
	/// key code can be read back.
	/// </summary>
	[ProgId("MOVIEPLAYER.MoviePlayerCtrl.1")]
	public class MoviePlayerCtrl : Control, MoviePlayer
	{
		private const int ClipFrames = 20;
		private readonly Timer clock = new Timer { Interval = 100 };
		private string fileName;
		private bool useVideoColor, eofFirstFrame, invert;
		private int position;
		private short contrast = -1, brightness, saturate = -1;
		private short[] hue = { -1, -1, -1 }, lightness = { -1, -1, -1 };
		private _DMoviePlayerEvents_ClickEventHandler click;
		private _DMoviePlayerEvents_KeyDownEventHandler keyDown;
		private _DMoviePlayerEvents_KeyUpEventHandler keyUp;
		private _DMoviePlayerEvents_MouseDownEventHandler mouseDown;
		private _DMoviePlayerEvents_MouseMoveEventHandler mouseMove;
		private _DMoviePlayerEvents_MouseUpEventHandler mouseUp;
		private _DMoviePlayerEvents_MouseEnterEventHandler mouseEnter;
		private _DMoviePlayerEvents_MouseLeaveEventHandler mouseLeave;

		public MoviePlayerCtrl()
		{
			BackColor = Color.Black;
			ForeColor = Color.White;
			SetStyle(ControlStyles.Selectable, true);
			clock.Tick += Step;
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				clock.Dispose();
			base.Dispose(disposing);
		}

		private static void Log(string line)
		{
			Console.WriteLine("player: " + line);
		}

		private bool Changed(string line)
		{
			Log(line);
			Invalidate();
			return true;
		}

		public string FileName
		{
			get { return fileName; }
			set { clock.Stop(); fileName = value; position = 0; Changed("FileName = " + value); }
		}

		public bool UseVideoColor
		{
			get { return useVideoColor; }
			set { useVideoColor = value; Changed("UseVideoColor = " + value); }
		}

		public bool IsEOFfirstframe
		{
			get { return eofFirstFrame; }
			set { eofFirstFrame = value; Changed("IsEOFfirstframe = " + value); }
		}

		public void Play()
		{
			if (string.IsNullOrEmpty(fileName))
			{
				Log("Play: no file");
				return;
			}
			if (position >= ClipFrames)
				position = 0;
			clock.Start();
			Changed("Play");
		}

		public void Stop()
		{
			clock.Stop();
			position = 0;
			Changed("Stop");
		}

		public void Pause()
		{
			clock.Stop();
			Changed("Pause at " + position);
		}

		public void SetPos(double iPos)
		{
			position = (int)iPos;
			Changed("SetPos(" + iPos + ")");
		}

		public bool ChangeContrast(short iValue) { contrast = iValue; return Changed("ChangeContrast(" + iValue + ")"); }
		public bool ChangeBrightness(short iValue) { brightness = iValue; return Changed("ChangeBrightness(" + iValue + ")"); }
		public bool ChangeSaturate(short iValue) { saturate = iValue; return Changed("ChangeSaturate(" + iValue + ")"); }
		public bool ChangeInvertColor(bool bValue) { invert = bValue; return Changed("ChangeInvertColor(" + bValue + ")"); }

		public bool ChangeHue(short iR, short iG, short iB)
		{
			hue = new[] { iR, iG, iB };
			return Changed("ChangeHue(" + iR + ", " + iG + ", " + iB + ")");
		}

		public bool ChangeLightness(short iR, short iG, short iB)
		{
			lightness = new[] { iR, iG, iB };
			return Changed("ChangeLightness(" + iR + ", " + iG + ", " + iB + ")");
		}

		private void Step(object sender, EventArgs e)
		{
			position++;
			string time = TimeSpan.FromMilliseconds(position * clock.Interval).ToString(@"mm\:ss\.f");
			Invalidate();
			Log("OnPlaying(" + position + ", " + time + ")");
			if (OnPlaying != null) OnPlaying(position, time);
			if (position < ClipFrames)
				return;
			clock.Stop();
			if (eofFirstFrame)
				position = 0;
			Log("OnCompleted");
			if (OnCompleted != null) OnCompleted();
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			e.Graphics.DrawString(string.Format(
				"file: {0}\nuse video color: {1}  EOF to first frame: {2}\ncontrast {3}  brightness {4}  saturate {5}\nhue {6}  lightness {7}  invert {8}\nframe {9} of {10}{11}",
				fileName, useVideoColor, eofFirstFrame, contrast, brightness, saturate, string.Join(",", hue),
				string.Join(",", lightness), invert, position, ClipFrames, clock.Enabled ? "  playing" : ""),
				Font, Brushes.White, 4, 4);
		}

		private static short Buttons(MouseButtons b)
		{
			return (short)(((b & MouseButtons.Left) != 0 ? 1 : 0) | ((b & MouseButtons.Right) != 0 ? 2 : 0) | ((b & MouseButtons.Middle) != 0 ? 4 : 0));
		}

		private static short Shift(Keys k)
		{
			return (short)(((k & Keys.Shift) != 0 ? 1 : 0) | ((k & Keys.Control) != 0 ? 2 : 0) | ((k & Keys.Alt) != 0 ? 4 : 0));
		}

		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			Focus();
			Log("Click");
			if (click != null) click();
		}

		protected override void OnDoubleClick(EventArgs e)
		{
			base.OnDoubleClick(e);
			Log("DblClick");
			if (DblClick != null) DblClick();
		}

		private static void RaiseMouse(string name, Delegate handler, MouseEventArgs e)
		{
			short button = Buttons(e.Button), shift = Shift(ModifierKeys);
			Log(name + "(" + button + ", " + shift + ", " + e.X + ", " + e.Y + ")");
			if (handler != null) handler.DynamicInvoke(button, shift, e.X, e.Y);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			RaiseMouse("MouseDown", mouseDown, e);
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			RaiseMouse("MouseMove", mouseMove, e);
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			RaiseMouse("MouseUp", mouseUp, e);
		}

		protected override void OnMouseEnter(EventArgs e)
		{
			base.OnMouseEnter(e);
			Log("MouseEnter");
			if (mouseEnter != null) mouseEnter();
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			Log("MouseLeave");
			if (mouseLeave != null) mouseLeave();
		}

		// The handlers get the key code by reference; the one they hand back is printed.
		private static void RaiseKey(string name, Delegate handler, KeyEventArgs e)
		{
			object[] args = { (short)e.KeyCode, Shift(e.Modifiers) };
			if (handler != null) handler.DynamicInvoke(args);
			Log(name + "(" + (short)e.KeyCode + ", " + args[1] + ") -> key code " + args[0]);
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			RaiseKey("KeyDown", keyDown, e);
		}

		protected override void OnKeyUp(KeyEventArgs e)
		{
			base.OnKeyUp(e);
			RaiseKey("KeyUp", keyUp, e);
		}

		public event _DMoviePlayerEvents_OnCompletedEventHandler OnCompleted;
		public event _DMoviePlayerEvents_OnPlayingEventHandler OnPlaying;
		public event _DMoviePlayerEvents_DblClickEventHandler DblClick;
		event _DMoviePlayerEvents_ClickEventHandler _DMoviePlayerEvents_Event.Click { add { click += value; } remove { click -= value; } }
		event _DMoviePlayerEvents_KeyDownEventHandler _DMoviePlayerEvents_Event.KeyDown { add { keyDown += value; } remove { keyDown -= value; } }
		event _DMoviePlayerEvents_KeyUpEventHandler _DMoviePlayerEvents_Event.KeyUp { add { keyUp += value; } remove { keyUp -= value; } }
		event _DMoviePlayerEvents_MouseDownEventHandler _DMoviePlayerEvents_Event.MouseDown { add { mouseDown += value; } remove { mouseDown -= value; } }
		event _DMoviePlayerEvents_MouseMoveEventHandler _DMoviePlayerEvents_Event.MouseMove { add { mouseMove += value; } remove { mouseMove -= value; } }
		event _DMoviePlayerEvents_MouseUpEventHandler _DMoviePlayerEvents_Event.MouseUp { add { mouseUp += value; } remove { mouseUp -= value; } }
		event _DMoviePlayerEvents_MouseEnterEventHandler _DMoviePlayerEvents_Event.MouseEnter { add { mouseEnter += value; } remove { mouseEnter -= value; } }
		event _DMoviePlayerEvents_MouseLeaveEventHandler _DMoviePlayerEvents_Event.MouseLeave { add { mouseLeave += value; } remove { mouseLeave -= value; } }

		// Members that the program never calls.
		public bool SnapShot(string strFileName) { throw new NotSupportedException(); }
		public double GetPos() { throw new NotSupportedException(); }
		public void SetPosByMilliSec(double iPos) { throw new NotSupportedException(); }
		public double GetPosByMilliSec() { throw new NotSupportedException(); }
		public void ResizeControl(short iwidth, short iheight) { throw new NotSupportedException(); }
		public void ShowFullScreen(bool iFlag) { throw new NotSupportedException(); }
		public bool ChangePitch(double iPitch) { throw new NotSupportedException(); }
		public bool ChangeTempo(short iTempo) { throw new NotSupportedException(); }
		public bool SnapShot2ImageFile(string strImageFile, short iImageFormat) { throw new NotSupportedException(); }
		public void UnloadFile() { throw new NotSupportedException(); }
		public short MP4GetStreamCount() { throw new NotSupportedException(); }
		public string MP4GetStreamName(short iIndex) { throw new NotSupportedException(); }
		public bool MP4SelectStream(short iStreamIndex) { throw new NotSupportedException(); }
		public void AboutBox() { throw new NotSupportedException(); }
	}
}
