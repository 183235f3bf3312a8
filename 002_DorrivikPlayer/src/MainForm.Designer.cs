using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace DorrivikPlayer
{
    [DesignerGenerated()]
    public partial class MainForm : Form
    {
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
            this.StopBTN = new System.Windows.Forms.Button();
            this.OpenFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.PopupMenu = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.OpenFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OpenURLToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.CloseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem1 = new System.Windows.Forms.ToolStripSeparator();
            this.PlayPauseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.StopToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.FrameStepToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.FilterControlToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VideoOutputDeviceToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VideoRendererToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OverlayMixerToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VideoMixingRenderer7WindowlessToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VideoMixingRenderer9WindowedToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VideoMixingRenderer9WindowlessToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.EnhancedVideoRendererToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.HaaliVideoRendererToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.madVRToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem2 = new System.Windows.Forms.ToolStripSeparator();
            this.PlayControlToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.NormalSpeedToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.SlowSpeedToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.FastSpeedToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem3 = new System.Windows.Forms.ToolStripSeparator();
            this.Backward10ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Forward10ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Backward60ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Forward60ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Backward300ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Forward300ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.SoundControlToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VolumeUpToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VolumeDownToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.MuteToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem14 = new System.Windows.Forms.ToolStripSeparator();
            this.AllChToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.LeftChToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.RightChToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.AspectToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.AspectOriginToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Aspect43ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Aspect169ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Aspect1610ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Aspect1851ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.Aspect2351ToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.AspectNoToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ScreenSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.HalfSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.NormalSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OneAndaHalfSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.DoubleSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem4 = new System.Windows.Forms.ToolStripSeparator();
            this.FSToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.StrFSToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.PSToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VPResetToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem6 = new System.Windows.Forms.ToolStripSeparator();
            this.VSPToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VSMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VWSPToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VWSMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VHSPToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VHSMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem7 = new System.Windows.Forms.ToolStripSeparator();
            this.VRMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VLMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VTMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VBMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.VCMToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ConfigureToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.TopMostToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OnTopMostToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.PlayTopMostToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.OffTopMostToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.BottomBarToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.BVNormalToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.BVFullToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem12 = new System.Windows.Forms.ToolStripSeparator();
            this.PlayStartOriginSizePlayToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ToolStripMenuItem5 = new System.Windows.Forms.ToolStripSeparator();
            this.FSToolStripMenuItem2 = new System.Windows.Forms.ToolStripMenuItem();
            this.StrFSToolStripMenuItem2 = new System.Windows.Forms.ToolStripMenuItem();
            this.ProgramInfoToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.ExitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.PlayPauseBTN = new System.Windows.Forms.Button();
            this.VideoWindowOutPanel = new System.Windows.Forms.Panel();
            this.VideoWindowInPanel = new System.Windows.Forms.Panel();
            this.DMVideoWindow = new DorrivikPlayer.DMControl();
            this.BottomPanel = new System.Windows.Forms.Panel();
            this.Panel5 = new System.Windows.Forms.Panel();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.Panel4 = new System.Windows.Forms.Panel();
            this.SoundTrackBar = new System.Windows.Forms.TrackBar();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.ForwardBTN = new System.Windows.Forms.Button();
            this.BackwardBTN = new System.Windows.Forms.Button();
            this.Panel6 = new System.Windows.Forms.Panel();
            this.상태라벨 = new System.Windows.Forms.Label();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.hmssp = new System.Windows.Forms.Label();
            this.Nowhms = new System.Windows.Forms.Label();
            this.Totalhms = new System.Windows.Forms.Label();
            this.SeekTB = new System.Windows.Forms.TrackBar();
            this.이동변수 = new System.Windows.Forms.TextBox();
            this.VolVal = new System.Windows.Forms.Label();
            this.AspectComboBox = new System.Windows.Forms.ComboBox();
            this.SeekTimer = new System.Windows.Forms.Timer(this.components);
            this.NowTimeSec = new System.Windows.Forms.Label();
            this.TotalTimeSec = new System.Windows.Forms.Label();
            this.RealtimeTimer = new System.Windows.Forms.Timer(this.components);
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.VideoFrameRate = new System.Windows.Forms.Label();
            this.VideoHeight = new System.Windows.Forms.Label();
            this.VideoWidth = new System.Windows.Forms.Label();
            this.NowhmsTimer = new System.Windows.Forms.Timer(this.components);
            this.TotalhmsTimer = new System.Windows.Forms.Timer(this.components);
            this.ForwardTimer = new System.Windows.Forms.Timer(this.components);
            this.BackwardTimer = new System.Windows.Forms.Timer(this.components);
            this.XHalfSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.XNormalSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.XOneAndaHalfSizeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.XDoubleToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
            this.PlayTaskTimer = new System.Windows.Forms.Timer(this.components);
            this.BottomPanelTimer = new System.Windows.Forms.Timer(this.components);
            this.CursorTimer1 = new System.Windows.Forms.Timer(this.components);
            this.CursorTimer2 = new System.Windows.Forms.Timer(this.components);
            this.OSDLabel = new System.Windows.Forms.Label();
            this.LTimer = new System.Windows.Forms.Timer(this.components);
            this.LMoveTimer = new System.Windows.Forms.Timer(this.components);
            this.ResizeTimer = new System.Windows.Forms.Timer(this.components);
            this.PopupMenu.SuspendLayout();
            this.VideoWindowOutPanel.SuspendLayout();
            this.VideoWindowInPanel.SuspendLayout();
            this.BottomPanel.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.Panel4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.SoundTrackBar)).BeginInit();
            this.Panel2.SuspendLayout();
            this.Panel6.SuspendLayout();
            this.Panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.SeekTB)).BeginInit();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // StopBTN
            // 
            this.StopBTN.Location = new System.Drawing.Point(85, 4);
            this.StopBTN.Name = "StopBTN";
            this.StopBTN.Size = new System.Drawing.Size(43, 25);
            this.StopBTN.TabIndex = 2;
            this.StopBTN.Text = "정지";
            this.StopBTN.UseVisualStyleBackColor = true;
            // 
            // OpenFileDialog1
            // 
            this.OpenFileDialog1.FileName = "OpenFileDialog1";
            // 
            // PopupMenu
            // 
            this.PopupMenu.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.OpenFileToolStripMenuItem,
            this.OpenURLToolStripMenuItem,
            this.CloseToolStripMenuItem,
            this.ToolStripMenuItem1,
            this.PlayPauseToolStripMenuItem,
            this.StopToolStripMenuItem,
            this.FrameStepToolStripMenuItem,
            this.FilterControlToolStripMenuItem,
            this.VideoOutputDeviceToolStripMenuItem,
            this.ToolStripMenuItem2,
            this.PlayControlToolStripMenuItem,
            this.SoundControlToolStripMenuItem,
            this.AspectToolStripMenuItem,
            this.ScreenSizeToolStripMenuItem,
            this.PSToolStripMenuItem,
            this.ConfigureToolStripMenuItem,
            this.ToolStripMenuItem5,
            this.FSToolStripMenuItem2,
            this.StrFSToolStripMenuItem2,
            this.ProgramInfoToolStripMenuItem,
            this.ExitToolStripMenuItem});
            this.PopupMenu.Name = "ContextMenuStrip";
            this.PopupMenu.Size = new System.Drawing.Size(204, 418);
            // 
            // OpenFileToolStripMenuItem
            // 
            this.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem";
            this.OpenFileToolStripMenuItem.ShortcutKeyDisplayString = "F2";
            this.OpenFileToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.OpenFileToolStripMenuItem.Text = "파일 열기";
            // 
            // OpenURLToolStripMenuItem
            // 
            this.OpenURLToolStripMenuItem.Name = "OpenURLToolStripMenuItem";
            this.OpenURLToolStripMenuItem.ShortcutKeyDisplayString = "F3";
            this.OpenURLToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.OpenURLToolStripMenuItem.Text = "URL 열기";
            // 
            // CloseToolStripMenuItem
            // 
            this.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem";
            this.CloseToolStripMenuItem.ShortcutKeyDisplayString = "F4";
            this.CloseToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.CloseToolStripMenuItem.Text = "닫기";
            // 
            // ToolStripMenuItem1
            // 
            this.ToolStripMenuItem1.Name = "ToolStripMenuItem1";
            this.ToolStripMenuItem1.Size = new System.Drawing.Size(200, 6);
            // 
            // PlayPauseToolStripMenuItem
            // 
            this.PlayPauseToolStripMenuItem.Name = "PlayPauseToolStripMenuItem";
            this.PlayPauseToolStripMenuItem.ShortcutKeyDisplayString = "Space";
            this.PlayPauseToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.PlayPauseToolStripMenuItem.Text = "재생 / 일시정지";
            // 
            // StopToolStripMenuItem
            // 
            this.StopToolStripMenuItem.Name = "StopToolStripMenuItem";
            this.StopToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+Space";
            this.StopToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.StopToolStripMenuItem.Text = "정지";
            // 
            // FrameStepToolStripMenuItem
            // 
            this.FrameStepToolStripMenuItem.Name = "FrameStepToolStripMenuItem";
            this.FrameStepToolStripMenuItem.ShortcutKeyDisplayString = "F";
            this.FrameStepToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.FrameStepToolStripMenuItem.Text = "프레임 스탭";
            // 
            // FilterControlToolStripMenuItem
            // 
            this.FilterControlToolStripMenuItem.Name = "FilterControlToolStripMenuItem";
            this.FilterControlToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.FilterControlToolStripMenuItem.Text = "필터 연결 정보";
            // 
            // VideoOutputDeviceToolStripMenuItem
            // 
            this.VideoOutputDeviceToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.VideoRendererToolStripMenuItem,
            this.OverlayMixerToolStripMenuItem,
            this.VideoMixingRenderer7WindowlessToolStripMenuItem,
            this.VideoMixingRenderer9WindowedToolStripMenuItem,
            this.VideoMixingRenderer9WindowlessToolStripMenuItem,
            this.EnhancedVideoRendererToolStripMenuItem,
            this.HaaliVideoRendererToolStripMenuItem,
            this.madVRToolStripMenuItem});
            this.VideoOutputDeviceToolStripMenuItem.Name = "VideoOutputDeviceToolStripMenuItem";
            this.VideoOutputDeviceToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.VideoOutputDeviceToolStripMenuItem.Text = "영상 출력 장치";
            // 
            // VideoRendererToolStripMenuItem
            // 
            this.VideoRendererToolStripMenuItem.Name = "VideoRendererToolStripMenuItem";
            this.VideoRendererToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.VideoRendererToolStripMenuItem.Text = "Video Renderer";
            // 
            // OverlayMixerToolStripMenuItem
            // 
            this.OverlayMixerToolStripMenuItem.Name = "OverlayMixerToolStripMenuItem";
            this.OverlayMixerToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.OverlayMixerToolStripMenuItem.Text = "Overlay Mixer";
            // 
            // VideoMixingRenderer7WindowlessToolStripMenuItem
            // 
            this.VideoMixingRenderer7WindowlessToolStripMenuItem.Name = "VideoMixingRenderer7WindowlessToolStripMenuItem";
            this.VideoMixingRenderer7WindowlessToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.VideoMixingRenderer7WindowlessToolStripMenuItem.Text = "Video Mixing Renderer 7 Windowless";
            // 
            // VideoMixingRenderer9WindowedToolStripMenuItem
            // 
            this.VideoMixingRenderer9WindowedToolStripMenuItem.Name = "VideoMixingRenderer9WindowedToolStripMenuItem";
            this.VideoMixingRenderer9WindowedToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.VideoMixingRenderer9WindowedToolStripMenuItem.Text = "Video Mixing Renderer 9 Windowed";
            // 
            // VideoMixingRenderer9WindowlessToolStripMenuItem
            // 
            this.VideoMixingRenderer9WindowlessToolStripMenuItem.Checked = true;
            this.VideoMixingRenderer9WindowlessToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked;
            this.VideoMixingRenderer9WindowlessToolStripMenuItem.Name = "VideoMixingRenderer9WindowlessToolStripMenuItem";
            this.VideoMixingRenderer9WindowlessToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.VideoMixingRenderer9WindowlessToolStripMenuItem.Text = "Video Mixing Renderer 9 Windowless";
            // 
            // EnhancedVideoRendererToolStripMenuItem
            // 
            this.EnhancedVideoRendererToolStripMenuItem.Name = "EnhancedVideoRendererToolStripMenuItem";
            this.EnhancedVideoRendererToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.EnhancedVideoRendererToolStripMenuItem.Text = "Enhanced Video Renderer (.NET 3.0/Vista)";
            // 
            // HaaliVideoRendererToolStripMenuItem
            // 
            this.HaaliVideoRendererToolStripMenuItem.Name = "HaaliVideoRendererToolStripMenuItem";
            this.HaaliVideoRendererToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.HaaliVideoRendererToolStripMenuItem.Text = "Haali Video Renderer";
            // 
            // madVRToolStripMenuItem
            // 
            this.madVRToolStripMenuItem.Name = "madVRToolStripMenuItem";
            this.madVRToolStripMenuItem.Size = new System.Drawing.Size(321, 22);
            this.madVRToolStripMenuItem.Text = "madVR";
            // 
            // ToolStripMenuItem2
            // 
            this.ToolStripMenuItem2.Name = "ToolStripMenuItem2";
            this.ToolStripMenuItem2.Size = new System.Drawing.Size(200, 6);
            // 
            // PlayControlToolStripMenuItem
            // 
            this.PlayControlToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.NormalSpeedToolStripMenuItem,
            this.SlowSpeedToolStripMenuItem,
            this.FastSpeedToolStripMenuItem,
            this.ToolStripMenuItem3,
            this.Backward10ToolStripMenuItem,
            this.Forward10ToolStripMenuItem,
            this.Backward60ToolStripMenuItem,
            this.Forward60ToolStripMenuItem,
            this.Backward300ToolStripMenuItem,
            this.Forward300ToolStripMenuItem});
            this.PlayControlToolStripMenuItem.Name = "PlayControlToolStripMenuItem";
            this.PlayControlToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.PlayControlToolStripMenuItem.Text = "재생 제어";
            // 
            // NormalSpeedToolStripMenuItem
            // 
            this.NormalSpeedToolStripMenuItem.Name = "NormalSpeedToolStripMenuItem";
            this.NormalSpeedToolStripMenuItem.ShortcutKeyDisplayString = "Z";
            this.NormalSpeedToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.NormalSpeedToolStripMenuItem.Text = "기본 속도";
            // 
            // SlowSpeedToolStripMenuItem
            // 
            this.SlowSpeedToolStripMenuItem.Name = "SlowSpeedToolStripMenuItem";
            this.SlowSpeedToolStripMenuItem.ShortcutKeyDisplayString = "X";
            this.SlowSpeedToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.SlowSpeedToolStripMenuItem.Text = "재생 속도 느리게";
            // 
            // FastSpeedToolStripMenuItem
            // 
            this.FastSpeedToolStripMenuItem.Name = "FastSpeedToolStripMenuItem";
            this.FastSpeedToolStripMenuItem.ShortcutKeyDisplayString = "C";
            this.FastSpeedToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.FastSpeedToolStripMenuItem.Text = "재생 속도 빠르게";
            // 
            // ToolStripMenuItem3
            // 
            this.ToolStripMenuItem3.Name = "ToolStripMenuItem3";
            this.ToolStripMenuItem3.Size = new System.Drawing.Size(206, 6);
            // 
            // Backward10ToolStripMenuItem
            // 
            this.Backward10ToolStripMenuItem.Name = "Backward10ToolStripMenuItem";
            this.Backward10ToolStripMenuItem.ShortcutKeyDisplayString = "Left";
            this.Backward10ToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.Backward10ToolStripMenuItem.Text = "10초 뒤로";
            // 
            // Forward10ToolStripMenuItem
            // 
            this.Forward10ToolStripMenuItem.Name = "Forward10ToolStripMenuItem";
            this.Forward10ToolStripMenuItem.ShortcutKeyDisplayString = "Right";
            this.Forward10ToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.Forward10ToolStripMenuItem.Text = "10초 앞으로";
            // 
            // Backward60ToolStripMenuItem
            // 
            this.Backward60ToolStripMenuItem.Name = "Backward60ToolStripMenuItem";
            this.Backward60ToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+Left";
            this.Backward60ToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.Backward60ToolStripMenuItem.Text = "60초 뒤로";
            // 
            // Forward60ToolStripMenuItem
            // 
            this.Forward60ToolStripMenuItem.Name = "Forward60ToolStripMenuItem";
            this.Forward60ToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+Right";
            this.Forward60ToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.Forward60ToolStripMenuItem.Text = "60초 앞으로";
            // 
            // Backward300ToolStripMenuItem
            // 
            this.Backward300ToolStripMenuItem.Name = "Backward300ToolStripMenuItem";
            this.Backward300ToolStripMenuItem.ShortcutKeyDisplayString = "Shift+Left";
            this.Backward300ToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.Backward300ToolStripMenuItem.Text = "300초 뒤로";
            // 
            // Forward300ToolStripMenuItem
            // 
            this.Forward300ToolStripMenuItem.Name = "Forward300ToolStripMenuItem";
            this.Forward300ToolStripMenuItem.ShortcutKeyDisplayString = "Shift+Right";
            this.Forward300ToolStripMenuItem.Size = new System.Drawing.Size(209, 22);
            this.Forward300ToolStripMenuItem.Text = "300초 앞으로";
            // 
            // SoundControlToolStripMenuItem
            // 
            this.SoundControlToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.VolumeUpToolStripMenuItem,
            this.VolumeDownToolStripMenuItem,
            this.MuteToolStripMenuItem,
            this.ToolStripMenuItem14,
            this.AllChToolStripMenuItem,
            this.LeftChToolStripMenuItem,
            this.RightChToolStripMenuItem});
            this.SoundControlToolStripMenuItem.Name = "SoundControlToolStripMenuItem";
            this.SoundControlToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.SoundControlToolStripMenuItem.Text = "음성 제어";
            // 
            // VolumeUpToolStripMenuItem
            // 
            this.VolumeUpToolStripMenuItem.Name = "VolumeUpToolStripMenuItem";
            this.VolumeUpToolStripMenuItem.ShortcutKeyDisplayString = "Up";
            this.VolumeUpToolStripMenuItem.Size = new System.Drawing.Size(165, 22);
            this.VolumeUpToolStripMenuItem.Text = "소리 높임";
            // 
            // VolumeDownToolStripMenuItem
            // 
            this.VolumeDownToolStripMenuItem.Name = "VolumeDownToolStripMenuItem";
            this.VolumeDownToolStripMenuItem.ShortcutKeyDisplayString = "Down";
            this.VolumeDownToolStripMenuItem.Size = new System.Drawing.Size(165, 22);
            this.VolumeDownToolStripMenuItem.Text = "소리 줄임";
            // 
            // MuteToolStripMenuItem
            // 
            this.MuteToolStripMenuItem.Name = "MuteToolStripMenuItem";
            this.MuteToolStripMenuItem.ShortcutKeyDisplayString = "M";
            this.MuteToolStripMenuItem.Size = new System.Drawing.Size(165, 22);
            this.MuteToolStripMenuItem.Text = "음소거";
            // 
            // ToolStripMenuItem14
            // 
            this.ToolStripMenuItem14.Name = "ToolStripMenuItem14";
            this.ToolStripMenuItem14.Size = new System.Drawing.Size(162, 6);
            // 
            // AllChToolStripMenuItem
            // 
            this.AllChToolStripMenuItem.Checked = true;
            this.AllChToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked;
            this.AllChToolStripMenuItem.Name = "AllChToolStripMenuItem";
            this.AllChToolStripMenuItem.Size = new System.Drawing.Size(165, 22);
            this.AllChToolStripMenuItem.Text = "모든 채널";
            // 
            // LeftChToolStripMenuItem
            // 
            this.LeftChToolStripMenuItem.Name = "LeftChToolStripMenuItem";
            this.LeftChToolStripMenuItem.Size = new System.Drawing.Size(165, 22);
            this.LeftChToolStripMenuItem.Text = "왼쪽 채널";
            // 
            // RightChToolStripMenuItem
            // 
            this.RightChToolStripMenuItem.Name = "RightChToolStripMenuItem";
            this.RightChToolStripMenuItem.Size = new System.Drawing.Size(165, 22);
            this.RightChToolStripMenuItem.Text = "오른쪽 채널";
            // 
            // AspectToolStripMenuItem
            // 
            this.AspectToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.AspectOriginToolStripMenuItem,
            this.Aspect43ToolStripMenuItem,
            this.Aspect169ToolStripMenuItem,
            this.Aspect1610ToolStripMenuItem,
            this.Aspect1851ToolStripMenuItem,
            this.Aspect2351ToolStripMenuItem,
            this.AspectNoToolStripMenuItem});
            this.AspectToolStripMenuItem.Name = "AspectToolStripMenuItem";
            this.AspectToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.AspectToolStripMenuItem.Text = "화면 비율";
            // 
            // AspectOriginToolStripMenuItem
            // 
            this.AspectOriginToolStripMenuItem.Name = "AspectOriginToolStripMenuItem";
            this.AspectOriginToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.AspectOriginToolStripMenuItem.Text = "원본 비율로 유지";
            // 
            // Aspect43ToolStripMenuItem
            // 
            this.Aspect43ToolStripMenuItem.Name = "Aspect43ToolStripMenuItem";
            this.Aspect43ToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.Aspect43ToolStripMenuItem.Text = "4 : 3 비율로 유지 (TV)";
            // 
            // Aspect169ToolStripMenuItem
            // 
            this.Aspect169ToolStripMenuItem.Name = "Aspect169ToolStripMenuItem";
            this.Aspect169ToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.Aspect169ToolStripMenuItem.Text = "16 : 9 비율로 유지 (HDTV)";
            // 
            // Aspect1610ToolStripMenuItem
            // 
            this.Aspect1610ToolStripMenuItem.Name = "Aspect1610ToolStripMenuItem";
            this.Aspect1610ToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.Aspect1610ToolStripMenuItem.Text = "16 : 10 비율로 유지";
            // 
            // Aspect1851ToolStripMenuItem
            // 
            this.Aspect1851ToolStripMenuItem.Name = "Aspect1851ToolStripMenuItem";
            this.Aspect1851ToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.Aspect1851ToolStripMenuItem.Text = "1.85 : 1 비율로 유지 (Wide TV)";
            // 
            // Aspect2351ToolStripMenuItem
            // 
            this.Aspect2351ToolStripMenuItem.Name = "Aspect2351ToolStripMenuItem";
            this.Aspect2351ToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.Aspect2351ToolStripMenuItem.Text = "2.35 : 1 비율로 유지 (시네마스코프)";
            // 
            // AspectNoToolStripMenuItem
            // 
            this.AspectNoToolStripMenuItem.Name = "AspectNoToolStripMenuItem";
            this.AspectNoToolStripMenuItem.Size = new System.Drawing.Size(270, 22);
            this.AspectNoToolStripMenuItem.Text = "비율 유지 안 함";
            // 
            // ScreenSizeToolStripMenuItem
            // 
            this.ScreenSizeToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.HalfSizeToolStripMenuItem,
            this.NormalSizeToolStripMenuItem,
            this.OneAndaHalfSizeToolStripMenuItem,
            this.DoubleSizeToolStripMenuItem,
            this.ToolStripMenuItem4,
            this.FSToolStripMenuItem,
            this.StrFSToolStripMenuItem});
            this.ScreenSizeToolStripMenuItem.Name = "ScreenSizeToolStripMenuItem";
            this.ScreenSizeToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.ScreenSizeToolStripMenuItem.Text = "화면 크기";
            // 
            // HalfSizeToolStripMenuItem
            // 
            this.HalfSizeToolStripMenuItem.Name = "HalfSizeToolStripMenuItem";
            this.HalfSizeToolStripMenuItem.ShortcutKeyDisplayString = "1";
            this.HalfSizeToolStripMenuItem.Size = new System.Drawing.Size(187, 22);
            this.HalfSizeToolStripMenuItem.Text = "0.5x 절반 크기";
            // 
            // NormalSizeToolStripMenuItem
            // 
            this.NormalSizeToolStripMenuItem.Name = "NormalSizeToolStripMenuItem";
            this.NormalSizeToolStripMenuItem.ShortcutKeyDisplayString = "2";
            this.NormalSizeToolStripMenuItem.Size = new System.Drawing.Size(187, 22);
            this.NormalSizeToolStripMenuItem.Text = "1.0x 원본 크기";
            // 
            // OneAndaHalfSizeToolStripMenuItem
            // 
            this.OneAndaHalfSizeToolStripMenuItem.Name = "OneAndaHalfSizeToolStripMenuItem";
            this.OneAndaHalfSizeToolStripMenuItem.ShortcutKeyDisplayString = "3";
            this.OneAndaHalfSizeToolStripMenuItem.Size = new System.Drawing.Size(187, 22);
            this.OneAndaHalfSizeToolStripMenuItem.Text = "1.5x 한 배 반 크기";
            // 
            // DoubleSizeToolStripMenuItem
            // 
            this.DoubleSizeToolStripMenuItem.Name = "DoubleSizeToolStripMenuItem";
            this.DoubleSizeToolStripMenuItem.ShortcutKeyDisplayString = "4";
            this.DoubleSizeToolStripMenuItem.Size = new System.Drawing.Size(187, 22);
            this.DoubleSizeToolStripMenuItem.Text = "2.0x 두 배 크기";
            // 
            // ToolStripMenuItem4
            // 
            this.ToolStripMenuItem4.Name = "ToolStripMenuItem4";
            this.ToolStripMenuItem4.Size = new System.Drawing.Size(184, 6);
            // 
            // FSToolStripMenuItem
            // 
            this.FSToolStripMenuItem.Name = "FSToolStripMenuItem";
            this.FSToolStripMenuItem.ShortcutKeyDisplayString = "Enter";
            this.FSToolStripMenuItem.Size = new System.Drawing.Size(187, 22);
            this.FSToolStripMenuItem.Text = "전체 화면";
            // 
            // StrFSToolStripMenuItem
            // 
            this.StrFSToolStripMenuItem.Name = "StrFSToolStripMenuItem";
            this.StrFSToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+Enter";
            this.StrFSToolStripMenuItem.Size = new System.Drawing.Size(187, 22);
            this.StrFSToolStripMenuItem.Text = "꽉찬 화면";
            // 
            // PSToolStripMenuItem
            // 
            this.PSToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.VPResetToolStripMenuItem,
            this.ToolStripMenuItem6,
            this.VSPToolStripMenuItem,
            this.VSMToolStripMenuItem,
            this.VWSPToolStripMenuItem,
            this.VWSMToolStripMenuItem,
            this.VHSPToolStripMenuItem,
            this.VHSMToolStripMenuItem,
            this.ToolStripMenuItem7,
            this.VRMToolStripMenuItem,
            this.VLMToolStripMenuItem,
            this.VTMToolStripMenuItem,
            this.VBMToolStripMenuItem,
            this.VCMToolStripMenuItem});
            this.PSToolStripMenuItem.Name = "PSToolStripMenuItem";
            this.PSToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.PSToolStripMenuItem.Text = "팬 && 스캔";
            // 
            // VPResetToolStripMenuItem
            // 
            this.VPResetToolStripMenuItem.Name = "VPResetToolStripMenuItem";
            this.VPResetToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 5";
            this.VPResetToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VPResetToolStripMenuItem.Text = "영상 기본 위치로";
            // 
            // ToolStripMenuItem6
            // 
            this.ToolStripMenuItem6.Name = "ToolStripMenuItem6";
            this.ToolStripMenuItem6.Size = new System.Drawing.Size(278, 6);
            // 
            // VSPToolStripMenuItem
            // 
            this.VSPToolStripMenuItem.Name = "VSPToolStripMenuItem";
            this.VSPToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 9";
            this.VSPToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VSPToolStripMenuItem.Text = "영상 크기 증가";
            // 
            // VSMToolStripMenuItem
            // 
            this.VSMToolStripMenuItem.Name = "VSMToolStripMenuItem";
            this.VSMToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 1";
            this.VSMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VSMToolStripMenuItem.Text = "영상 크기 감소";
            // 
            // VWSPToolStripMenuItem
            // 
            this.VWSPToolStripMenuItem.Name = "VWSPToolStripMenuItem";
            this.VWSPToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 6";
            this.VWSPToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VWSPToolStripMenuItem.Text = "영상 가로 크기 증가";
            // 
            // VWSMToolStripMenuItem
            // 
            this.VWSMToolStripMenuItem.Name = "VWSMToolStripMenuItem";
            this.VWSMToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 4";
            this.VWSMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VWSMToolStripMenuItem.Text = "영상 가로 크기 감소";
            // 
            // VHSPToolStripMenuItem
            // 
            this.VHSPToolStripMenuItem.Name = "VHSPToolStripMenuItem";
            this.VHSPToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 8";
            this.VHSPToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VHSPToolStripMenuItem.Text = "영상 세로 크기 증가";
            // 
            // VHSMToolStripMenuItem
            // 
            this.VHSMToolStripMenuItem.Name = "VHSMToolStripMenuItem";
            this.VHSMToolStripMenuItem.ShortcutKeyDisplayString = "NumPad 2";
            this.VHSMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VHSMToolStripMenuItem.Text = "영상 세로 크기 감소";
            // 
            // ToolStripMenuItem7
            // 
            this.ToolStripMenuItem7.Name = "ToolStripMenuItem7";
            this.ToolStripMenuItem7.Size = new System.Drawing.Size(278, 6);
            // 
            // VRMToolStripMenuItem
            // 
            this.VRMToolStripMenuItem.Name = "VRMToolStripMenuItem";
            this.VRMToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+NumPad 6";
            this.VRMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VRMToolStripMenuItem.Text = "영상 오른쪽으로 이동";
            // 
            // VLMToolStripMenuItem
            // 
            this.VLMToolStripMenuItem.Name = "VLMToolStripMenuItem";
            this.VLMToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+NumPad 4";
            this.VLMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VLMToolStripMenuItem.Text = "영상 왼쪽으로 이동";
            // 
            // VTMToolStripMenuItem
            // 
            this.VTMToolStripMenuItem.Name = "VTMToolStripMenuItem";
            this.VTMToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+NumPad 8";
            this.VTMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VTMToolStripMenuItem.Text = "영상 위로 이동";
            // 
            // VBMToolStripMenuItem
            // 
            this.VBMToolStripMenuItem.Name = "VBMToolStripMenuItem";
            this.VBMToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+NumPad 2";
            this.VBMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VBMToolStripMenuItem.Text = "영상 아래로 이동";
            // 
            // VCMToolStripMenuItem
            // 
            this.VCMToolStripMenuItem.Name = "VCMToolStripMenuItem";
            this.VCMToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+NumPad 5";
            this.VCMToolStripMenuItem.Size = new System.Drawing.Size(281, 22);
            this.VCMToolStripMenuItem.Text = "영상 가운데로 이동";
            // 
            // ConfigureToolStripMenuItem
            // 
            this.ConfigureToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.TopMostToolStripMenuItem,
            this.BottomBarToolStripMenuItem,
            this.ToolStripMenuItem12,
            this.PlayStartOriginSizePlayToolStripMenuItem});
            this.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem";
            this.ConfigureToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.ConfigureToolStripMenuItem.Text = "환경 설정";
            // 
            // TopMostToolStripMenuItem
            // 
            this.TopMostToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.OnTopMostToolStripMenuItem,
            this.PlayTopMostToolStripMenuItem,
            this.OffTopMostToolStripMenuItem});
            this.TopMostToolStripMenuItem.Name = "TopMostToolStripMenuItem";
            this.TopMostToolStripMenuItem.Size = new System.Drawing.Size(236, 22);
            this.TopMostToolStripMenuItem.Text = "항상 위";
            // 
            // OnTopMostToolStripMenuItem
            // 
            this.OnTopMostToolStripMenuItem.Name = "OnTopMostToolStripMenuItem";
            this.OnTopMostToolStripMenuItem.Size = new System.Drawing.Size(152, 22);
            this.OnTopMostToolStripMenuItem.Text = "사용";
            // 
            // PlayTopMostToolStripMenuItem
            // 
            this.PlayTopMostToolStripMenuItem.Checked = true;
            this.PlayTopMostToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked;
            this.PlayTopMostToolStripMenuItem.Name = "PlayTopMostToolStripMenuItem";
            this.PlayTopMostToolStripMenuItem.Size = new System.Drawing.Size(152, 22);
            this.PlayTopMostToolStripMenuItem.Text = "재생시만 사용";
            // 
            // OffTopMostToolStripMenuItem
            // 
            this.OffTopMostToolStripMenuItem.Name = "OffTopMostToolStripMenuItem";
            this.OffTopMostToolStripMenuItem.Size = new System.Drawing.Size(152, 22);
            this.OffTopMostToolStripMenuItem.Text = "사용 안 함";
            // 
            // BottomBarToolStripMenuItem
            // 
            this.BottomBarToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.BVNormalToolStripMenuItem,
            this.BVFullToolStripMenuItem});
            this.BottomBarToolStripMenuItem.Name = "BottomBarToolStripMenuItem";
            this.BottomBarToolStripMenuItem.Size = new System.Drawing.Size(236, 22);
            this.BottomBarToolStripMenuItem.Text = "하단 표시줄 항상 보이기";
            // 
            // BVNormalToolStripMenuItem
            // 
            this.BVNormalToolStripMenuItem.CheckOnClick = true;
            this.BVNormalToolStripMenuItem.Name = "BVNormalToolStripMenuItem";
            this.BVNormalToolStripMenuItem.Size = new System.Drawing.Size(156, 22);
            this.BVNormalToolStripMenuItem.Text = "윈도우 상태";
            // 
            // BVFullToolStripMenuItem
            // 
            this.BVFullToolStripMenuItem.CheckOnClick = true;
            this.BVFullToolStripMenuItem.Name = "BVFullToolStripMenuItem";
            this.BVFullToolStripMenuItem.Size = new System.Drawing.Size(156, 22);
            this.BVFullToolStripMenuItem.Text = "풀 스크린 상태";
            // 
            // ToolStripMenuItem12
            // 
            this.ToolStripMenuItem12.Name = "ToolStripMenuItem12";
            this.ToolStripMenuItem12.Size = new System.Drawing.Size(233, 6);
            // 
            // PlayStartOriginSizePlayToolStripMenuItem
            // 
            this.PlayStartOriginSizePlayToolStripMenuItem.Checked = true;
            this.PlayStartOriginSizePlayToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked;
            this.PlayStartOriginSizePlayToolStripMenuItem.Name = "PlayStartOriginSizePlayToolStripMenuItem";
            this.PlayStartOriginSizePlayToolStripMenuItem.Size = new System.Drawing.Size(236, 22);
            this.PlayStartOriginSizePlayToolStripMenuItem.Text = "재생 시작시 원본 크기로 재생";
            // 
            // ToolStripMenuItem5
            // 
            this.ToolStripMenuItem5.Name = "ToolStripMenuItem5";
            this.ToolStripMenuItem5.Size = new System.Drawing.Size(200, 6);
            // 
            // FSToolStripMenuItem2
            // 
            this.FSToolStripMenuItem2.Name = "FSToolStripMenuItem2";
            this.FSToolStripMenuItem2.ShortcutKeyDisplayString = "Enter";
            this.FSToolStripMenuItem2.Size = new System.Drawing.Size(203, 22);
            this.FSToolStripMenuItem2.Text = "전체 화면";
            // 
            // StrFSToolStripMenuItem2
            // 
            this.StrFSToolStripMenuItem2.Name = "StrFSToolStripMenuItem2";
            this.StrFSToolStripMenuItem2.ShortcutKeyDisplayString = "Ctrl+Enter";
            this.StrFSToolStripMenuItem2.Size = new System.Drawing.Size(203, 22);
            this.StrFSToolStripMenuItem2.Text = "꽉찬 화면";
            // 
            // ProgramInfoToolStripMenuItem
            // 
            this.ProgramInfoToolStripMenuItem.Name = "ProgramInfoToolStripMenuItem";
            this.ProgramInfoToolStripMenuItem.ShortcutKeyDisplayString = "F1";
            this.ProgramInfoToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.ProgramInfoToolStripMenuItem.Text = "프로그램 정보";
            // 
            // ExitToolStripMenuItem
            // 
            this.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem";
            this.ExitToolStripMenuItem.ShortcutKeyDisplayString = "Alt+F4";
            this.ExitToolStripMenuItem.Size = new System.Drawing.Size(203, 22);
            this.ExitToolStripMenuItem.Text = "종료";
            // 
            // PlayPauseBTN
            // 
            this.PlayPauseBTN.Location = new System.Drawing.Point(8, 4);
            this.PlayPauseBTN.Name = "PlayPauseBTN";
            this.PlayPauseBTN.Size = new System.Drawing.Size(71, 25);
            this.PlayPauseBTN.TabIndex = 1;
            this.PlayPauseBTN.Text = "재생";
            this.PlayPauseBTN.UseVisualStyleBackColor = true;
            // 
            // VideoWindowOutPanel
            // 
            this.VideoWindowOutPanel.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.VideoWindowOutPanel.BackColor = System.Drawing.Color.Black;
            this.VideoWindowOutPanel.Controls.Add(this.VideoWindowInPanel);
            this.VideoWindowOutPanel.Location = new System.Drawing.Point(0, 0);
            this.VideoWindowOutPanel.Name = "VideoWindowOutPanel";
            this.VideoWindowOutPanel.Size = new System.Drawing.Size(434, 207);
            this.VideoWindowOutPanel.TabIndex = 12;
            // 
            // VideoWindowInPanel
            // 
            this.VideoWindowInPanel.Controls.Add(this.DMVideoWindow);
            this.VideoWindowInPanel.Enabled = false;
            this.VideoWindowInPanel.Location = new System.Drawing.Point(0, 0);
            this.VideoWindowInPanel.Name = "VideoWindowInPanel";
            this.VideoWindowInPanel.Size = new System.Drawing.Size(195, 130);
            this.VideoWindowInPanel.TabIndex = 7;
            // 
            // DMVideoWindow
            // 
            this.DMVideoWindow.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.DMVideoWindow.Enabled = false;
            this.DMVideoWindow.Location = new System.Drawing.Point(0, 0);
            this.DMVideoWindow.Name = "DMVideoWindow";
            this.DMVideoWindow.Size = new System.Drawing.Size(105, 62);
            this.DMVideoWindow.TabIndex = 7;
            this.DMVideoWindow.Visible = false;
            // 
            // BottomPanel
            // 
            this.BottomPanel.BackColor = System.Drawing.SystemColors.Control;
            this.BottomPanel.Controls.Add(this.Panel5);
            this.BottomPanel.Controls.Add(this.Panel3);
            this.BottomPanel.Controls.Add(this.Panel6);
            this.BottomPanel.Controls.Add(this.SeekTB);
            this.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BottomPanel.Location = new System.Drawing.Point(0, 207);
            this.BottomPanel.Name = "BottomPanel";
            this.BottomPanel.Size = new System.Drawing.Size(434, 89);
            this.BottomPanel.TabIndex = 0;
            this.BottomPanel.Visible = false;
            // 
            // Panel5
            // 
            this.Panel5.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.Panel5.Location = new System.Drawing.Point(8, -8);
            this.Panel5.Name = "Panel5";
            this.Panel5.Size = new System.Drawing.Size(418, 12);
            this.Panel5.TabIndex = 16;
            // 
            // Panel3
            // 
            this.Panel3.Controls.Add(this.Panel4);
            this.Panel3.Controls.Add(this.Panel2);
            this.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.Panel3.Location = new System.Drawing.Point(0, 27);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(434, 35);
            this.Panel3.TabIndex = 6;
            // 
            // Panel4
            // 
            this.Panel4.Controls.Add(this.SoundTrackBar);
            this.Panel4.Dock = System.Windows.Forms.DockStyle.Right;
            this.Panel4.Location = new System.Drawing.Point(331, 0);
            this.Panel4.Name = "Panel4";
            this.Panel4.Size = new System.Drawing.Size(103, 35);
            this.Panel4.TabIndex = 13;
            // 
            // SoundTrackBar
            // 
            this.SoundTrackBar.Location = new System.Drawing.Point(7, 2);
            this.SoundTrackBar.Maximum = 100;
            this.SoundTrackBar.Name = "SoundTrackBar";
            this.SoundTrackBar.Size = new System.Drawing.Size(95, 34);
            this.SoundTrackBar.TabIndex = 14;
            this.SoundTrackBar.TickFrequency = 10;
            // 
            // Panel2
            // 
            this.Panel2.Controls.Add(this.ForwardBTN);
            this.Panel2.Controls.Add(this.BackwardBTN);
            this.Panel2.Controls.Add(this.PlayPauseBTN);
            this.Panel2.Controls.Add(this.StopBTN);
            this.Panel2.Dock = System.Windows.Forms.DockStyle.Left;
            this.Panel2.Location = new System.Drawing.Point(0, 0);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(201, 35);
            this.Panel2.TabIndex = 12;
            // 
            // ForwardBTN
            // 
            this.ForwardBTN.Location = new System.Drawing.Point(167, 4);
            this.ForwardBTN.Name = "ForwardBTN";
            this.ForwardBTN.Size = new System.Drawing.Size(28, 25);
            this.ForwardBTN.TabIndex = 4;
            this.ForwardBTN.Text = ">";
            this.ForwardBTN.UseVisualStyleBackColor = true;
            // 
            // BackwardBTN
            // 
            this.BackwardBTN.Location = new System.Drawing.Point(134, 4);
            this.BackwardBTN.Name = "BackwardBTN";
            this.BackwardBTN.Size = new System.Drawing.Size(28, 25);
            this.BackwardBTN.TabIndex = 3;
            this.BackwardBTN.Text = "<";
            this.BackwardBTN.UseVisualStyleBackColor = true;
            // 
            // Panel6
            // 
            this.Panel6.BackColor = System.Drawing.Color.Black;
            this.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.Panel6.Controls.Add(this.상태라벨);
            this.Panel6.Controls.Add(this.Panel1);
            this.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.Panel6.Location = new System.Drawing.Point(0, 62);
            this.Panel6.Name = "Panel6";
            this.Panel6.Size = new System.Drawing.Size(434, 27);
            this.Panel6.TabIndex = 7;
            // 
            // 상태라벨
            // 
            this.상태라벨.AutoSize = true;
            this.상태라벨.Font = new System.Drawing.Font("굴림체", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(129)));
            this.상태라벨.ForeColor = System.Drawing.Color.White;
            this.상태라벨.Location = new System.Drawing.Point(5, 5);
            this.상태라벨.Name = "상태라벨";
            this.상태라벨.Size = new System.Drawing.Size(29, 12);
            this.상태라벨.TabIndex = 9;
            this.상태라벨.Text = "준비";
            // 
            // Panel1
            // 
            this.Panel1.Controls.Add(this.hmssp);
            this.Panel1.Controls.Add(this.Nowhms);
            this.Panel1.Controls.Add(this.Totalhms);
            this.Panel1.Dock = System.Windows.Forms.DockStyle.Right;
            this.Panel1.Location = new System.Drawing.Point(299, 0);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(131, 23);
            this.Panel1.TabIndex = 8;
            // 
            // hmssp
            // 
            this.hmssp.AutoSize = true;
            this.hmssp.Font = new System.Drawing.Font("굴림체", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(129)));
            this.hmssp.ForeColor = System.Drawing.Color.White;
            this.hmssp.Location = new System.Drawing.Point(63, 6);
            this.hmssp.Name = "hmssp";
            this.hmssp.Size = new System.Drawing.Size(11, 12);
            this.hmssp.TabIndex = 5;
            this.hmssp.Text = "/";
            // 
            // Nowhms
            // 
            this.Nowhms.AutoSize = true;
            this.Nowhms.Font = new System.Drawing.Font("굴림체", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(129)));
            this.Nowhms.ForeColor = System.Drawing.Color.White;
            this.Nowhms.Location = new System.Drawing.Point(12, 5);
            this.Nowhms.Name = "Nowhms";
            this.Nowhms.Size = new System.Drawing.Size(53, 12);
            this.Nowhms.TabIndex = 6;
            this.Nowhms.Text = "00:00:00";
            // 
            // Totalhms
            // 
            this.Totalhms.AutoSize = true;
            this.Totalhms.Font = new System.Drawing.Font("굴림체", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(129)));
            this.Totalhms.ForeColor = System.Drawing.Color.White;
            this.Totalhms.Location = new System.Drawing.Point(72, 5);
            this.Totalhms.Name = "Totalhms";
            this.Totalhms.Size = new System.Drawing.Size(53, 12);
            this.Totalhms.TabIndex = 7;
            this.Totalhms.Text = "00:00:00";
            // 
            // SeekTB
            // 
            this.SeekTB.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.SeekTB.LargeChange = 0;
            this.SeekTB.Location = new System.Drawing.Point(1, -5);
            this.SeekTB.Name = "SeekTB";
            this.SeekTB.Size = new System.Drawing.Size(432, 34);
            this.SeekTB.SmallChange = 0;
            this.SeekTB.TabIndex = 15;
            this.SeekTB.TickFrequency = 0;
            this.SeekTB.TickStyle = System.Windows.Forms.TickStyle.Both;
            // 
            // 이동변수
            // 
            this.이동변수.Location = new System.Drawing.Point(20, 138);
            this.이동변수.Name = "이동변수";
            this.이동변수.Size = new System.Drawing.Size(100, 21);
            this.이동변수.TabIndex = 14;
            // 
            // VolVal
            // 
            this.VolVal.AutoSize = true;
            this.VolVal.Location = new System.Drawing.Point(38, 28);
            this.VolVal.Name = "VolVal";
            this.VolVal.Size = new System.Drawing.Size(25, 13);
            this.VolVal.TabIndex = 7;
            this.VolVal.Text = "100";
            // 
            // AspectComboBox
            // 
            this.AspectComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.AspectComboBox.FormattingEnabled = true;
            this.AspectComboBox.Items.AddRange(new object[] {
            "AspectOrigin",
            "Aspect43",
            "Aspect169",
            "Aspect1610",
            "Aspect1851",
            "Aspect2351",
            "AspectNo"});
            this.AspectComboBox.Location = new System.Drawing.Point(26, 100);
            this.AspectComboBox.Name = "AspectComboBox";
            this.AspectComboBox.Size = new System.Drawing.Size(51, 21);
            this.AspectComboBox.TabIndex = 15;
            // 
            // SeekTimer
            // 
            this.SeekTimer.Interval = 1;
            // 
            // NowTimeSec
            // 
            this.NowTimeSec.AutoSize = true;
            this.NowTimeSec.Location = new System.Drawing.Point(85, 55);
            this.NowTimeSec.Name = "NowTimeSec";
            this.NowTimeSec.Size = new System.Drawing.Size(13, 13);
            this.NowTimeSec.TabIndex = 12;
            this.NowTimeSec.Text = "0";
            // 
            // TotalTimeSec
            // 
            this.TotalTimeSec.AutoSize = true;
            this.TotalTimeSec.Location = new System.Drawing.Point(107, 55);
            this.TotalTimeSec.Name = "TotalTimeSec";
            this.TotalTimeSec.Size = new System.Drawing.Size(13, 13);
            this.TotalTimeSec.TabIndex = 13;
            this.TotalTimeSec.Text = "0";
            // 
            // RealtimeTimer
            // 
            this.RealtimeTimer.Enabled = true;
            this.RealtimeTimer.Interval = 1;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.이동변수);
            this.GroupBox1.Controls.Add(this.VolVal);
            this.GroupBox1.Controls.Add(this.AspectComboBox);
            this.GroupBox1.Controls.Add(this.VideoFrameRate);
            this.GroupBox1.Controls.Add(this.NowTimeSec);
            this.GroupBox1.Controls.Add(this.TotalTimeSec);
            this.GroupBox1.Controls.Add(this.VideoHeight);
            this.GroupBox1.Controls.Add(this.VideoWidth);
            this.GroupBox1.Location = new System.Drawing.Point(564, 13);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(144, 211);
            this.GroupBox1.TabIndex = 14;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "Val";
            this.GroupBox1.Visible = false;
            // 
            // VideoFrameRate
            // 
            this.VideoFrameRate.AutoSize = true;
            this.VideoFrameRate.Location = new System.Drawing.Point(46, 80);
            this.VideoFrameRate.Name = "VideoFrameRate";
            this.VideoFrameRate.Size = new System.Drawing.Size(13, 13);
            this.VideoFrameRate.TabIndex = 19;
            this.VideoFrameRate.Text = "0";
            // 
            // VideoHeight
            // 
            this.VideoHeight.AutoSize = true;
            this.VideoHeight.Location = new System.Drawing.Point(36, 55);
            this.VideoHeight.Name = "VideoHeight";
            this.VideoHeight.Size = new System.Drawing.Size(13, 13);
            this.VideoHeight.TabIndex = 17;
            this.VideoHeight.Text = "0";
            // 
            // VideoWidth
            // 
            this.VideoWidth.AutoSize = true;
            this.VideoWidth.Location = new System.Drawing.Point(5, 55);
            this.VideoWidth.Name = "VideoWidth";
            this.VideoWidth.Size = new System.Drawing.Size(13, 13);
            this.VideoWidth.TabIndex = 16;
            this.VideoWidth.Text = "0";
            // 
            // NowhmsTimer
            // 
            this.NowhmsTimer.Interval = 1;
            // 
            // TotalhmsTimer
            // 
            this.TotalhmsTimer.Interval = 1;
            // 
            // XHalfSizeToolStripMenuItem
            // 
            this.XHalfSizeToolStripMenuItem.Name = "XHalfSizeToolStripMenuItem";
            this.XHalfSizeToolStripMenuItem.Size = new System.Drawing.Size(161, 22);
            this.XHalfSizeToolStripMenuItem.Text = "0.5x 절반크기";
            // 
            // XNormalSizeToolStripMenuItem
            // 
            this.XNormalSizeToolStripMenuItem.Name = "XNormalSizeToolStripMenuItem";
            this.XNormalSizeToolStripMenuItem.Size = new System.Drawing.Size(161, 22);
            this.XNormalSizeToolStripMenuItem.Text = "1.0x 원본크기";
            // 
            // XOneAndaHalfSizeToolStripMenuItem
            // 
            this.XOneAndaHalfSizeToolStripMenuItem.Name = "XOneAndaHalfSizeToolStripMenuItem";
            this.XOneAndaHalfSizeToolStripMenuItem.Size = new System.Drawing.Size(161, 22);
            this.XOneAndaHalfSizeToolStripMenuItem.Text = "1.5x 한배반크기";
            // 
            // XDoubleToolStripMenuItem
            // 
            this.XDoubleToolStripMenuItem.Name = "XDoubleToolStripMenuItem";
            this.XDoubleToolStripMenuItem.Size = new System.Drawing.Size(161, 22);
            this.XDoubleToolStripMenuItem.Text = "2.0x 두배크기";
            // 
            // PlayTaskTimer
            // 
            this.PlayTaskTimer.Interval = 1;
            // 
            // BottomPanelTimer
            // 
            this.BottomPanelTimer.Enabled = true;
            this.BottomPanelTimer.Interval = 50;
            // 
            // CursorTimer2
            // 
            this.CursorTimer2.Interval = 1;
            // 
            // OSDLabel
            // 
            this.OSDLabel.AutoSize = true;
            this.OSDLabel.BackColor = System.Drawing.Color.Black;
            this.OSDLabel.ForeColor = System.Drawing.Color.Yellow;
            this.OSDLabel.Location = new System.Drawing.Point(411, 11);
            this.OSDLabel.Name = "OSDLabel";
            this.OSDLabel.Size = new System.Drawing.Size(11, 13);
            this.OSDLabel.TabIndex = 16;
            this.OSDLabel.Text = ".";
            this.OSDLabel.Visible = false;
            // 
            // LTimer
            // 
            this.LTimer.Interval = 2000;
            // 
            // LMoveTimer
            // 
            this.LMoveTimer.Interval = 1;
            // 
            // ResizeTimer
            // 
            this.ResizeTimer.Interval = 1;
            // 
            // MainForm
            // 
            this.AllowDrop = true;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.SystemColors.Control;
            this.ClientSize = new System.Drawing.Size(434, 296);
            this.ContextMenuStrip = this.PopupMenu;
            this.Controls.Add(this.BottomPanel);
            this.Controls.Add(this.OSDLabel);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.VideoWindowOutPanel);
            this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.ImeMode = System.Windows.Forms.ImeMode.Disable;
            this.KeyPreview = true;
            this.Name = "MainForm";
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "Dorrivik Player";
            this.PopupMenu.ResumeLayout(false);
            this.VideoWindowOutPanel.ResumeLayout(false);
            this.VideoWindowInPanel.ResumeLayout(false);
            this.BottomPanel.ResumeLayout(false);
            this.BottomPanel.PerformLayout();
            this.Panel3.ResumeLayout(false);
            this.Panel4.ResumeLayout(false);
            this.Panel4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.SoundTrackBar)).EndInit();
            this.Panel2.ResumeLayout(false);
            this.Panel6.ResumeLayout(false);
            this.Panel6.PerformLayout();
            this.Panel1.ResumeLayout(false);
            this.Panel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.SeekTB)).EndInit();
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
    }
}
