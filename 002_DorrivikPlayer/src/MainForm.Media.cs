#pragma warning disable 1591

using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace DorrivikPlayer
{
    public partial class MainForm : System.Windows.Forms.Form
    {
        /// <summary>
        /// Builds the graph for FilePathV with the renderer whose 영상 출력 장치 item is checked, and
        /// acquires the interface fields the rest of the form reads. The graph manager is created
        /// with new, since Mono cannot create a COM class from FilterGraph_Guid. A failing HRESULT
        /// throws, so the caller's catch closes everything again. The filter names of the graph
        /// fill 필터 연결 정보.
        /// </summary>
        private void OpenDirectShowMediaFoundation()
        {
            global::DirectShowLib.FilterGraph graph = new global::DirectShowLib.FilterGraph();
            this.GraphBuilder = graph;
            this.FilterGraph = graph;
            this.FilterGraph2 = graph;
            this.MediaControl = graph;
            this.MediaEventEx = graph;
            this.MediaSeeking = graph;
            this.MediaPosition = graph;
            this.VideoWindow = graph;
            this.BasicVideo = graph;
            this.BasicVideo2 = graph;
            this.VideoFrameStep = graph;
            this.BasicAudio = graph;
            this.GraphConfig = graph;

            global::DirectShowLib.IBaseFilter renderer;
            if (this.VideoRendererToolStripMenuItem.Checked)
                renderer = new global::DirectShowLib.VideoRenderer();
            else if (this.OverlayMixerToolStripMenuItem.Checked)
                renderer = new global::DirectShowLib.OverlayMixer();
            else if (this.VideoMixingRenderer7WindowlessToolStripMenuItem.Checked)
                renderer = new global::DirectShowLib.VideoMixingRenderer();
            else if (this.VideoMixingRenderer9WindowedToolStripMenuItem.Checked || this.VideoMixingRenderer9WindowlessToolStripMenuItem.Checked)
                renderer = new global::DirectShowLib.VideoMixingRenderer9();
            else if (this.EnhancedVideoRendererToolStripMenuItem.Checked)
                renderer = new global::MediaFoundation.EVR.EnhancedVideoRenderer();
            else if (this.HaaliVideoRendererToolStripMenuItem.Checked)
                renderer = new global::DirectShowLib.HaaliVideoRenderer();
            else
                renderer = new global::DirectShowLib.MadVR();
            this.BaseFilter = renderer;
            this.MixerPinConfig = renderer as global::DirectShowLib.IMixerPinConfig;
            this.VMRFilterConfig = renderer as global::DirectShowLib.IVMRFilterConfig;
            this.VMRFilterConfig9 = renderer as global::DirectShowLib.IVMRFilterConfig9;
            this.VMRAspectRatioControl9 = renderer as global::DirectShowLib.IVMRAspectRatioControl9;
            this.VMRWindowlessControl = null;
            this.VMRWindowlessControl9 = null;
            this.MFVideoDisplayControl = null;
            int hr;
            // The windowless renderers draw into DMVideoWindow; the windowed ones get their own
            // window, which the caller makes a child of it.
            if (this.VideoMixingRenderer7WindowlessToolStripMenuItem.Checked)
            {
                hr = this.VMRFilterConfig.SetRenderingMode(global::DirectShowLib.VMRMode.Windowless);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                this.VMRWindowlessControl = (global::DirectShowLib.IVMRWindowlessControl)renderer;
                hr = this.VMRWindowlessControl.SetVideoClippingWindow(this.DMVideoWindow.Handle);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
            }
            else if (this.VideoMixingRenderer9WindowlessToolStripMenuItem.Checked)
            {
                hr = this.VMRFilterConfig9.SetRenderingMode(global::DirectShowLib.VMR9Mode.Windowless);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                this.VMRWindowlessControl9 = (global::DirectShowLib.IVMRWindowlessControl9)renderer;
                hr = this.VMRWindowlessControl9.SetVideoClippingWindow(this.DMVideoWindow.Handle);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
            }
            else if (this.EnhancedVideoRendererToolStripMenuItem.Checked)
            {
                object service;
                hr = ((global::MediaFoundation.IMFGetService)renderer).GetService(global::MediaFoundation.MFServices.MR_VIDEO_RENDER_SERVICE, typeof(global::MediaFoundation.EVR.IMFVideoDisplayControl).GUID, out service);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                this.MFVideoDisplayControl = (global::MediaFoundation.EVR.IMFVideoDisplayControl)service;
                hr = this.MFVideoDisplayControl.SetVideoWindow(this.DMVideoWindow.Handle);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
            }

            global::DirectShowLib.FilterInfo info;
            renderer.QueryFilterInfo(out info);
            hr = this.GraphBuilder.AddFilter(renderer, info.achName);
            global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
            hr = this.GraphBuilder.RenderFile(this.FilePathV, null);
            global::DirectShowLib.DsError.ThrowExceptionForHR(hr);

            global::DirectShowLib.IEnumFilters filters;
            hr = this.FilterGraph.EnumFilters(out filters);
            global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
            global::DirectShowLib.IBaseFilter[] filter = new global::DirectShowLib.IBaseFilter[1];
            while (filters.Next(1, filter, System.IntPtr.Zero) == 0)
            {
                filter[0].QueryFilterInfo(out info);
                this.FilterControlToolStripMenuItem.DropDownItems.Add(info.achName);
            }
        }

        /// <summary>
        /// Sizes the inner video panel for the aspect mode inside the outer (black) panel: the
        /// largest box of that ratio that fits, or the whole panel when no ratio is kept, then
        /// grown by the pan &amp; scan size, scaled from video pixels to panel pixels as
        /// MainForm_Resize scales the offsets. With no video size known it fills the outer panel.
        /// </summary>
        private void SetAspectWindow()
        {
            double outWidth = this.VideoWindowOutPanel.Width;
            double outHeight = this.VideoWindowOutPanel.Height;
            double videoWidth = Conversions.ToDouble(this.VideoWidth.Text);
            double videoHeight = Conversions.ToDouble(this.VideoHeight.Text);
            if (videoWidth == 0.0 || videoHeight == 0.0 || outWidth == 0.0 || outHeight == 0.0)
            {
                this.VideoWindowInPanel.Width = this.VideoWindowOutPanel.Width;
                this.VideoWindowInPanel.Height = this.VideoWindowOutPanel.Height;
                return;
            }
            double ratio;
            if (Operators.CompareString(this.AspectComboBox.Text, "Aspect43", false) == 0)
                ratio = 4.0 / 3.0;
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect169", false) == 0)
                ratio = 16.0 / 9.0;
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect1610", false) == 0)
                ratio = 16.0 / 10.0;
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect1851", false) == 0)
                ratio = 1.85;
            else if (Operators.CompareString(this.AspectComboBox.Text, "Aspect2351", false) == 0)
                ratio = 2.35;
            else if (Operators.CompareString(this.AspectComboBox.Text, "AspectNo", false) == 0)
                ratio = outWidth / outHeight;
            else
                ratio = videoWidth / videoHeight;
            double width = outWidth;
            double height = outHeight;
            if (outWidth / outHeight > ratio)
                width = outHeight * ratio;
            else
                height = outWidth / ratio;
            width += outWidth * this.NewPSWidth / videoWidth;
            height += outHeight * this.NewPSHeight / videoHeight;
            this.VideoWindowInPanel.Width = checked((int)Math.Round(Math.Max(width, 0.0)));
            this.VideoWindowInPanel.Height = checked((int)Math.Round(Math.Max(height, 0.0)));
        }

        /// <summary>
        /// Makes the video area the video size times the item's factor: 0.5x, 1.5x and 2.0x share
        /// this, and a call with no sender (as after an open) is 1.0x. It does nothing in full screen
        /// or with no video size known; otherwise the window leaves the maximised state for it, and
        /// the bottom bar keeps its room below the video.
        /// </summary>
        private void NormalSizeToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(this.StrFullV, "", false) != 0 || this.VideoWidth.Text.Equals("0") | this.VideoHeight.Text.Equals("0"))
                return;
            double factor = 1.0;
            if (sender == this.HalfSizeToolStripMenuItem)
                factor = 0.5;
            else if (sender == this.OneAndaHalfSizeToolStripMenuItem)
                factor = 1.5;
            else if (sender == this.DoubleSizeToolStripMenuItem)
                factor = 2.0;
            this.WindowState = FormWindowState.Normal;
            int width = checked((int)Math.Round(Conversions.ToDouble(this.VideoWidth.Text) * factor));
            int height = checked((int)Math.Round(Conversions.ToDouble(this.VideoHeight.Text) * factor));
            this.ClientSize = new System.Drawing.Size(width, height + (this.BottomPanel.Visible ? this.BottomPanel.Height : 0));
            this.VideoWindowOutPanel.SetBounds(0, 0, width, height);
            this.MainForm_Resize(null, null);
        }

        /// <summary>The program's name and four-part version, as the idle title shows them.</summary>
        private static string ProgramTitle()
        {
            return "Dorrivik Player v" + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Major) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Minor) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Build) + "." + Conversions.ToString(global::DorrivikPlayer.My.MyProject.Application.Info.Version.Revision);
        }

        private void MainForm_Load(object sender, System.EventArgs e)
        {
            this.Text = MainForm.ProgramTitle();
            this.SoundTrackBar.Value = Conversions.ToInteger(this.VolVal.Text);
            this.AspectComboBox.Text = "AspectOrigin";
            this.BottomPanelH = this.BottomPanel.Height;
            // A file named on the command line is opened at once; the quotes a caller puts around
            // a path with spaces are removed.
            this.CommandV = Strings.Replace(Interaction.Command(), "\"", "");
            if (Operators.CompareString(this.CommandV, "", false) != 0)
                this.OpenFileToolStripMenuItem_Click(null, null);
        }

        private void MainForm_FormClosed(object sender, FormClosedEventArgs e)
        {
            if (this.OpenVL)
                this.CloseDirectShowMediaFoundation();
        }

        private void MainForm_DragEnter(object sender, DragEventArgs e)
        {
            if (e.Data.GetDataPresent(DataFormats.FileDrop))
                e.Effect = DragDropEffects.Copy;
        }

        /// <summary>The first dropped file is opened through DragDropV.</summary>
        private void MainForm_DragDrop(object sender, DragEventArgs e)
        {
            string[] files = e.Data.GetData(DataFormats.FileDrop) as string[];
            this.DragDropV = files[0];
            this.OpenFileToolStripMenuItem_Click(null, null);
        }

        /// <summary>
        /// Outside full screen the window's bounds and state are kept in F_*, so leaving full
        /// screen can restore them. Bounds are kept only in the normal state.
        /// </summary>
        private void MainForm_LocationChanged(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(this.StrFullV, "", false) != 0)
                return;
            this.F_WindowState = "FormWindowState." + this.WindowState.ToString();
            if (this.WindowState != FormWindowState.Normal)
                return;
            this.F_Left = this.Left;
            this.F_Top = this.Top;
            this.F_Width = this.Width;
            this.F_Height = this.Height;
        }

        private void MainForm_SizeChanged(object sender, System.EventArgs e)
        {
            this.MainForm_LocationChanged(sender, e);
        }

        /// <summary>Opens the address typed in the input box, through URLSignalPublic and URLValPublic.</summary>
        private void OpenURLToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            string url = Interaction.InputBox("열 URL을 입력하세요.", "URL 열기", "");
            if (Operators.CompareString(url, "", false) == 0)
                return;
            this.URLValPublic = url;
            this.URLSignalPublic = 1L;
            this.OpenFileToolStripMenuItem_Click(null, null);
        }

        /// <summary>
        /// The clicked renderer becomes the only one checked. With a file open it is reopened on
        /// the new renderer at the same position and in the same playing state.
        /// </summary>
        private void VideoOutputDeviceItem_Click(object sender, System.EventArgs e)
        {
            foreach (ToolStripItem item in this.VideoOutputDeviceToolStripMenuItem.DropDownItems)
                ((ToolStripMenuItem)item).Checked = item == sender;
            if (!this.OpenVL)
                return;
            try
            {
                int hr = this.MediaPosition.get_CurrentPosition(out this.NowTimeSecV);
                global::DirectShowLib.DsError.ThrowExceptionForHR(hr);
                this.PlayVLB = this.PlayVL;
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                this.NowTimeSecV = 0.0;
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            this.DMRefreshV = true;
            this.OpenFileToolStripMenuItem_Click(null, null);
        }

        /// <summary>
        /// Re-lays the video panels, sizes the video control to the inner panel, and moves the
        /// renderer's video to it when its size or place changed since the last tick.
        /// </summary>
        private void ResizeTimer_Tick(object sender, System.EventArgs e)
        {
            this.MainForm_Resize(null, null);
            this.DMVideoWindow.SetBounds(0, 0, this.VideoWindowInPanel.Width, this.VideoWindowInPanel.Height);
            string width = Conversions.ToString(this.DMVideoWindow.Width);
            string height = Conversions.ToString(this.DMVideoWindow.Height);
            string x = Conversions.ToString(this.VideoWindowInPanel.Left);
            string y = Conversions.ToString(this.VideoWindowInPanel.Top);
            if (Operators.CompareString(width, this.RzWidth, false) == 0 && Operators.CompareString(height, this.RzHeight, false) == 0 && Operators.CompareString(x, this.RzX, false) == 0 && Operators.CompareString(y, this.RzY, false) == 0)
                return;
            this.RzWidth = width;
            this.RzHeight = height;
            this.RzX = x;
            this.RzY = y;
            try
            {
                this.VideoWindow.SetWindowPosition(0, 0, this.DMVideoWindow.Width, this.DMVideoWindow.Height);
                global::DirectShowLib.DsRect rect = new global::DirectShowLib.DsRect(0, 0, this.DMVideoWindow.Width, this.DMVideoWindow.Height);
                if (this.VMRWindowlessControl9 != null)
                    this.VMRWindowlessControl9.SetVideoPosition(null, rect);
                if (this.VMRWindowlessControl != null)
                    this.VMRWindowlessControl.SetVideoPosition(null, rect);
                if (this.MFVideoDisplayControl != null)
                    this.MFVideoDisplayControl.SetVideoPosition(null, new global::MediaFoundation.Misc.MFRect(0, 0, this.DMVideoWindow.Width, this.DMVideoWindow.Height));
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            this.DMVideoWindow.Invalidate();
        }
    }
}
