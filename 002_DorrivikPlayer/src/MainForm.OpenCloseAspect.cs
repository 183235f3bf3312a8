/*
 * Tears down and rebuilds the playback session of MainForm, and handles the aspect and
 * video-offset menus. CloseDirectShowMediaFoundation stops the timers, resets the display labels
 * and releases the graph's COM interface fields one at a time, each in its own try block.
 * OpenFileToolStripMenuItem_Click takes a path from one of several pending sources or from a file
 * dialog, and closes any open session first. It then calls OpenDirectShowMediaFoundation, attaches
 * the video window to DMVideoWindow, restores volume, balance, position and play state, and only
 * then enables the timers. OpeningV blocks reentry and OpenVL records whether a close is due. The
 * aspect handlers keep AspectComboBox.Text and seven menu check marks in step, and the offset
 * handlers change the NewPS values that MainForm_Resize uses to place VideoWindowInPanel.
 */
#pragma warning disable 1591

using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace DorrivikPlayer
{
    public partial class MainForm : System.Windows.Forms.Form
    {
        /// <summary>
        /// Returns the form to its idle state: timers off, labels zeroed and COM fields released.
        /// Every release sits in its own try block, so a failure on one interface does not stop the
        /// remaining releases, and nothing is thrown to the caller. OpenFileToolStripMenuItem_Click
        /// calls it before opening a new file and again from its catch block.
        /// CloseToolStripMenuItem_Click calls it when OpenVL is set.
        /// </summary>
        private void CloseDirectShowMediaFoundation()
        {
            // The count is read once before the loop, and item 0 is removed on each pass because
            // the remaining items shift down after every RemoveAt. With 3 items the loop runs for
            // index 0, 1 and 2 and empties the menu. An empty menu gives lastIndex -1, so the loop
            // does not run.
            int lastIndex = this.FilterControlToolStripMenuItem.DropDownItems.Count - 1;
            int index = 0;
            while (index <= lastIndex)
            {
                this.FilterControlToolStripMenuItem.DropDownItems.RemoveAt(0);
                checked { ++index; }
            }

            // Timers are disabled and the seek bar is locked before any interface is released.
            // OpenFileToolStripMenuItem_Click enables the same set again only after playback has
            // started.
            this.DMVideoWindow.Visible = false;
            this.NowhmsTimer.Enabled = false;
            this.TotalhmsTimer.Enabled = false;
            this.PlayTaskTimer.Enabled = false;
            this.ResizeTimer.Enabled = false;
            this.CursorTimer1.Enabled = false;
            this.CursorTimer2.Enabled = false;
            this.SeekTimer.Enabled = false;
            this.SeekTB.Enabled = false;
            // Restores the mouse cursor if it was hidden. Windows counts Cursor.Hide and
            // Cursor.Show calls, so Show is called only when MVHide shows that a Hide is
            // outstanding. Both flags are then left in the shown state.
            if (!this.MVShow)
            {
                if (this.MVHide)
                    System.Windows.Forms.Cursor.Show();
                this.MVShow = true;
                this.MVHide = false;
            }

            // The play button, status, time and size labels go back to their idle values.
            // VideoWidth and VideoHeight return to "0", which MainForm_Resize treats as no known
            // video size.
            this.TimeEX = 0;
            this.PlayPauseBTN.Text = "재생";
            this.PlayVL = "STOP";
            this.상태라벨.Text = "준비";
            this.SeekTB.Value = 0;
            this.NowTimeSec.Text = "0";
            this.TotalTimeSec.Text = "0";
            this.Nowhms.Text = "00:00:00";
            this.Totalhms.Text = "00:00:00";
            this.VideoWidth.Text = "0";
            this.VideoHeight.Text = "0";
            try
            {
                // The graph is stopped first, so it is no longer running while its interfaces are
                // released below. If the call fails, the catch absorbs the error.
                this.MediaControl.Stop();
            }
            catch (System.Exception ex)
            {
                // Records and at once clears the VB error state, so the exception is otherwise
                // ignored. The same pattern follows every release below.
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                // Each interface is released and then its field is set to null, so a later close
                // or open finds no stale reference. If the release throws, the assignment is
                // skipped and the field keeps its old value.
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.GraphBuilder);
                GraphBuilder = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.FilterGraph);
                FilterGraph = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.FilterGraph2);
                FilterGraph2 = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.MediaSeeking);
                this.MediaSeeking = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.MediaPosition);
                this.MediaPosition = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.BasicVideo);
                BasicVideo = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.BasicVideo2);
                BasicVideo2 = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VideoFrameStep);
                this.VideoFrameStep = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.BasicAudio);
                BasicAudio = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.BaseFilter);
                BaseFilter = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.GraphConfig);
                GraphConfig = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                // The Media Foundation display control and the VMR9 and VMR7 interfaces are each
                // released in turn, independent of which one was set.
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.MFVideoDisplayControl);
                MFVideoDisplayControl = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VMRWindowlessControl9);
                VMRWindowlessControl9 = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VMRFilterConfig9);
                VMRFilterConfig9 = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VMRAspectRatioControl9);
                VMRAspectRatioControl9 = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VMRWindowlessControl);
                VMRWindowlessControl = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VMRFilterConfig);
                VMRFilterConfig = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.MixerPinConfig);
                MixerPinConfig = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                // MediaControl, MediaEventEx and VideoWindow come last because each needs a call
                // before its release. ThrowExceptionForHR turns a failing HRESULT into an
                // exception, so in that case the release and the null assignment are skipped.
                int hr = this.MediaControl.StopWhenReady();
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.MediaControl);
                MediaControl = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                // Passing IntPtr.Zero as the window removes DMVideoWindow as the target for
                // WM_GRAPHNOTIFY, so no graph events are posted to it after the interface is gone.
                int hr = this.MediaEventEx.SetNotifyWindow(System.IntPtr.Zero, MainForm.WM_GRAPHNOTIFY, System.IntPtr.Zero);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.MediaEventEx);
                MediaEventEx = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try
            {
                // The video window is hidden before its release; the Refresh below then repaints
                // DMVideoWindow.
                int hr = this.VideoWindow.put_Visible(global::DirectShowLib.OABool.False);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.VideoWindow);
                VideoWindow = null;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            this.DMVideoWindow.Refresh();
            // OpenVL false tells CloseToolStripMenuItem_Click and the next open that nothing needs
            // closing.
            this.OpenVL = false;
            // On NT-based Windows, passing -1 as both the minimum and the maximum to
            // SetProcessWorkingSetSize asks the system to trim the process working set once the
            // graph is released.
            if (System.Environment.OSVersion.Platform == System.PlatformID.Win32NT)
                MainForm.SetProcessWorkingSetSize(global::System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1);
        }

        /// <summary>
        /// Opens a media file and starts playback. The path comes from the first source that is
        /// set, in this order: URLValPublic when URLSignalPublic is 1, then DragDropV, then
        /// CommandV, then FilePathV when DMRefreshV is set, and otherwise the file dialog. Each of
        /// the first four is consumed by clearing its flag or string. The chosen path is carried in
        /// OpenFileDialog1.FileName for the rest of the method.
        /// </summary>
        private void OpenFileToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            if (URLSignalPublic == 1L)
            {
                this.URLSignalPublic = 0L;
                this.OpenFileDialog1.FileName = this.URLValPublic;
            }
            else if (Operators.CompareString(this.DragDropV, "", false) != 0)
            {
                this.OpenFileDialog1.FileName = this.DragDropV;
                this.DragDropV = "";
            }
            else if (Operators.CompareString(this.CommandV, "", false) != 0)
            {
                this.OpenFileDialog1.FileName = this.CommandV;
                this.CommandV = "";
            }
            else if (this.DMRefreshV)
            {
                this.OpenFileDialog1.FileName = this.FilePathV;
                this.DMRefreshV = false;
            }
            else
            {
                // FileName is cleared before ShowDialog, so a cancelled dialog leaves it empty and
                // the method returns before OpeningV is touched. The filter holds label and
                // pattern pairs separated by '|', giving four choices.
                this.OpenFileDialog1.FileName = "";
                this.OpenFileDialog1.Filter = "지원하는 파일|*.3gp;*.asf;*.avi;*.flv;*.k3g;*.mkv;*.mov;*.mp4;*.mpg;*.mpeg;*.rm;*.rmvb;*.skm;*.tp;*.ts;*.wmv;*.aac;*.ac3;*.dts;*.flac;*.m4a;*.mid;*.midi;*.mp2;*.mp3;*.ogg;*.ra;*.ram;*.wav;*.wma;|비디오 파일|*.3gp;*.asf;*.avi;*.flv;*.k3g;*.mkv;*.mov;*.mp4;*.mpg;*.mpeg;*.rm;*.rmvb;*.skm;*.tp;*.ts;*.wmv;|오디오 파일|*.aac;*.ac3;*.dts;*.flac;*.m4a;*.mid;*.midi;*.mp2;*.mp3;*.ogg;*.ra;*.ram;*.wav;*.wma;|모든 파일|*.*";
                this.OpenFileDialog1.ShowDialog();
                if (Operators.CompareString(this.OpenFileDialog1.FileName, "", false) == 0)
                    return;
            }

            // OpeningV blocks a second open, or a close, while this one is running. It is cleared
            // only at the end of the method, after the try block.
            if (this.OpeningV)
                return;
            this.OpeningV = true;
            // Any session that is still open is torn down before FilePathV is replaced, so the old
            // graph's interfaces are released before new ones are assigned.
            if (this.OpenVL)
                this.CloseDirectShowMediaFoundation();
            this.FilePathV = this.OpenFileDialog1.FileName;
            try
            {
                // Everything from here runs inside one try. Any exception jumps to the catch,
                // which closes the session again and restores the idle title and panel sizes. That
                // includes an HRESULT failure raised through ThrowExceptionForHR and an overflow
                // in a checked conversion.
                this.DMVideoWindow.Visible = true;
                this.OpenDirectShowMediaFoundation();
                // Graph events are routed to DMVideoWindow as WM_GRAPHNOTIFY messages. The video
                // window becomes a clipped child of DMVideoWindow that fills its client area, and
                // DMVideoWindow is set as its message drain.
                this.MediaEventEx.SetNotifyWindow(this.DMVideoWindow.Handle, MainForm.WM_GRAPHNOTIFY, System.IntPtr.Zero);
                this.VideoWindow.put_Owner(this.DMVideoWindow.Handle);
                this.VideoWindow.put_MessageDrain(this.DMVideoWindow.Handle);
                this.VideoWindow.put_WindowStyle(global::DirectShowLib.WindowStyle.Child | global::DirectShowLib.WindowStyle.ClipSiblings);
                this.VideoWindow.SetWindowPosition(0, 0, this.DMVideoWindow.Width, this.DMVideoWindow.Height);
                // The video size is taken from BasicVideo first. If both labels are still "0", the
                // VMR7, VMR9 and Media Foundation controls are asked in that order. Each non-null
                // one overwrites the labels, so the last available one wins.
                if (this.BasicVideo != null)
                {
                    int width;
                    int height;
                    this.BasicVideo.GetVideoSize(out width, out height);
                    this.VideoHeight.Text = Conversions.ToString(height);
                    this.VideoWidth.Text = Conversions.ToString(width);
                }
                if (this.VideoWidth.Text.Equals("0") & this.VideoHeight.Text.Equals("0"))
                {
                    if (this.VMRWindowlessControl != null)
                    {
                        int width;
                        int height;
                        int aspectWidth;
                        int aspectHeight;
                        this.VMRWindowlessControl.GetNativeVideoSize(out width, out height, out aspectWidth, out aspectHeight);
                        this.VideoHeight.Text = Conversions.ToString(height);
                        this.VideoWidth.Text = Conversions.ToString(width);
                    }
                    if (this.VMRWindowlessControl9 != null)
                    {
                        int width;
                        int height;
                        int aspectWidth;
                        int aspectHeight;
                        this.VMRWindowlessControl9.GetNativeVideoSize(out width, out height, out aspectWidth, out aspectHeight);
                        this.VideoHeight.Text = Conversions.ToString(height);
                        this.VideoWidth.Text = Conversions.ToString(width);
                    }
                    if (this.MFVideoDisplayControl != null)
                    {
                        MediaFoundation.Misc.SIZE size = new MediaFoundation.Misc.SIZE();
                        this.MFVideoDisplayControl.GetNativeVideoSize(size, null);
                        this.VideoWidth.Text = Conversions.ToString(size.cx);
                        this.VideoHeight.Text = Conversions.ToString(size.cy);
                    }
                }
                // Two empty labels are mapped back to "0", so MainForm_Resize and the size check
                // below compare against a single idle value.
                if (this.VideoWidth.Text.Equals("") & this.VideoHeight.Text.Equals(""))
                {
                    this.VideoWidth.Text = "0";
                    this.VideoHeight.Text = "0";
                }
                // The title is the file name after the last backslash, plus the version. InStrRev
                // gives the 1-based position of that backslash, or 0 if there is none. For
                // "C:\v\a.mp4" it returns 5, and Mid from 6 yields "a.mp4"; a path with no
                // backslash is shown whole.
                this.Text = Strings.Mid(this.OpenFileDialog1.FileName, checked(Strings.InStrRev(this.OpenFileDialog1.FileName, "\\", -1, Microsoft.VisualBasic.CompareMethod.Binary) + 1)) + " - Dorrivik Player v" + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Major) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Minor) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Build) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Revision);
                // Maps the slider value, divided by 100, to BasicAudio volume in hundredths of a
                // decibel. The fraction is squeezed into [1e-5, 1] so the logarithm never gets
                // zero, then converted as 20·log10 and multiplied by 100. A slider value of 0
                // gives -10000 and 100 gives 0. A value of 50 gives a level of 0.500005, about
                // -6.02 dB, so -602.
                if (!this.MuteToolStripMenuItem.Checked)
                {
                    this.VolVal.Text = Conversions.ToString(this.SoundTrackBar.Value);
                    double fraction = Conversions.ToDouble(this.VolVal.Text) / 100.0;
                    double scaled = fraction * (1.0 - Math.Pow(10.0, -5.0));
                    double level = scaled + Math.Pow(10.0, -5.0);
                    double decibels = Math.Log10(level) * 20.0;
                    int volume = checked((int)Math.Round(100.0 * decibels));
                    this.BasicAudio.put_Volume(volume);
                }
                else if (this.MuteToolStripMenuItem.Checked)
                {
                    // -10000 is the lowest volume BasicAudio accepts, and it serves here as mute.
                    this.BasicAudio.put_Volume(-10000);
                }
                // Balance follows the checked channel item: 0 is centred, -10000 is full left and
                // 10000 is full right. If none of the three is checked, no put_Balance call is
                // made.
                if (this.AllChToolStripMenuItem.Checked)
                {
                    this.BasicAudio.put_Balance(0);
                }
                else if (this.LeftChToolStripMenuItem.Checked)
                {
                    this.BasicAudio.put_Balance(-10000);
                }
                else if (this.RightChToolStripMenuItem.Checked)
                {
                    this.BasicAudio.put_Balance(10000);
                }
                // A stored position is restored by converting seconds to 100-nanosecond units; for
                // example, 12.5 s becomes 125000000. The current and stop flags come from
                // IMSdwCurrentFlags and IMSdwStopFlags, and the stop position from IMSpStop.
                if (this.NowTimeSecV != 0.0)
                {
                    this.MediaSeeking.SetPositions(checked((long)Math.Round(this.NowTimeSecV * 10000000.0)), (global::DirectShowLib.AMSeekingSeekingFlags)Conversions.ToInteger(this.IMSdwCurrentFlags), this.IMSpStop, (global::DirectShowLib.AMSeekingSeekingFlags)Conversions.ToInteger(this.IMSdwStopFlags));
                }
                // A non-zero NowTimeSecV is cleared after use unless the path ends in ".avs"
                // (compared in lower case), in which case it is kept. When it was zero, or the
                // file is .avs, the size may be reset. That happens only for a non-maximized,
                // sizable window with a known video size, through
                // NormalSizeToolStripMenuItem_Click, and only if
                // PlayStartOriginSizePlayToolStripMenuItem is checked.
                if (!(this.NowTimeSecV == 0.0 | Operators.CompareString(Strings.LCase(Strings.Right(this.FilePathV, 4)), ".avs", false) == 0))
                    this.NowTimeSecV = 0.0;
                else if (this.WindowState != System.Windows.Forms.FormWindowState.Maximized)
                {
                    if (this.FormBorderStyle == System.Windows.Forms.FormBorderStyle.Sizable && Operators.CompareString(this.VideoWidth.Text, "0", false) != 0 && Operators.CompareString(this.VideoHeight.Text, "0", false) != 0 && this.PlayStartOriginSizePlayToolStripMenuItem.Checked)
                        this.NormalSizeToolStripMenuItem_Click(null, null);
                }
                // PlayVLB holds a requested state for this open: "PLAY" runs the graph, "PAUSE"
                // pauses it and "STOP" stops it. Any other non-empty value issues no call. It is
                // cleared after one use, and when it is empty the file simply starts running.
                if (Operators.CompareString(this.PlayVLB, "", false) != 0)
                {
                    if (Operators.CompareString(this.PlayVLB, "PLAY", false) == 0)
                    {
                        int hr = this.MediaControl.Run();
                        global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                    }
                    else if (Operators.CompareString(this.PlayVLB, "PAUSE", false) == 0)
                    {
                        int hr = this.MediaControl.Pause();
                        global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                    }
                    else if (Operators.CompareString(this.PlayVLB, "STOP", false) == 0)
                    {
                        int hr = this.MediaControl.Stop();
                        global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                    }
                    this.PlayVLB = "";
                }
                else
                {
                    int hr = this.MediaControl.Run();
                    global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                }
                // Timers and the seek bar are enabled only once the requested play state is
                // reached without an exception. On failure, the close in the catch leaves them
                // off.
                this.NowhmsTimer.Enabled = true;
                this.TotalhmsTimer.Enabled = true;
                this.PlayTaskTimer.Enabled = true;
                this.ResizeTimer.Enabled = true;
                this.CursorTimer1.Enabled = true;
                this.CursorTimer2.Enabled = true;
                this.SeekTimer.Enabled = true;
                this.SeekTB.Enabled = true;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                // The stored position is dropped so it is not applied to the next file. The form
                // then returns to the same idle title and panel sizes that
                // CloseToolStripMenuItem_Click sets.
                this.NowTimeSecV = 0.0;
                this.CloseDirectShowMediaFoundation();
                this.Text = "Dorrivik Player v" + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Major) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Minor) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Build) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Revision);
                this.VideoWindowInPanel.Width = this.VideoWindowOutPanel.Width;
                this.VideoWindowInPanel.Height = this.VideoWindowOutPanel.Height;
                this.DMVideoWindow.Width = this.VideoWindowInPanel.Width;
                this.DMVideoWindow.Height = this.VideoWindowInPanel.Height;
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            // These lines run after either outcome. Focus moves to BottomPanel and the reentry
            // guard is released. OpenVL is set true even when the catch ran, so the next open or
            // close calls CloseDirectShowMediaFoundation first.
            this.BottomPanel.Focus();
            this.OpeningV = false;
            this.OpenVL = true;
        }

        /// <summary>
        /// Closes the current file unless an open is in progress. It then restores the version-only
        /// title and sizes VideoWindowInPanel and DMVideoWindow to fill VideoWindowOutPanel. The
        /// title and panel reset run even when nothing was open.
        /// </summary>
        private void CloseToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            if (this.OpeningV)
                return;
            if (this.OpenVL)
                this.CloseDirectShowMediaFoundation();
            this.Text = "Dorrivik Player v" + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Major) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Minor) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Build) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Revision);
            this.VideoWindowInPanel.Width = this.VideoWindowOutPanel.Width;
            this.VideoWindowInPanel.Height = this.VideoWindowOutPanel.Height;
            this.DMVideoWindow.Width = this.VideoWindowInPanel.Width;
            this.DMVideoWindow.Height = this.VideoWindowInPanel.Height;
        }

        /// <summary>
        /// Mirrors the combo box text onto the seven aspect menu items so that exactly one is
        /// checked. Text that matches none of the seven names returns without changing any check
        /// mark.
        /// </summary>
        private void AspectComboBox_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(this.AspectComboBox.Text, "AspectOrigin", false) == 0)
            {
                this.AspectOriginToolStripMenuItem.Checked = true;
                this.Aspect43ToolStripMenuItem.Checked = false;
                this.Aspect169ToolStripMenuItem.Checked = false;
                this.Aspect1610ToolStripMenuItem.Checked = false;
                this.Aspect1851ToolStripMenuItem.Checked = false;
                this.Aspect2351ToolStripMenuItem.Checked = false;
                this.AspectNoToolStripMenuItem.Checked = false;
            }
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect43", false) == 0)
            {
                this.AspectOriginToolStripMenuItem.Checked = false;
                this.Aspect43ToolStripMenuItem.Checked = true;
                this.Aspect169ToolStripMenuItem.Checked = false;
                this.Aspect1610ToolStripMenuItem.Checked = false;
                this.Aspect1851ToolStripMenuItem.Checked = false;
                this.Aspect2351ToolStripMenuItem.Checked = false;
                this.AspectNoToolStripMenuItem.Checked = false;
            }
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect169", false) == 0)
            {
                this.AspectOriginToolStripMenuItem.Checked = false;
                this.Aspect43ToolStripMenuItem.Checked = false;
                this.Aspect169ToolStripMenuItem.Checked = true;
                this.Aspect1610ToolStripMenuItem.Checked = false;
                this.Aspect1851ToolStripMenuItem.Checked = false;
                this.Aspect2351ToolStripMenuItem.Checked = false;
                this.AspectNoToolStripMenuItem.Checked = false;
            }
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect1610", false) == 0)
            {
                this.AspectOriginToolStripMenuItem.Checked = false;
                this.Aspect43ToolStripMenuItem.Checked = false;
                this.Aspect169ToolStripMenuItem.Checked = false;
                this.Aspect1610ToolStripMenuItem.Checked = true;
                this.Aspect1851ToolStripMenuItem.Checked = false;
                this.Aspect2351ToolStripMenuItem.Checked = false;
                this.AspectNoToolStripMenuItem.Checked = false;
            }
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect1851", false) == 0)
            {
                this.AspectOriginToolStripMenuItem.Checked = false;
                this.Aspect43ToolStripMenuItem.Checked = false;
                this.Aspect169ToolStripMenuItem.Checked = false;
                this.Aspect1610ToolStripMenuItem.Checked = false;
                this.Aspect1851ToolStripMenuItem.Checked = true;
                this.Aspect2351ToolStripMenuItem.Checked = false;
                this.AspectNoToolStripMenuItem.Checked = false;
            }
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect2351", false) == 0)
            {
                this.AspectOriginToolStripMenuItem.Checked = false;
                this.Aspect43ToolStripMenuItem.Checked = false;
                this.Aspect169ToolStripMenuItem.Checked = false;
                this.Aspect1610ToolStripMenuItem.Checked = false;
                this.Aspect1851ToolStripMenuItem.Checked = false;
                this.Aspect2351ToolStripMenuItem.Checked = true;
                this.AspectNoToolStripMenuItem.Checked = false;
            }
            else
            {
                if (Operators.CompareString(this.AspectComboBox.Text, "AspectNo", false) != 0)
                    return;
                this.AspectOriginToolStripMenuItem.Checked = false;
                this.Aspect43ToolStripMenuItem.Checked = false;
                this.Aspect169ToolStripMenuItem.Checked = false;
                this.Aspect1610ToolStripMenuItem.Checked = false;
                this.Aspect1851ToolStripMenuItem.Checked = false;
                this.Aspect2351ToolStripMenuItem.Checked = false;
                this.AspectNoToolStripMenuItem.Checked = true;
            }
        }

        /// <summary>
        /// SetAspectWindow runs first. VideoWindowInPanel is then centred in VideoWindowOutPanel
        /// and shifted by NewPSLeft and NewPSTop, scaled from video pixels to panel pixels. For
        /// example, an outer width of 800, an inner width of 640, NewPSLeft 8 and VideoWidth 320
        /// give 80 + 800·8/320 = 100 for Left.
        /// </summary>
        private void MainForm_Resize(object sender, System.EventArgs e)
        {
            this.SetAspectWindow();
            // This step is skipped while either size label is "0", which also keeps the division
            // below from using a zero video size. The checked cast throws OverflowException if the
            // result does not fit in an int.
            if (!(this.VideoWidth.Text.Equals("0") | this.VideoHeight.Text.Equals("0")))
            {
                this.VideoWindowInPanel.Left = checked((int)Math.Round((this.VideoWindowOutPanel.Width - this.VideoWindowInPanel.Width) / 2.0 + this.VideoWindowOutPanel.Width * this.NewPSLeft / Conversions.ToDouble(this.VideoWidth.Text)));
                this.VideoWindowInPanel.Top = checked((int)Math.Round((this.VideoWindowOutPanel.Height - this.VideoWindowInPanel.Height) / 2.0 + this.VideoWindowOutPanel.Height * this.NewPSTop / Conversions.ToDouble(this.VideoHeight.Text)));
            }
        }

        /// <summary>
        /// The aspect menu handlers only set AspectComboBox.Text. The check marks are updated by
        /// AspectComboBox_SelectedIndexChanged when it runs.
        /// </summary>
        private void AspectOriginToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "AspectOrigin";
        }

        private void Aspect43ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "Aspect43";
        }

        private void Aspect169ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "Aspect169";
        }

        private void Aspect1610ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "Aspect1610";
        }

        private void Aspect1851ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "Aspect1851";
        }

        private void Aspect2351ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "Aspect2351";
        }

        private void AspectNoToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.AspectComboBox.Text = "AspectNo";
        }

        /// <summary>
        /// The position handlers move the offset in steps of 4.0 video pixels. VRM and VLM change
        /// NewPSLeft by +4 and -4, while VTM and VBM change NewPSTop by -4 and +4. MainForm_Resize
        /// applies the offsets, scaled to the panel size.
        /// </summary>
        private void VRMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSLeft += 4.0;
        }

        private void VLMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSLeft -= 4.0;
        }

        private void VTMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSTop -= 4.0;
        }

        private void VBMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSTop += 4.0;
        }

        /// <summary>
        /// Resets both the position offsets and the size offsets; VCMToolStripMenuItem_Click below
        /// resets only the position.
        /// </summary>
        private void VPResetToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSLeft = 0.0;
            this.NewPSTop = 0.0;
            this.NewPSWidth = 0.0;
            this.NewPSHeight = 0.0;
        }

        /// <summary>
        /// The size handlers change NewPSWidth and NewPSHeight in steps of 4.0: both together here,
        /// and one at a time in the handlers below. No lower bound is applied, so repeated
        /// decreases go negative.
        /// </summary>
        private void VSPToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSWidth += 4.0;
            this.NewPSHeight += 4.0;
        }

        private void VSMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSWidth -= 4.0;
            this.NewPSHeight -= 4.0;
        }

        private void VWSPToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSWidth += 4.0;
        }

        private void VWSMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSWidth -= 4.0;
        }

        private void VHSPToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSHeight += 4.0;
        }

        private void VHSMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSHeight -= 4.0;
        }

        /// <summary>
        /// Clears only NewPSLeft and NewPSTop, which puts the video back in the centre on the next
        /// resize while keeping any size offsets.
        /// </summary>
        private void VCMToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.NewPSLeft = 0.0;
            this.NewPSTop = 0.0;
        }
    }
}
