// Plain stand-in for the Windows DirectShow Filter Graph Manager, which is not here (Mono cannot
// create it from its CLSID either, so the player creates it with new). It reads the media's
// header to learn its length and picture size, keeps a clock for the position, and keeps what the
// player sets. Nothing is decoded or shown.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Text;

namespace DirectShowLib
{
    public class FilterGraph : IFilterGraph2, IGraphConfig, IMediaControl, IMediaEventEx, IMediaSeeking, IMediaPosition,
        IVideoWindow, IBasicVideo2, IVideoFrameStep, IBasicAudio
    {
        internal const int S_OK = 0, S_FALSE = 1;
        internal const int E_NOINTERFACE = unchecked((int)0x80004002);
        internal const int E_INVALIDARG = unchecked((int)0x80070057);
        internal const int FileNotFound = unchecked((int)0x80070002);
        internal const int CannotRender = unchecked((int)0x80040218);

        private readonly List<IBaseFilter> filters = new List<IBaseFilter>();
        private readonly Stopwatch clock = new Stopwatch();
        private FilterState state = FilterState.Stopped;
        private double basePosition, rate = 1.0;
        private int volume, balance;

        /// <summary>Length in seconds, seconds per frame and picture size read from the file.</summary>
        internal double Duration, FrameTime;
        internal int Width, Height;

        internal bool HasVideo => Width > 0 && Height > 0;

        /// <summary>
        /// pName is ignored here, so the filter later reports the name it was built with, whereas
        /// the real manager stores the name passed in, made unique, as the filter's name.
        /// </summary>
        public int AddFilter(IBaseFilter pFilter, string pName)
        {
            if (pFilter is NamedFilter named)
                named.Graph = this;
            filters.Add(pFilter);
            return S_OK;
        }

        public int EnumFilters(out IEnumFilters ppEnum)
        {
            ppEnum = new FilterEnumerator(filters.ToArray());
            return S_OK;
        }

        /// <summary>Renders a path or a file: URI: AVI and WAV headers are read, anything else fails.</summary>
        public int RenderFile(string lpcwstrFile, string lpcwstrPlayList)
        {
            string path = lpcwstrFile.StartsWith("file:", StringComparison.OrdinalIgnoreCase) ? new Uri(lpcwstrFile).LocalPath : lpcwstrFile;
            if (!File.Exists(path))
                return FileNotFound;
            if (!ReadHeader(path))
                return CannotRender;
            filters.Insert(0, new NamedFilter(Path.GetFileName(path)));
            if (HasVideo && !filters.Exists(f => f is NamedFilter named && named.IsVideoRenderer))
                AddFilter(new VideoRenderer(), "Video Renderer");
            // This stub adds an audio renderer for every file, even an AVI with no audio stream,
            // where the real manager adds one only for an audio stream.
            AddFilter(new NamedFilter("Default DirectSound Device"), "Default DirectSound Device");
            return S_OK;
        }

        private bool ReadHeader(string path)
        {
            using (BinaryReader reader = new BinaryReader(File.OpenRead(path)))
            {
                if (reader.BaseStream.Length < 12 || Tag(reader) != "RIFF")
                    return false;
                reader.ReadInt32();
                string form = Tag(reader);
                if (form != "AVI " && form != "WAVE")
                    return false;
                double bytesPerSecond = 0, dataBytes = 0;
                while (reader.BaseStream.Length - reader.BaseStream.Position >= 8)
                {
                    string id = Tag(reader);
                    long size = reader.ReadUInt32();
                    long next = reader.BaseStream.Position + size + (size & 1);
                    if (id == "LIST")
                    {
                        reader.ReadInt32();
                        continue;
                    }
                    if (id == "avih" && form == "AVI ")
                    {
                        FrameTime = reader.ReadUInt32() / 1000000.0;
                        reader.ReadBytes(12);
                        Duration = reader.ReadUInt32() * FrameTime;
                        reader.ReadBytes(12);
                        Width = reader.ReadInt32();
                        Height = reader.ReadInt32();
                    }
                    else if (id == "fmt " && form == "WAVE")
                    {
                        reader.ReadBytes(8);
                        bytesPerSecond = reader.ReadUInt32();
                    }
                    else if (id == "data" && form == "WAVE")
                        dataBytes = size;
                    reader.BaseStream.Position = Math.Min(next, reader.BaseStream.Length);
                }
                if (form == "WAVE")
                    Duration = bytesPerSecond > 0 ? dataBytes / bytesPerSecond : 0;
                return form == "WAVE" ? bytesPerSecond > 0 : FrameTime > 0;
            }
        }

        private static string Tag(BinaryReader reader) => Encoding.ASCII.GetString(reader.ReadBytes(4));

        /// <summary>The position: it follows the clock times the rate while running, up to the end.</summary>
        private double Position()
        {
            double position = basePosition + (state == FilterState.Running ? clock.Elapsed.TotalSeconds * rate : 0);
            return Math.Min(position, Duration);
        }

        private int Enter(FilterState next)
        {
            basePosition = Position();
            clock.Restart();
            state = next;
            return S_OK;
        }

        public int Run() => Enter(FilterState.Running);

        public int Pause() => Enter(FilterState.Paused);

        public int Stop() => Enter(FilterState.Stopped);

        /// <summary>
        /// This stub stops at once, while the real call pauses first and stops only once data is
        /// cued.
        /// </summary>
        public int StopWhenReady() => Enter(FilterState.Stopped);

        public int GetState(int msTimeout, out FilterState pfs)
        {
            pfs = state;
            return S_OK;
        }

        /// <summary>
        /// This stub never posts a window message, so the player gets no completion or other graph
        /// events, unlike DirectShow.
        /// </summary>
        public int SetNotifyWindow(IntPtr hwnd, int lMsg, IntPtr lInstanceData) => S_OK;

        /// <summary>
        /// Both flag arguments and pStop are ignored here, and only pCurrent, in 100-nanosecond
        /// units, is turned into seconds.
        /// </summary>
        public int SetPositions(long pCurrent, AMSeekingSeekingFlags dwCurrentFlags, object pStop, AMSeekingSeekingFlags dwStopFlags) => put_CurrentPosition(pCurrent / 10000000.0);

        public int get_Duration(out double plength)
        {
            plength = Duration;
            return S_OK;
        }

        public int get_CurrentPosition(out double pllTime)
        {
            pllTime = Position();
            return S_OK;
        }

        public int put_CurrentPosition(double llTime)
        {
            if (llTime < 0 || llTime > Duration)
                return E_INVALIDARG;
            basePosition = llTime;
            clock.Restart();
            return S_OK;
        }

        public int get_Rate(out double pdRate)
        {
            pdRate = rate;
            return S_OK;
        }

        public int put_Rate(double dRate)
        {
            if (dRate <= 0)
                return E_INVALIDARG;
            basePosition = Position();
            clock.Restart();
            rate = dRate;
            return S_OK;
        }

        public int put_Visible(OABool Visible) => S_OK;

        public int put_Owner(IntPtr Owner) => S_OK;

        public int put_MessageDrain(IntPtr Drain) => S_OK;

        public int put_WindowStyle(WindowStyle WindowStyle) => S_OK;

        public int SetWindowPosition(int Left, int Top, int Width, int Height) => S_OK;

        /// <summary>Answered by a windowed renderer only: a windowless one, or no video, has no such interface.</summary>
        public int GetVideoSize(out int pWidth, out int pHeight)
        {
            bool windowed = HasVideo && !filters.Exists(f => f is NamedFilter named && named.Windowless);
            pWidth = windowed ? Width : 0;
            pHeight = windowed ? Height : 0;
            return windowed ? S_OK : E_NOINTERFACE;
        }

        /// <summary>Moves the given number of frames on and pauses.</summary>
        public int Step(int dwFrames, object pStepObject)
        {
            if (!HasVideo)
                return E_NOINTERFACE;
            Enter(FilterState.Paused);
            basePosition = Math.Min(basePosition + dwFrames * FrameTime, Duration);
            return S_OK;
        }

        public int put_Volume(int lVolume)
        {
            if (lVolume < -10000 || lVolume > 0)
                return E_INVALIDARG;
            volume = lVolume;
            return S_OK;
        }

        public int get_Volume(out int plVolume)
        {
            plVolume = volume;
            return S_OK;
        }

        public int put_Balance(int lBalance)
        {
            if (lBalance < -10000 || lBalance > 10000)
                return E_INVALIDARG;
            balance = lBalance;
            return S_OK;
        }

        public int get_Balance(out int plBalance)
        {
            plBalance = balance;
            return S_OK;
        }

        private class FilterEnumerator : IEnumFilters
        {
            private readonly IBaseFilter[] items;
            private int next;

            public FilterEnumerator(IBaseFilter[] items) => this.items = items;

            public int Next(int cFilters, IBaseFilter[] ppFilter, IntPtr pcFetched)
            {
                int fetched = 0;
                while (fetched < cFilters && next < items.Length)
                    ppFilter[fetched++] = items[next++];
                // pcFetched is ignored in this stub, while the real enumerator writes the fetched
                // count through it when it is not null.
                return fetched == cFilters ? S_OK : S_FALSE;
            }
        }
    }
}
