/*
 * Declares the two COM dispatch interfaces of an ActiveX movie player control, so .NET code can
 * drive it through late-bound IDispatch calls. _DMoviePlayer carries the commands and properties
 * the host calls: load, play, seek, snapshot, picture adjustments and stream selection.
 * _DMoviePlayerEvents is the outgoing interface the control calls back on for playback progress
 * and input. Each member is matched to the control by its DispId, so a DispId must equal the
 * control's own for that member, whatever the member is named here.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MOVIEPLAYERLib
{
	/// <summary>
	/// Source interface for the control's events; the runtime implements it on a sink and turns
	/// each call into a .NET event.
	/// </summary>
	[Guid("18AA3404-79CB-4333-82CE-A9815E8115DB"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DMoviePlayerEvents
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void OnCompleted();
		/// <summary>
		/// [In] means strTime only travels from the control to the handler.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void OnPlaying(double iCurrent, [In][MarshalAs(UnmanagedType.BStr)] string strTime);
		/// <summary>
		/// Negative DispIds are the ids OLE reserves for stock members, so containers treat these
		/// as the standard click, key and mouse events.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-601)]
		void DblClick();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-600)]
		void Click();
		/// <summary>
		/// KeyCode is by reference, so a handler may overwrite it and the new value is returned to
		/// the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-602)]
		void KeyDown(ref short KeyCode, short Shift);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);
		/// <summary>
		/// The stdole aliases mark x and y as pixel coordinates.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-605)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void MouseEnter();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		void MouseLeave();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-606)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-607)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
	}

	/// <summary>
	/// Hidden dispatch interface holding the commands and properties a host calls on the control.
	/// </summary>
	[Guid("4764E363-C107-4D2E-AEFD-50F8F8122375"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DMoviePlayer
	{
		/// <summary>
		/// The properties take DispIds below the methods; their real numbers are not known.
		/// </summary>
		[DispId(1)]
		string FileName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(2)]
		bool UseVideoColor { get; set; }
		[DispId(3)]
		bool IsEOFfirstframe { get; set; }
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		void Play();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		void Stop();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		void Pause();
		/// <summary>
		/// SetPos and SetPosByMilliSec both take a double; only the second names its unit.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(23)]
		void SetPos(double iPos);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(24)]
		bool SnapShot([In][MarshalAs(UnmanagedType.BStr)] string strFileName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		double GetPos();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(26)]
		void SetPosByMilliSec(double iPos);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		double GetPosByMilliSec();
		/// <summary>
		/// Both sizes are 16-bit, so the largest value is 32767; a width of 40000 cannot be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(28)]
		void ResizeControl(short iwidth, short iheight);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(29)]
		void ShowFullScreen(bool iFlag);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(30)]
		bool ChangePitch(double iPitch);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(31)]
		bool ChangeTempo(short iTempo);
		/// <summary>
		/// iImageFormat is a 16-bit code whose values the control defines.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		bool SnapShot2ImageFile([In][MarshalAs(UnmanagedType.BStr)] string strImageFile, short iImageFormat);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(33)]
		bool ChangeBrightness(short iValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(34)]
		bool ChangeInvertColor(bool bValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(35)]
		bool ChangeHue(short iR, short iG, short iB);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(36)]
		bool ChangeLightness(short iR, short iG, short iB);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(37)]
		bool ChangeContrast(short iValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(38)]
		bool ChangeSaturate(short iValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(39)]
		void UnloadFile();
		/// <summary>
		/// The count of streams returned here bounds the indexes for MP4GetStreamName and
		/// MP4SelectStream.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(40)]
		short MP4GetStreamCount();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(41)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string MP4GetStreamName(short iIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(42)]
		bool MP4SelectStream(short iStreamIndex);
		/// <summary>
		/// DispId -552 is the stock about-box id that containers use for their About command.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-552)]
		void AboutBox();
	}
}
