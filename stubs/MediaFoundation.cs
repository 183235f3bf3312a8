// Stand-in for the MediaFoundation wrapper's EVR types, which are not served here: what the
// player calls to reach the Enhanced Video Renderer's display control.
using System;

namespace MediaFoundation
{
    public interface IMFGetService
    {
        int GetService(Guid guidService, Guid riid, out object ppvObject);
    }

    public static class MFServices
    {
        public static readonly Guid MR_VIDEO_RENDER_SERVICE = new Guid("1092a86c-ab1a-459a-a336-831fbc4d11ff");
    }
}

namespace MediaFoundation.Misc
{
    public class SIZE
    {
        public int cx, cy;
    }

    public class MFRect
    {
        public MFRect(int left, int top, int right, int bottom) { }
    }
}

namespace MediaFoundation.EVR
{
    using MediaFoundation.Misc;

    public class MFVideoNormalizedRect { }

    public interface IMFVideoDisplayControl
    {
        int GetNativeVideoSize(SIZE pszVideo, SIZE pszARVideo);
        int SetVideoWindow(IntPtr hwndVideo);
        int SetVideoPosition(MFVideoNormalizedRect pnrcSource, MFRect prcDest);
    }
}
