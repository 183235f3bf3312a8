// Stand-in for the DirectShowLib wrapper of Windows DirectShow, which is not served here: the
// interfaces, enums and helpers the player calls, with the signatures its calls compile against.
using System;
using System.Runtime.InteropServices;

namespace DirectShowLib
{
    /// <summary>
    /// Only False is declared in this stub, while DirectShow's OABool also has True (-1), so no
    /// call compiled against this stub can pass it.
    /// </summary>
    public enum OABool { False = 0 }

    [Flags]
    public enum WindowStyle { Child = 0x40000000, ClipSiblings = 0x04000000 }

    [Flags]
    public enum AMSeekingSeekingFlags { AbsolutePositioning = 1 }

    public enum FilterState { Stopped = 0, Paused = 1, Running = 2 }

    public enum VMRMode { Windowless = 2 }

    public enum VMR9Mode { Windowless = 2 }

    public struct FilterInfo
    {
        public string achName;
    }

    public class DsRect
    {
        /// <summary>
        /// The coordinates are dropped in this stub, while DirectShowLib's DsRect keeps them in its
        /// left, top, right and bottom fields.
        /// </summary>
        public DsRect(int left, int top, int right, int bottom) { }
    }

    public static class DsError
    {
        /// <summary>Throws the exception that a failing HRESULT stands for.</summary>
        public static void ThrowExceptionForHR(int hr)
        {
            if (hr < 0)
                Marshal.ThrowExceptionForHR(hr);
        }
    }

    public interface IBaseFilter
    {
        int QueryFilterInfo(out FilterInfo pInfo);
    }

    public interface IEnumFilters
    {
        int Next(int cFilters, IBaseFilter[] ppFilter, IntPtr pcFetched);
    }

    public interface IFilterGraph
    {
        int AddFilter(IBaseFilter pFilter, string pName);
        int EnumFilters(out IEnumFilters ppEnum);
    }

    public interface IGraphBuilder : IFilterGraph
    {
        int RenderFile(string lpcwstrFile, string lpcwstrPlayList);
    }

    public interface IFilterGraph2 : IGraphBuilder { }

    public interface IGraphConfig { }

    public interface IMediaControl
    {
        int Run();
        int Pause();
        int Stop();
        int StopWhenReady();
        int GetState(int msTimeout, out FilterState pfs);
    }

    public interface IMediaEventEx
    {
        int SetNotifyWindow(IntPtr hwnd, int lMsg, IntPtr lInstanceData);
    }

    public interface IMediaSeeking
    {
        int SetPositions(long pCurrent, AMSeekingSeekingFlags dwCurrentFlags, object pStop, AMSeekingSeekingFlags dwStopFlags);
    }

    public interface IMediaPosition
    {
        int get_Duration(out double plength);
        int get_CurrentPosition(out double pllTime);
        int put_CurrentPosition(double llTime);
        int get_Rate(out double pdRate);
        int put_Rate(double dRate);
    }

    public interface IVideoWindow
    {
        int put_Visible(OABool Visible);
        int put_Owner(IntPtr Owner);
        int put_MessageDrain(IntPtr Drain);
        int put_WindowStyle(WindowStyle WindowStyle);
        int SetWindowPosition(int Left, int Top, int Width, int Height);
    }

    public interface IBasicVideo
    {
        int GetVideoSize(out int pWidth, out int pHeight);
    }

    public interface IBasicVideo2 : IBasicVideo { }

    public interface IVideoFrameStep
    {
        int Step(int dwFrames, object pStepObject);
    }

    public interface IBasicAudio
    {
        int put_Volume(int lVolume);
        int get_Volume(out int plVolume);
        int put_Balance(int lBalance);
        int get_Balance(out int plBalance);
    }

    public interface IMixerPinConfig { }

    public interface IVMRFilterConfig
    {
        int SetRenderingMode(VMRMode Mode);
    }

    public interface IVMRFilterConfig9
    {
        int SetRenderingMode(VMR9Mode Mode);
    }

    public interface IVMRAspectRatioControl9 { }

    public interface IVMRWindowlessControl
    {
        int GetNativeVideoSize(out int lpWidth, out int lpHeight, out int lpARWidth, out int lpARHeight);
        int SetVideoClippingWindow(IntPtr hwnd);
        int SetVideoPosition(DsRect lpSRCRect, DsRect lpDSTRect);
        int RepaintVideo(IntPtr hwnd, IntPtr hdc);
    }

    public interface IVMRWindowlessControl9
    {
        int GetNativeVideoSize(out int lpWidth, out int lpHeight, out int lpARWidth, out int lpARHeight);
        int SetVideoClippingWindow(IntPtr hwnd);
        int SetVideoPosition(DsRect lpSRCRect, DsRect lpDSTRect);
        int RepaintVideo(IntPtr hwnd, IntPtr hdc);
    }
}
