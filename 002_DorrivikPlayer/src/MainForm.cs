/*
 * Declares the state of the player's main window: WinForms control fields, DirectShow and Media
 * Foundation interface references, Win32 message and style constants, and P/Invoke entry points
 * into user32 and kernel32. The constructor attaches handlers to the form's own events before
 * calling InitializeComponent, and Dispose releases the components container before the base form.
 * Every COM interface field starts out null and is shared by whichever members fill and use it, so
 * a member that touches one must allow for it being unset. Many public fields hold playback and
 * window state as plain strings, numbers and flags that code outside the form can read.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using System.Windows.Forms;
using DirectShowLib;
using MediaFoundation;

namespace DorrivikPlayer
{
    public partial class MainForm : Form
    {
        /// <summary>
        /// Container for non-control components that need disposal; Dispose checks it for null, so
        /// it may stay unset.
        /// </summary>
        private IContainer components;

        /// <summary>
        /// AccessedThroughProperty records that this field backs the property named in the
        /// attribute, so other code addresses the control by that name without the leading
        /// underscore; every control field that follows uses the same pattern.
        /// </summary>
        [AccessedThroughProperty("StopBTN")]
        private Button _StopBTN;

        [AccessedThroughProperty("OpenFileDialog1")]
        private OpenFileDialog _OpenFileDialog1;

        [AccessedThroughProperty("PlayPauseBTN")]
        private Button _PlayPauseBTN;

        [AccessedThroughProperty("VideoWindowOutPanel")]
        private Panel _VideoWindowOutPanel;

        [AccessedThroughProperty("BottomPanel")]
        private Panel _BottomPanel;

        [AccessedThroughProperty("SeekTimer")]
        private Timer _SeekTimer;

        [AccessedThroughProperty("NowTimeSec")]
        private Label _NowTimeSec;

        [AccessedThroughProperty("TotalTimeSec")]
        private Label _TotalTimeSec;

        [AccessedThroughProperty("RealtimeTimer")]
        private Timer _RealtimeTimer;

        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;

        [AccessedThroughProperty("PopupMenu")]
        private ContextMenuStrip _PopupMenu;
        [AccessedThroughProperty("VideoWidth")]
        private Label _VideoWidth;
        [AccessedThroughProperty("VideoHeight")]
        private Label _VideoHeight;

        [AccessedThroughProperty("OpenFileToolStripMenuItem")]
        private ToolStripMenuItem _OpenFileToolStripMenuItem;

        [AccessedThroughProperty("NowhmsTimer")]
        private Timer _NowhmsTimer;

        [AccessedThroughProperty("TotalhmsTimer")]
        private Timer _TotalhmsTimer;

        [AccessedThroughProperty("ForwardBTN")]
        private Button _ForwardBTN;

        [AccessedThroughProperty("BackwardBTN")]
        private Button _BackwardBTN;

        [AccessedThroughProperty("ForwardTimer")]
        private Timer _ForwardTimer;

        [AccessedThroughProperty("BackwardTimer")]
        private Timer _BackwardTimer;

        [AccessedThroughProperty("OpenURLToolStripMenuItem")]
        private ToolStripMenuItem _OpenURLToolStripMenuItem;

        [AccessedThroughProperty("CloseToolStripMenuItem")]
        private ToolStripMenuItem _CloseToolStripMenuItem;

        [AccessedThroughProperty("ToolStripMenuItem1")]
        private ToolStripSeparator _ToolStripMenuItem1;

        [AccessedThroughProperty("ToolStripMenuItem2")]
        private ToolStripSeparator _ToolStripMenuItem2;

        [AccessedThroughProperty("ScreenSizeToolStripMenuItem")]
        private ToolStripMenuItem _ScreenSizeToolStripMenuItem;

        [AccessedThroughProperty("XHalfSizeToolStripMenuItem")]
        private ToolStripMenuItem _XHalfSizeToolStripMenuItem;

        [AccessedThroughProperty("XNormalSizeToolStripMenuItem")]
        private ToolStripMenuItem _XNormalSizeToolStripMenuItem;

        [AccessedThroughProperty("XOneAndaHalfSizeToolStripMenuItem")]
        private ToolStripMenuItem _XOneAndaHalfSizeToolStripMenuItem;

        [AccessedThroughProperty("XDoubleToolStripMenuItem")]
        private ToolStripMenuItem _XDoubleToolStripMenuItem;

        [AccessedThroughProperty("HalfSizeToolStripMenuItem")]
        private ToolStripMenuItem _HalfSizeToolStripMenuItem;

        [AccessedThroughProperty("NormalSizeToolStripMenuItem")]
        private ToolStripMenuItem _NormalSizeToolStripMenuItem;

        [AccessedThroughProperty("OneAndaHalfSizeToolStripMenuItem")]
        private ToolStripMenuItem _OneAndaHalfSizeToolStripMenuItem;

        [AccessedThroughProperty("DoubleSizeToolStripMenuItem")]
        private ToolStripMenuItem _DoubleSizeToolStripMenuItem;
        [AccessedThroughProperty("VideoFrameRate")]
        private Label _VideoFrameRate;

        [AccessedThroughProperty("FSToolStripMenuItem2")]
        private ToolStripMenuItem _FSToolStripMenuItem2;

        [AccessedThroughProperty("StrFSToolStripMenuItem2")]
        private ToolStripMenuItem _StrFSToolStripMenuItem2;

        [AccessedThroughProperty("AspectToolStripMenuItem")]
        private ToolStripMenuItem _AspectToolStripMenuItem;

        [AccessedThroughProperty("PSToolStripMenuItem")]
        private ToolStripMenuItem _PSToolStripMenuItem;

        [AccessedThroughProperty("ConfigureToolStripMenuItem")]
        private ToolStripMenuItem _ConfigureToolStripMenuItem;

        [AccessedThroughProperty("PlayControlToolStripMenuItem")]
        private ToolStripMenuItem _PlayControlToolStripMenuItem;

        [AccessedThroughProperty("Backward10ToolStripMenuItem")]
        private ToolStripMenuItem _Backward10ToolStripMenuItem;

        [AccessedThroughProperty("Forward10ToolStripMenuItem")]
        private ToolStripMenuItem _Forward10ToolStripMenuItem;

        [AccessedThroughProperty("Backward60ToolStripMenuItem")]
        private ToolStripMenuItem _Backward60ToolStripMenuItem;

        [AccessedThroughProperty("Forward60ToolStripMenuItem")]
        private ToolStripMenuItem _Forward60ToolStripMenuItem;

        [AccessedThroughProperty("Backward300ToolStripMenuItem")]
        private ToolStripMenuItem _Backward300ToolStripMenuItem;

        [AccessedThroughProperty("Forward300ToolStripMenuItem")]
        private ToolStripMenuItem _Forward300ToolStripMenuItem;

        [AccessedThroughProperty("ToolStripMenuItem4")]
        private ToolStripSeparator _ToolStripMenuItem4;

        [AccessedThroughProperty("FSToolStripMenuItem")]
        private ToolStripMenuItem _FSToolStripMenuItem;

        [AccessedThroughProperty("StrFSToolStripMenuItem")]
        private ToolStripMenuItem _StrFSToolStripMenuItem;

        [AccessedThroughProperty("ToolStripMenuItem5")]
        private ToolStripSeparator _ToolStripMenuItem5;

        [AccessedThroughProperty("ProgramInfoToolStripMenuItem")]
        private ToolStripMenuItem _ProgramInfoToolStripMenuItem;

        [AccessedThroughProperty("ExitToolStripMenuItem")]
        private ToolStripMenuItem _ExitToolStripMenuItem;

        [AccessedThroughProperty("SoundControlToolStripMenuItem")]
        private ToolStripMenuItem _SoundControlToolStripMenuItem;

        [AccessedThroughProperty("VolumeUpToolStripMenuItem")]
        private ToolStripMenuItem _VolumeUpToolStripMenuItem;

        [AccessedThroughProperty("VolumeDownToolStripMenuItem")]
        private ToolStripMenuItem _VolumeDownToolStripMenuItem;

        [AccessedThroughProperty("AspectOriginToolStripMenuItem")]
        private ToolStripMenuItem _AspectOriginToolStripMenuItem;

        [AccessedThroughProperty("Aspect43ToolStripMenuItem")]
        private ToolStripMenuItem _Aspect43ToolStripMenuItem;

        [AccessedThroughProperty("Aspect169ToolStripMenuItem")]
        private ToolStripMenuItem _Aspect169ToolStripMenuItem;

        [AccessedThroughProperty("Aspect1610ToolStripMenuItem")]
        private ToolStripMenuItem _Aspect1610ToolStripMenuItem;

        [AccessedThroughProperty("Aspect1851ToolStripMenuItem")]
        private ToolStripMenuItem _Aspect1851ToolStripMenuItem;

        [AccessedThroughProperty("Aspect2351ToolStripMenuItem")]
        private ToolStripMenuItem _Aspect2351ToolStripMenuItem;

        [AccessedThroughProperty("AspectNoToolStripMenuItem")]
        private ToolStripMenuItem _AspectNoToolStripMenuItem;

        [AccessedThroughProperty("AspectComboBox")]
        private ComboBox _AspectComboBox;

        [AccessedThroughProperty("PlayTaskTimer")]
        private Timer _PlayTaskTimer;

        [AccessedThroughProperty("TopMostToolStripMenuItem")]
        private ToolStripMenuItem _TopMostToolStripMenuItem;

        [AccessedThroughProperty("VolVal")]
        private Label _VolVal;

        [AccessedThroughProperty("VideoWindowInPanel")]
        private Panel _VideoWindowInPanel;

        [AccessedThroughProperty("VLMToolStripMenuItem")]
        private ToolStripMenuItem _VLMToolStripMenuItem;

        [AccessedThroughProperty("VRMToolStripMenuItem")]
        private ToolStripMenuItem _VRMToolStripMenuItem;

        [AccessedThroughProperty("VTMToolStripMenuItem")]
        private ToolStripMenuItem _VTMToolStripMenuItem;

        [AccessedThroughProperty("VBMToolStripMenuItem")]
        private ToolStripMenuItem _VBMToolStripMenuItem;

        [AccessedThroughProperty("VPResetToolStripMenuItem")]
        private ToolStripMenuItem _VPResetToolStripMenuItem;

        [AccessedThroughProperty("ToolStripMenuItem6")]
        private ToolStripSeparator _ToolStripMenuItem6;

        [AccessedThroughProperty("ToolStripMenuItem7")]
        private ToolStripSeparator _ToolStripMenuItem7;

        [AccessedThroughProperty("VSPToolStripMenuItem")]
        private ToolStripMenuItem _VSPToolStripMenuItem;

        [AccessedThroughProperty("VSMToolStripMenuItem")]
        private ToolStripMenuItem _VSMToolStripMenuItem;

        [AccessedThroughProperty("VWSPToolStripMenuItem")]
        private ToolStripMenuItem _VWSPToolStripMenuItem;

        [AccessedThroughProperty("VWSMToolStripMenuItem")]
        private ToolStripMenuItem _VWSMToolStripMenuItem;

        [AccessedThroughProperty("VHSPToolStripMenuItem")]
        private ToolStripMenuItem _VHSPToolStripMenuItem;

        [AccessedThroughProperty("VHSMToolStripMenuItem")]
        private ToolStripMenuItem _VHSMToolStripMenuItem;

        [AccessedThroughProperty("VCMToolStripMenuItem")]
        private ToolStripMenuItem _VCMToolStripMenuItem;

        [AccessedThroughProperty("OnTopMostToolStripMenuItem")]
        private ToolStripMenuItem _OnTopMostToolStripMenuItem;

        [AccessedThroughProperty("PlayTopMostToolStripMenuItem")]
        private ToolStripMenuItem _PlayTopMostToolStripMenuItem;

        [AccessedThroughProperty("OffTopMostToolStripMenuItem")]
        private ToolStripMenuItem _OffTopMostToolStripMenuItem;

        [AccessedThroughProperty("PlayStartOriginSizePlayToolStripMenuItem")]
        private ToolStripMenuItem _PlayStartOriginSizePlayToolStripMenuItem;

        [AccessedThroughProperty("BottomPanelTimer")]
        private Timer _BottomPanelTimer;

        [AccessedThroughProperty("BottomBarToolStripMenuItem")]
        private ToolStripMenuItem _BottomBarToolStripMenuItem;

        [AccessedThroughProperty("BVNormalToolStripMenuItem")]
        private ToolStripMenuItem _BVNormalToolStripMenuItem;

        [AccessedThroughProperty("BVFullToolStripMenuItem")]
        private ToolStripMenuItem _BVFullToolStripMenuItem;

        [AccessedThroughProperty("CursorTimer1")]
        private Timer _CursorTimer1;

        [AccessedThroughProperty("CursorTimer2")]
        private Timer _CursorTimer2;

        [AccessedThroughProperty("OSDLabel")]
        private Label _OSDLabel;

        [AccessedThroughProperty("LTimer")]
        private Timer _LTimer;

        [AccessedThroughProperty("LMoveTimer")]
        private Timer _LMoveTimer;

        [AccessedThroughProperty("DMVideoWindow")]
        private DMControl _DMVideoWindow;

        [AccessedThroughProperty("FilterControlToolStripMenuItem")]
        private ToolStripMenuItem _FilterControlToolStripMenuItem;

        [AccessedThroughProperty("ResizeTimer")]
        private Timer _ResizeTimer;

        [AccessedThroughProperty("ToolStripMenuItem12")]
        private ToolStripSeparator _ToolStripMenuItem12;

        [AccessedThroughProperty("ToolStripMenuItem14")]
        private ToolStripSeparator _ToolStripMenuItem14;

        [AccessedThroughProperty("LeftChToolStripMenuItem")]
        private ToolStripMenuItem _LeftChToolStripMenuItem;

        [AccessedThroughProperty("RightChToolStripMenuItem")]
        private ToolStripMenuItem _RightChToolStripMenuItem;

        [AccessedThroughProperty("AllChToolStripMenuItem")]
        private ToolStripMenuItem _AllChToolStripMenuItem;

        [AccessedThroughProperty("MuteToolStripMenuItem")]
        private ToolStripMenuItem _MuteToolStripMenuItem;

        [AccessedThroughProperty("VideoOutputDeviceToolStripMenuItem")]
        private ToolStripMenuItem _VideoOutputDeviceToolStripMenuItem;

        [AccessedThroughProperty("VideoRendererToolStripMenuItem")]
        private ToolStripMenuItem _VideoRendererToolStripMenuItem;

        [AccessedThroughProperty("OverlayMixerToolStripMenuItem")]
        private ToolStripMenuItem _OverlayMixerToolStripMenuItem;

        [AccessedThroughProperty("VideoMixingRenderer7WindowlessToolStripMenuItem")]
        private ToolStripMenuItem _VideoMixingRenderer7WindowlessToolStripMenuItem;

        [AccessedThroughProperty("VideoMixingRenderer9WindowedToolStripMenuItem")]
        private ToolStripMenuItem _VideoMixingRenderer9WindowedToolStripMenuItem;

        [AccessedThroughProperty("VideoMixingRenderer9WindowlessToolStripMenuItem")]
        private ToolStripMenuItem _VideoMixingRenderer9WindowlessToolStripMenuItem;

        [AccessedThroughProperty("EnhancedVideoRendererToolStripMenuItem")]
        private ToolStripMenuItem _EnhancedVideoRendererToolStripMenuItem;

        [AccessedThroughProperty("HaaliVideoRendererToolStripMenuItem")]
        private ToolStripMenuItem _HaaliVideoRendererToolStripMenuItem;

        [AccessedThroughProperty("madVRToolStripMenuItem")]
        private ToolStripMenuItem _madVRToolStripMenuItem;

        [AccessedThroughProperty("PlayPauseToolStripMenuItem")]
        private ToolStripMenuItem _PlayPauseToolStripMenuItem;

        [AccessedThroughProperty("StopToolStripMenuItem")]
        private ToolStripMenuItem _StopToolStripMenuItem;
        [AccessedThroughProperty("FrameStepToolStripMenuItem")]
        private ToolStripMenuItem _FrameStepToolStripMenuItem;

        [AccessedThroughProperty("NormalSpeedToolStripMenuItem")]
        private ToolStripMenuItem _NormalSpeedToolStripMenuItem;

        [AccessedThroughProperty("SlowSpeedToolStripMenuItem")]
        private ToolStripMenuItem _SlowSpeedToolStripMenuItem;

        [AccessedThroughProperty("FastSpeedToolStripMenuItem")]
        private ToolStripMenuItem _FastSpeedToolStripMenuItem;

        [AccessedThroughProperty("ToolStripMenuItem3")]
        private ToolStripSeparator _ToolStripMenuItem3;

        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;

        [AccessedThroughProperty("Panel3")]
        private Panel _Panel3;

        [AccessedThroughProperty("Panel4")]
        private Panel _Panel4;

        [AccessedThroughProperty("Panel6")]
        private Panel _Panel6;

        [AccessedThroughProperty("Nowhms")]
        private Label _Nowhms;

        [AccessedThroughProperty("hmssp")]
        private Label _hmssp;

        [AccessedThroughProperty("Totalhms")]
        private Label _Totalhms;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        [AccessedThroughProperty("상태라벨")]
        private Label _상태라벨;
        [AccessedThroughProperty("SoundTrackBar")]
        private TrackBar _SoundTrackBar;

        [AccessedThroughProperty("SeekTB")]
        private TrackBar _SeekTB;

        [AccessedThroughProperty("이동변수")]
        private TextBox _이동변수;

        [AccessedThroughProperty("Panel5")]
        private Panel _Panel5;

        /// <summary>
        /// DirectShow graph interfaces, each held through a runtime callable wrapper. When several
        /// of these fields hold the same wrapper, Marshal.ReleaseComObject on one releases it for
        /// all of them, so such fields must be cleared together.
        /// </summary>
        private IGraphBuilder GraphBuilder = null;
        private IFilterGraph FilterGraph = null;
        private IFilterGraph2 FilterGraph2 = null;
        private IMediaControl MediaControl = null;
        private IMediaEventEx MediaEventEx = null;
        /// <summary>
        /// IMediaSeeking positions default to 100-nanosecond units, so 10 seconds is 10 ×
        /// 10,000,000 = 100,000,000.
        /// </summary>
        private IMediaSeeking MediaSeeking = null;
        /// <summary>
        /// IMediaPosition reports and takes positions as double seconds, so the same 10 seconds is
        /// 10.0 here; moving a value between the two interfaces needs a factor of 10,000,000.
        /// </summary>
        private IMediaPosition MediaPosition = null;
        private IVideoWindow VideoWindow = null;
        private IBasicVideo BasicVideo = null;
        private IBasicVideo2 BasicVideo2 = null;
        /// <summary>
        /// IVideoFrameStep advances playback by a count of frames rather than by time.
        /// </summary>
        private IVideoFrameStep VideoFrameStep = null;
        /// <summary>
        /// IBasicAudio volume runs from -10000 (silence) to 0 (full) in hundredths of a decibel, so
        /// -600 means 6 dB below full; balance runs from -10000 (left only) to 10000 (right only).
        /// </summary>
        private IBasicAudio BasicAudio = null;
        private IBaseFilter BaseFilter;
        private IGraphConfig GraphConfig = null;
        /// <summary>
        /// Display control from the Media Foundation enhanced video renderer, held apart from the
        /// VMR-9 and VMR-7 interfaces below, which belong to other renderers.
        /// </summary>
        private MediaFoundation.EVR.IMFVideoDisplayControl MFVideoDisplayControl = null;
        /// <summary>
        /// Public, unlike most neighbouring interfaces, so code outside the form can reach the
        /// windowless VMR-9 control directly; the VMR-7 one below is public too.
        /// </summary>
        public IVMRWindowlessControl9 VMRWindowlessControl9 = null;
        private IVMRFilterConfig9 VMRFilterConfig9 = null;
        private IVMRAspectRatioControl9 VMRAspectRatioControl9 = null;
        public IVMRWindowlessControl VMRWindowlessControl = null;
        private IVMRFilterConfig VMRFilterConfig = null;
        private IMixerPinConfig MixerPinConfig = null;
        /// <summary>
        /// Parsed from its literal once, when the type is initialized; a malformed literal would
        /// throw TypeInitializationException on first use of MainForm.
        /// </summary>
        private static readonly Guid FilterGraph_Guid = new Guid("E436EBB3-524F-11CE-9F53-0020AF0BA770");
        /// <summary>
        /// 0x8001 is WM_APP + 1 (WM_APP is 0x8000), a private message number that cannot clash with
        /// system-defined messages.
        /// </summary>
        private const int WM_GRAPHNOTIFY = 0x8001;
        /// <summary>
        /// Win32 window style bits meant to be OR-ed: WS_CHILD | WS_CLIPCHILDREN | WS_CLIPSIBLINGS
        /// is 0x40000000 + 0x02000000 + 0x04000000 = 0x46000000.
        /// </summary>
        private const int WS_CHILD = 0x40000000;
        private const int WS_CLIPCHILDREN = 0x2000000;
        private const int WS_CLIPSIBLINGS = 0x4000000;
        public string FilePathV;
        public string DragDropV = "";
        public long URLSignalPublic = 0L;
        public string URLValPublic;
        public double NewPSLeft = 0.0;
        public double NewPSTop = 0.0;
        public double NewPSWidth = 0.0;
        public double NewPSHeight = 0.0;
        public double F_Left = 0.0;
        public double F_Top = 0.0;
        public double F_Width = 0.0;
        public double F_Height = 0.0;
        /// <summary>
        /// Holds text, not a FormWindowState value; FormWindowState.Normal.ToString() yields
        /// "Normal", so a comparison must use this exact qualified text.
        /// </summary>
        public string F_WindowState = "FormWindowState.Normal";
        public string StrFullV = "";
        /// <summary>
        /// In Win32, sending WM_NCLBUTTONDOWN with HTCAPTION as wParam makes Windows treat a press
        /// as one on the title bar, which starts moving the window; ReleaseCapture must run first
        /// so the control under the mouse gives up its capture.
        /// </summary>
        private const int HTCAPTION = 2;
        private const int WM_NCLBUTTONDOWN = 0xA1;
        public bool BottomPanelTemp = false;
        public double BottomPanelH;
        /// <summary>
        /// Boxed integers held as object: arithmetic needs a cast back to int, and == between two
        /// object fields compares references, not values.
        /// </summary>
        private object OldX = 0;
        private object OldY = 0;
        private object NewX = 0;
        private object NewY = 0;
        private object TimeEX;
        private bool MVHide = false;
        private bool MVShow = false;
        public string CommandV = "";

        private string RzWidth, RzHeight, RzX, RzY;
        /// <summary>
        /// Named after the arguments of IMediaSeeking.SetPositions and stored as object, so the
        /// flag is boxed and must be cast back to AMSeekingSeekingFlags. AbsolutePositioning makes
        /// a given position an absolute time from the start rather than an offset from the current
        /// one; the stop arguments start as null.
        /// </summary>
        private object IMSdwCurrentFlags = AMSeekingSeekingFlags.AbsolutePositioning;
        private object IMSpStop = null;
        private object IMSdwStopFlags = null;
        private double NowTimeSecV;
        /// <summary>
        /// Releases mouse capture from whichever window of the calling thread holds it.
        /// </summary>
        [DllImport("user32", SetLastError = true, CharSet = CharSet.Ansi, ExactSpelling = true)]
        private static extern long ReleaseCapture();

        /// <summary>
        /// Binds to the wide-character SendMessageW; hwnd, wParam, lParam and the result are
        /// pointer-sized, as in a 32-bit or a 64-bit process.
        /// </summary>
        [DllImport("user32", EntryPoint = "SendMessageW", SetLastError = true, CharSet = CharSet.Ansi, ExactSpelling = true)]
        private static extern IntPtr SendMessage(IntPtr hwnd, int uMsg, IntPtr wParam, IntPtr lParam);
        private bool DMRefreshV = false;
        public bool OpenVL = false;
        /// <summary>
        /// Play state kept as a string, starting at "STOP", so any check against it depends on
        /// exact spelling and case.
        /// </summary>
        public string PlayVL = "STOP";
        public bool RefPla = false;
        public bool OpeningV = false;
        private string PlayVLB = "";
        /// <summary>
        /// Subscribes the form's own events before InitializeComponent runs.
        /// </summary>
        public MainForm()
        {
            base.LocationChanged += MainForm_LocationChanged;
            base.FormClosed += MainForm_FormClosed;
            base.Load += MainForm_Load;
            base.Resize += MainForm_Resize;
            base.DragDrop += MainForm_DragDrop;
            base.DragEnter += MainForm_DragEnter;
            base.KeyDown += MainForm_KeyDown;
            base.MouseWheel += MainForm_MouseWheel;
            base.SizeChanged += MainForm_SizeChanged;
            // Because the handlers are already attached, any Resize, SizeChanged or
            // LocationChanged raised while InitializeComponent sets up the form reaches them while
            // controls that method creates later are still null; Load fires only when the form is
            // first shown.
            InitializeComponent();
        }
        /// <summary>
        /// Sets the minimum and maximum working set of the process whose handle is passed;
        /// SetLastError lets Marshal.GetLastWin32Error read the reason after a zero return.
        /// </summary>
        [DllImport("kernel32.dll", SetLastError = true, CharSet = CharSet.Ansi, ExactSpelling = true)]
        private static extern int SetProcessWorkingSetSize(nint process, int minimumWorkingSetSize, int maximumWorkingSetSize);

        /// <summary>
        /// DebuggerNonUserCode makes the debugger step over this method.
        /// </summary>
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // disposing is false when called from a finalizer, where other managed objects may
                // already be finalized, so the container is touched only on an explicit Dispose.
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // Inside finally so the base Form releases its window handle and child controls
                // even if disposing the container throws.
                base.Dispose(disposing);
            }
        }


    }
}
