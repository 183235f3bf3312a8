using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using DirectShowLib;
using DorrivikPlayer;
using Xunit;
using static Player;

/// <summary>Playback, sound, screen and keys, on a made AVI of 600 s.</summary>
public class PlaybackTests
{
    private static int Volume(MainForm form)
    {
        Graph<IBasicAudio>(form, "BasicAudio").get_Volume(out int volume);
        return volume;
    }

    private static double Rate(MainForm form)
    {
        Graph<IMediaPosition>(form, "MediaPosition").get_Rate(out double rate);
        return rate;
    }

    private static string[] State(MainForm form) => new[] { form.PlayVL, form.PlayPauseBTN.Text, form.상태라벨.Text };

    [Fact]
    public void PlayPauseAndStopFollowTheGraph()
    {
        MainForm form = Shown();
        form.BVNormalToolStripMenuItem.PerformClick();
        Open(form, MadeAvi());
        Assert.True(form.BottomPanel.Visible);
        Assert.Equal(new[] { "PLAY", "일시정지", "재생" }, State(form));
        form.PlayPauseBTN.PerformClick();
        Assert.Equal(new[] { "PAUSE", "재생", "일시정지" }, State(form));
        form.PlayPauseToolStripMenuItem.PerformClick();
        form.Forward10ToolStripMenuItem.PerformClick();
        form.StopBTN.PerformClick();
        Assert.Equal(new[] { "STOP", "재생", "정지" }, State(form));
        Assert.Equal(0.0, Position(form));
        Assert.Equal("00:00:00", form.Nowhms.Text);
        form.Close();
    }

