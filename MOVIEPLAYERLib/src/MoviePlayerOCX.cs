/*
 * Exposes the movie player control to .NET as a creatable COM class with ordinary .NET events.
 * Each delegate mirrors one method of _DMoviePlayerEvents, and _DMoviePlayerEvents_Event lists the
 * events built on those delegates. MoviePlayer merges the command interface with the events, and
 * its CoClass attribute makes `new MoviePlayer()` create a MoviePlayerClass. MoviePlayerClass has
 * no managed bodies: the runtime routes every extern method and property to the COM object. It
 * also turns event add and remove calls into connections on the control's _DMoviePlayerEvents
 * connection point. Signatures, marshalling attributes and DispIds here must stay in step with
 * those in the interface file, or calls and events will not line up.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MOVIEPLAYERLib
{
	/// <summary>
	/// Delegates are hidden from COM; they exist only for .NET subscribers, and their parameter
	/// lists match the source methods one to one.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_OnCompletedEventHandler();

	/// <summary>
	/// The double position and the time string are passed as the control sends them; the handler
	/// does no conversion.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_OnPlayingEventHandler(
		double iCurrent, 
		[In][MarshalAs(UnmanagedType.BStr)] string strTime);

	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_ClickEventHandler();

	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_DblClickEventHandler();

	/// <summary>
	/// A handler may change KeyCode, and because it is by reference the new value flows back to the
	/// control.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_KeyDownEventHandler(
		ref short KeyCode, 
		short Shift);

	/// <summary>
	/// Same by-reference rule as KeyDown applies to KeyCode here.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_KeyUpEventHandler(
		ref short KeyCode, 
		short Shift);

	/// <summary>
	/// Button and Shift are 16-bit flag values from the control, while x and y are pixel
	/// coordinates, as the stdole aliases show.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_MouseDownEventHandler(
		short Button, 
		short Shift, 
		[ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
		[ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

	/// <summary>
	/// MouseEnter and MouseLeave carry no arguments, so a handler must track hover state itself if
	/// it needs it.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_MouseEnterEventHandler();

	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_MouseLeaveEventHandler();

	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_MouseMoveEventHandler(
		short Button, 
		short Shift, 
		[ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
		[ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

	[ComVisible(false)]
	public delegate void _DMoviePlayerEvents_MouseUpEventHandler(
		short Button, 
		short Shift, 
		[ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
		[ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

	/// <summary>
	/// The events of _DMoviePlayerEvents as .NET events, one for each method, typed by the
	/// delegates above.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
	public interface _DMoviePlayerEvents_Event
	{
		/// <summary>
		/// Each event name matches a method of _DMoviePlayerEvents, and the runtime pairs them by
		/// that name when it builds the event sink.
		/// </summary>
		event _DMoviePlayerEvents_OnCompletedEventHandler OnCompleted;
		event _DMoviePlayerEvents_OnPlayingEventHandler OnPlaying;
		event _DMoviePlayerEvents_DblClickEventHandler DblClick;
		event _DMoviePlayerEvents_ClickEventHandler Click;
		event _DMoviePlayerEvents_KeyDownEventHandler KeyDown;
		event _DMoviePlayerEvents_KeyUpEventHandler KeyUp;
		event _DMoviePlayerEvents_MouseDownEventHandler MouseDown;
		event _DMoviePlayerEvents_MouseEnterEventHandler MouseEnter;
		event _DMoviePlayerEvents_MouseLeaveEventHandler MouseLeave;
		event _DMoviePlayerEvents_MouseMoveEventHandler MouseMove;
		event _DMoviePlayerEvents_MouseUpEventHandler MouseUp;
	}

	/// <summary>
	/// The coclass interface: the control's methods and properties together with its events.
	/// </summary>
	[Guid("4764E363-C107-4D2E-AEFD-50F8F8122375"), CoClass(typeof(MoviePlayerClass))]
	[ComImport]
	public interface MoviePlayer : _DMoviePlayer, _DMoviePlayerEvents_Event
	{
	}

	/// <summary>
	/// The creatable control class is marked with FControl and has no generated class interface, so
	/// callers reach it only through _DMoviePlayer, MoviePlayer and the event interface. The
	/// ComSourceInterfaces string is a null-separated list ended by a double null, naming
	/// _DMoviePlayerEvents as the only event source.
	/// </summary>
	[Guid("F4A32EAF-F30D-466D-BEC8-F4ED86CAF84E"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("MOVIEPLAYERLib._DMoviePlayerEvents\0\0")]
	[ComImport]
	public class MoviePlayerClass : _DMoviePlayer, MoviePlayer, _DMoviePlayerEvents_Event
	{
		/// <summary>
		/// Every extern member below is implemented by the runtime as a call into the COM object,
		/// and its DispId has to equal the one on _DMoviePlayer.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		public virtual extern void Play();
		/// <summary>
		/// The file name is marshalled as a BSTR in both directions; loading and unloading are done
		/// through the control itself, with UnloadFile for the latter.
		/// </summary>
		[DispId(1)]
		public virtual extern string FileName { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In][param: MarshalAs(UnmanagedType.BStr)] set; }
		[DispId(2)]
		public virtual extern bool UseVideoColor { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(3)]
		public virtual extern bool IsEOFfirstframe { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		public virtual extern void Stop();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		public virtual extern void Pause();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(23)]
		public virtual extern void SetPos(double iPos);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(24)]
		public virtual extern bool SnapShot([In][MarshalAs(UnmanagedType.BStr)] string strFileName);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		public virtual extern double GetPos();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(26)]
		public virtual extern void SetPosByMilliSec(double iPos);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		public virtual extern double GetPosByMilliSec();
		/// <summary>
		/// Width and height are shorts, so a caller holding int sizes must cast them, and values
		/// above 32767 do not fit.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(28)]
		public virtual extern void ResizeControl(short iwidth, short iheight);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(29)]
		public virtual extern void ShowFullScreen(bool iFlag);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(30)]
		public virtual extern bool ChangePitch(double iPitch);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(31)]
		public virtual extern bool ChangeTempo(short iTempo);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		public virtual extern bool SnapShot2ImageFile([In][MarshalAs(UnmanagedType.BStr)] string strImageFile, short iImageFormat);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(33)]
		public virtual extern bool ChangeBrightness(short iValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(34)]
		public virtual extern bool ChangeInvertColor(bool bValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(35)]
		public virtual extern bool ChangeHue(short iR, short iG, short iB);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(36)]
		public virtual extern bool ChangeLightness(short iR, short iG, short iB);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(37)]
		public virtual extern bool ChangeContrast(short iValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(38)]
		public virtual extern bool ChangeSaturate(short iValue);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(39)]
		public virtual extern void UnloadFile();
		/// <summary>
		/// The count returned here bounds the index used by MP4GetStreamName and MP4SelectStream.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(40)]
		public virtual extern short MP4GetStreamCount();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(41)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string MP4GetStreamName(short iIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(42)]
		public virtual extern bool MP4SelectStream(short iStreamIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-552)]
		public virtual extern void AboutBox();
		/// <summary>
		/// Adding the first handler to any of these events makes the runtime connect a sink to the
		/// control, and the sink then raises the matching event for each callback.
		/// </summary>
		public virtual extern event _DMoviePlayerEvents_OnCompletedEventHandler OnCompleted;
		public virtual extern event _DMoviePlayerEvents_OnPlayingEventHandler OnPlaying;
		public virtual extern event _DMoviePlayerEvents_DblClickEventHandler DblClick;
		public virtual extern event _DMoviePlayerEvents_ClickEventHandler Click;
		public virtual extern event _DMoviePlayerEvents_KeyDownEventHandler KeyDown;
		public virtual extern event _DMoviePlayerEvents_KeyUpEventHandler KeyUp;
		public virtual extern event _DMoviePlayerEvents_MouseDownEventHandler MouseDown;
		public virtual extern event _DMoviePlayerEvents_MouseEnterEventHandler MouseEnter;
		public virtual extern event _DMoviePlayerEvents_MouseLeaveEventHandler MouseLeave;
		public virtual extern event _DMoviePlayerEvents_MouseMoveEventHandler MouseMove;
		public virtual extern event _DMoviePlayerEvents_MouseUpEventHandler MouseUp;
	}
}
