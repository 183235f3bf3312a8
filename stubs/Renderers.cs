// Plain stand-ins for the DirectShow renderer filters that 영상 출력 장치 lists (Windows only). They
// carry their names into the graph; the windowless ones answer the video's native size from the
// file the graph rendered and keep the window calls. Nothing is drawn.
using System;
using MediaFoundation;
using MediaFoundation.EVR;
using MediaFoundation.Misc;

namespace DirectShowLib
{
    /// <summary>A filter known by its name: the source, the audio renderer, and the base of each video renderer.</summary>
    public class NamedFilter : IBaseFilter
    {
        private readonly string name;
        internal FilterGraph Graph;
        internal bool Windowless;

        internal NamedFilter(string name) => this.name = name;

        internal virtual bool IsVideoRenderer => false;

        public int QueryFilterInfo(out FilterInfo pInfo)
        {
            pInfo = new FilterInfo { achName = name };
            return FilterGraph.S_OK;
        }

        /// <summary>The native size of the rendered video; zero when there is none.</summary>
        internal int NativeSize(out int width, out int height)
        {
            bool video = Graph != null && Graph.HasVideo;
            width = video ? Graph.Width : 0;
            height = video ? Graph.Height : 0;
            return FilterGraph.S_OK;
        }
    }

    public class VideoRendererFilter : NamedFilter
    {
        internal VideoRendererFilter(string name) : base(name) { }

        internal override bool IsVideoRenderer => true;

        public int SetVideoClippingWindow(IntPtr hwnd) => FilterGraph.S_OK;

        public int SetVideoPosition(DsRect lpSRCRect, DsRect lpDSTRect) => FilterGraph.S_OK;

        public int RepaintVideo(IntPtr hwnd, IntPtr hdc) => FilterGraph.S_OK;

        public int GetNativeVideoSize(out int lpWidth, out int lpHeight, out int lpARWidth, out int lpARHeight)
        {
            NativeSize(out lpWidth, out lpHeight);
            lpARWidth = lpWidth;
            lpARHeight = lpHeight;
            return FilterGraph.S_OK;
        }
    }

    public class VideoRenderer : VideoRendererFilter
    {
        public VideoRenderer() : base("Video Renderer") { }
    }

    public class OverlayMixer : VideoRendererFilter, IMixerPinConfig
    {
        public OverlayMixer() : base("Overlay Mixer2") { }
    }

    public class VideoMixingRenderer : VideoRendererFilter, IVMRFilterConfig, IVMRWindowlessControl
    {
        public VideoMixingRenderer() : base("Video Mixing Renderer") { }

        public int SetRenderingMode(VMRMode Mode)
        {
            Windowless = Mode == VMRMode.Windowless;
            return FilterGraph.S_OK;
        }
    }

    public class VideoMixingRenderer9 : VideoRendererFilter, IVMRFilterConfig9, IVMRAspectRatioControl9, IVMRWindowlessControl9
    {
        public VideoMixingRenderer9() : base("Video Mixing Renderer 9") { }

        public int SetRenderingMode(VMR9Mode Mode)
        {
            Windowless = Mode == VMR9Mode.Windowless;
            return FilterGraph.S_OK;
        }
    }

    public class HaaliVideoRenderer : VideoRendererFilter
    {
        public HaaliVideoRenderer() : base("Haali Video Renderer") { }
    }

    public class MadVR : VideoRendererFilter
    {
        public MadVR() : base("madVR") { }
    }
}

namespace MediaFoundation.EVR
{
    using DirectShowLib;

    /// <summary>The Enhanced Video Renderer: always windowless, its display control reached as a service.</summary>
    public class EnhancedVideoRenderer : VideoRendererFilter, IMFGetService, IMFVideoDisplayControl
    {
        public EnhancedVideoRenderer() : base("Enhanced Video Renderer") => Windowless = true;

        public int GetService(Guid guidService, Guid riid, out object ppvObject)
        {
            bool known = guidService == MFServices.MR_VIDEO_RENDER_SERVICE && riid == typeof(IMFVideoDisplayControl).GUID;
            ppvObject = known ? this : null;
            return known ? FilterGraph.S_OK : FilterGraph.E_NOINTERFACE;
        }

        public int GetNativeVideoSize(SIZE pszVideo, SIZE pszARVideo) => NativeSize(out pszVideo.cx, out pszVideo.cy);

        public int SetVideoWindow(IntPtr hwndVideo) => FilterGraph.S_OK;

        public int SetVideoPosition(MFVideoNormalizedRect pnrcSource, MFRect prcDest) => FilterGraph.S_OK;
    }
}