    [Fact]
    public void SeekIsHeldWithinTheMediaAndTheEndStops()
    {
        MainForm form = Shown();
        form.BVNormalToolStripMenuItem.PerformClick();
        Open(form, MadeAvi());
        form.PlayPauseToolStripMenuItem.PerformClick();
        form.Backward300ToolStripMenuItem.PerformClick();
        Assert.Equal(0.0, Position(form));
        form.Forward300ToolStripMenuItem.PerformClick();
        form.ForwardBTN.PerformClick();
        form.BackwardBTN.PerformClick();
        form.Backward60ToolStripMenuItem.PerformClick();
        Assert.Equal(240.0, Position(form), 1);
        Pump(100);
        Assert.Equal((240, "00:04:00"), (form.SeekTB.Value, form.Nowhms.Text));
        form.SeekTB.Value = 120;
        Raise(form.SeekTB, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));
        Assert.Equal(120.0, Position(form), 1);
        form.Forward300ToolStripMenuItem.PerformClick();
        form.Forward300ToolStripMenuItem.PerformClick();
        Assert.Equal(600.0, Position(form));
        form.PlayPauseToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.Equal("STOP", form.PlayVL);
        Assert.Equal(0.0, Position(form));
        form.Close();
    }

    [Fact]
    public void FrameStepPausesOneFrameOn()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        form.FrameStepToolStripMenuItem.PerformClick();
        Assert.Equal("PAUSE", form.PlayVL);
        double before = Position(form);
        form.FrameStepToolStripMenuItem.PerformClick();
        Assert.Equal(before + 0.04, Position(form), 6);
        form.Close();
    }

    [Fact]
    public void SpeedItemsStepTheRateAndStopAboveZero()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        form.FastSpeedToolStripMenuItem.PerformClick();
        form.FastSpeedToolStripMenuItem.PerformClick();
        Assert.Equal(1.2, Rate(form), 6);
        form.NormalSpeedToolStripMenuItem.PerformClick();
        Assert.Equal(1.0, Rate(form));
        for (int i = 0; i < 10; i++)
            form.SlowSpeedToolStripMenuItem.PerformClick();
        Assert.Equal(0.1, Rate(form), 6);
        form.Close();
    }

    [Fact]
    public void VolumeFollowsTheBarAndMuteKeepsIt()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        int[] volumes = new int[3];
        int index = 0;
        foreach (int value in new[] { 100, 50, 0 })
        {
            form.SoundTrackBar.Value = value;
            volumes[index++] = Volume(form);
        }
        Assert.Equal(new[] { 0, -602, -10000 }, volumes);
        form.SoundTrackBar.Value = 50;
        form.MuteToolStripMenuItem.PerformClick();
        Assert.Equal((-10000, 50, "50"), (Volume(form), form.SoundTrackBar.Value, form.VolVal.Text));
        form.MuteToolStripMenuItem.PerformClick();
        Assert.Equal(-602, Volume(form));
        form.VolumeUpToolStripMenuItem.PerformClick();
        Assert.Equal(55, form.SoundTrackBar.Value);
        Raise(form, "OnMouseWheel", new MouseEventArgs(MouseButtons.None, 0, 0, 0, -120));
        Raise(form, "OnMouseWheel", new MouseEventArgs(MouseButtons.None, 0, 0, 0, -120));
        Assert.Equal(45, form.SoundTrackBar.Value);
        form.Close();
    }

    [Fact]
    public void ChannelItemsSetTheBalance()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        foreach (var (item, balance) in new[] { (form.LeftChToolStripMenuItem, -10000), (form.RightChToolStripMenuItem, 10000), (form.AllChToolStripMenuItem, 0) })
        {
            item.PerformClick();
            Graph<IBasicAudio>(form, "BasicAudio").get_Balance(out int actual);
            Assert.Equal(balance, actual);
            Assert.Equal(new[] { item == form.AllChToolStripMenuItem, item == form.LeftChToolStripMenuItem, item == form.RightChToolStripMenuItem },
                new[] { form.AllChToolStripMenuItem.Checked, form.LeftChToolStripMenuItem.Checked, form.RightChToolStripMenuItem.Checked });
        }
        form.Close();
    }

    [Fact]
    public void ScreenSizeItemsResizeTheVideoArea()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        Assert.Equal(new Size(320, 240), form.VideoWindowOutPanel.Size);
        form.DoubleSizeToolStripMenuItem.PerformClick();
        Assert.Equal((new Size(640, 480), new Size(640, 480)), (form.ClientSize, form.VideoWindowOutPanel.Size));
        form.PlayStartOriginSizePlayToolStripMenuItem.PerformClick();
        Assert.False(form.PlayStartOriginSizePlayToolStripMenuItem.Checked);
        form.Close();
    }

    [Fact]
    public void FullScreenAndBackRestoresTheWindow()
    {
        MainForm form = Shown();
        form.SetBounds(40, 50, 500, 400);
        form.FSToolStripMenuItem2.PerformClick();
        Assert.Equal((FormBorderStyle.None, Screen.FromControl(form).Bounds), (form.FormBorderStyle, form.Bounds));
        form.FSToolStripMenuItem.PerformClick();
        Assert.Equal((FormBorderStyle.Sizable, new Rectangle(40, 50, 500, 400), ""), (form.FormBorderStyle, form.Bounds, form.StrFullV));
        form.StrFSToolStripMenuItem.PerformClick();
        Assert.True(form.AspectNoToolStripMenuItem.Checked);
        form.StrFSToolStripMenuItem2.PerformClick();
        Assert.True(form.AspectOriginToolStripMenuItem.Checked);
        Assert.Equal(new Rectangle(40, 50, 500, 400), form.Bounds);
        form.Close();
    }

    [Fact]
    public void AlwaysOnTopFollowsItsItem()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        Assert.True(form.TopMost);
        form.PlayPauseToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.False(form.TopMost);
        form.OnTopMostToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.True(form.TopMost && !form.PlayTopMostToolStripMenuItem.Checked);
        form.OffTopMostToolStripMenuItem.PerformClick();
        form.PlayPauseToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.False(form.TopMost || form.OnTopMostToolStripMenuItem.Checked);
        form.Close();
    }

    [Fact]
    public void BottomBarShowsNearTheBottomOrWhenChecked()
    {
        MainForm form = Shown();
        Pump(150);
        Assert.False(form.BottomPanel.Visible);
        Assert.Equal(form.ClientSize.Height, form.VideoWindowOutPanel.Height);
        Cursor.Position = form.PointToScreen(new Point(10, form.ClientSize.Height - 5));
        Pump(150);
        Assert.True(form.BottomPanel.Visible);
        Assert.Equal(form.ClientSize.Height - form.BottomPanelH, form.VideoWindowOutPanel.Height);
        Cursor.Position = form.PointToScreen(new Point(10, 5));
        Pump(150);
        Assert.False(form.BottomPanel.Visible);
        form.BVNormalToolStripMenuItem.PerformClick();
        Pump(150);
        Assert.True(form.BottomPanel.Visible);
        form.FSToolStripMenuItem.PerformClick();
        Pump(150);
        Assert.False(form.BottomPanel.Visible);
        form.Close();
    }

    [Fact]
    public void IdlePointerOverPlayingVideoIsHidden()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        Cursor.Position = form.PointToScreen(new Point(100, 100));
        Pump(2600);
        Assert.True(Graph<bool>(form, "MVHide"));
        Cursor.Position = form.PointToScreen(new Point(110, 100));
        Pump(100);
        Assert.False(Graph<bool>(form, "MVHide"));
        form.Close();
    }

    [Fact]
    public void KeysDoWhatTheirItemsDo()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        void Press(Keys keys) => Raise(form, "OnKeyDown", new KeyEventArgs(keys));
        Press(Keys.Space);
        Assert.Equal("PAUSE", form.PlayVL);
        Press(Keys.Shift | Keys.Left);
        Press(Keys.Shift | Keys.Right);
        Press(Keys.Control | Keys.Right);
        Press(Keys.Left);
        Assert.Equal(350.0, Position(form));
        Press(Keys.C);
        Assert.Equal(1.1, Rate(form), 6);
        Press(Keys.Down);
        Press(Keys.M);
        Assert.Equal((95, -10000), (form.SoundTrackBar.Value, Volume(form)));
        Press(Keys.D4);
        Assert.Equal(new Size(640, 480), form.VideoWindowOutPanel.Size);
        Press(Keys.Control | Keys.Enter);
        Assert.Equal("AspectOrigin", form.StrFullV);
        Press(Keys.Enter);
        Assert.Equal("", form.StrFullV);
        Press(Keys.Control | Keys.Space);
        Assert.Equal("STOP", form.PlayVL);
        Press(Keys.F4);
        Assert.Equal("Dorrivik Player v1.0.0.0", form.Text);
        form.Close();
    }

    [Fact]
    public void ProgramInformationOpensAMessage()
    {
        MainForm form = Shown();
        string caption = null, text = null;
        AnswerNextWindow(message =>
        {
            caption = message.Text;
            text = (string)message.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(message);
            message.Close();
        }, () => Raise(form, "OnKeyDown", new KeyEventArgs(Keys.F1)));
        Assert.Equal(("프로그램 정보", "Dorrivik Player v1.0.0.0"), (caption, text));
        form.Close();
    }

    [Fact]
    public void ExitStopsTheGraphAndCloses()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        IMediaControl control = Graph<IMediaControl>(form, "MediaControl");
        form.ExitToolStripMenuItem.PerformClick();
        control.GetState(0, out FilterState state);
        Assert.Equal(FilterState.Stopped, state);
        Assert.True(form.IsDisposed);
    }
}
