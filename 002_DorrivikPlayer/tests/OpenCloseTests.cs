using System.IO;
using System.Linq;
using System.Windows.Forms;
using DorrivikPlayer;
using Xunit;
using static Player;

/// <summary>Start, open, close, renderer, aspect and pan &amp; scan.</summary>
public class OpenCloseTests
{
    private const string Idle = "Dorrivik Player v1.0.0.0";

    private static string[] FilterNames(MainForm form) =>
        form.FilterControlToolStripMenuItem.DropDownItems.Cast<ToolStripItem>().Select(item => item.Text).ToArray();

    [Fact]
    public void StartShowsTheIdleTitleAndItsSettings()
    {
        MainForm form = Shown();
        Assert.Equal(Idle, form.Text);
        Assert.Equal(100, form.SoundTrackBar.Value);
        Assert.True(form.AspectOriginToolStripMenuItem.Checked);
        Assert.Equal(form.BottomPanel.Height, form.BottomPanelH);
        form.Close();
    }

    [Fact]
    public void OpenFromTheDialogShowsTheVideo()
    {
        MainForm form = Shown();
        string avi = MadeAvi();
        AnswerNextWindow(dialog =>
        {
            dialog.Controls.OfType<ComboBox>().Single(box => box.Text == "").Text = avi;
            ((Button)dialog.AcceptButton).PerformClick();
        }, () => form.OpenFileToolStripMenuItem.PerformClick());
        Pump(100);
        Assert.Equal(avi + " - " + Idle, form.Text);
        Assert.Equal(new[] { "320", "240" }, new[] { form.VideoWidth.Text, form.VideoHeight.Text });
        Assert.Equal(new[] { "600", "00:10:00" }, new[] { form.TotalTimeSec.Text, form.Totalhms.Text });
        Assert.True(form.NowhmsTimer.Enabled && form.TotalhmsTimer.Enabled && form.SeekTimer.Enabled && form.ResizeTimer.Enabled && form.SeekTB.Enabled);
        Assert.Equal(new[] { "clip.avi", "Video Mixing Renderer 9", "Default DirectSound Device" }, FilterNames(form));
        form.Close();
    }

    [Fact]
    public void SoundHasNoVideoSize()
    {
        MainForm form = Shown();
        Open(form, MadeWav());
        Assert.EndsWith("tone.wav - " + Idle, form.Text);
        Assert.Equal(new[] { "0", "0" }, new[] { form.VideoWidth.Text, form.VideoHeight.Text });
        Assert.Equal("00:00:30", form.Totalhms.Text);
        form.Close();
    }

    [Fact]
    public void MissingFileLeavesTheIdleState()
    {
        MainForm form = Shown();
        Open(form, Path.Combine(Path.GetTempPath(), System.Guid.NewGuid().ToString("N") + ".avi"));
        Assert.Equal(Idle, form.Text);
        Assert.Equal(new[] { "0", "00:00:00", "0" }, new[] { form.TotalTimeSec.Text, form.Totalhms.Text, form.VideoWidth.Text });
        Assert.False(form.NowhmsTimer.Enabled || form.SeekTB.Enabled);
        form.Close();
    }

    [Fact]
    public void DroppedFileOpensAndPlays()
    {
        MainForm form = Shown();
        string avi = MadeAvi();
        DataObject data = new DataObject(DataFormats.FileDrop, new[] { avi });
        DragEventArgs drag = new DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None);
        Raise(form, "OnDragEnter", drag);
        Assert.Equal(DragDropEffects.Copy, drag.Effect);
        Raise(form, "OnDragDrop", drag);
        Pump(100);
        Assert.Equal(avi + " - " + Idle, form.Text);
        Assert.Equal("PLAY", form.PlayVL);
        form.Close();
    }

    [Fact]
    public void UrlFromTheInputBoxOpens()
    {
        MainForm form = Shown();
        string url = new System.Uri(MadeAvi()).AbsoluteUri;
        AnswerNextWindow(box =>
        {
            box.Controls.OfType<TextBox>().Single().Text = url;
            ((Button)box.AcceptButton).PerformClick();
        }, () => form.OpenURLToolStripMenuItem.PerformClick());
        Pump(100);
        Assert.Equal(url + " - " + Idle, form.Text);
        Assert.Equal("320", form.VideoWidth.Text);
        form.Close();
    }

    [Fact]
    public void CloseReturnsToIdle()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        form.CloseToolStripMenuItem.PerformClick();
        Assert.Equal(Idle, form.Text);
        Assert.Equal(new[] { "0", "00:00:00", "00:00:00", "STOP" }, new[] { form.TotalTimeSec.Text, form.Nowhms.Text, form.Totalhms.Text, form.PlayVL });
        Assert.Empty(FilterNames(form));
        Assert.False(form.PlayTaskTimer.Enabled || form.ResizeTimer.Enabled);
        form.Close();
    }

    [Fact]
    public void RendererChangeReopensAtTheSamePlace()
    {
        MainForm form = Shown();
        Open(form, MadeAvi());
        form.PlayPauseToolStripMenuItem.PerformClick();
        form.Forward60ToolStripMenuItem.PerformClick();
        double before = Position(form);
        form.EnhancedVideoRendererToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.Equal(before, Position(form), 3);
        Assert.Equal("PAUSE", form.PlayVL);
        Assert.Equal(new[] { "clip.avi", "Enhanced Video Renderer", "Default DirectSound Device" }, FilterNames(form));
        Assert.Equal(new[] { form.EnhancedVideoRendererToolStripMenuItem }, form.VideoOutputDeviceToolStripMenuItem.DropDownItems.Cast<ToolStripMenuItem>().Where(item => item.Checked));
        Assert.Equal("320", form.VideoWidth.Text);
        form.Close();
    }

    private static MainForm OpenIn400By200()
    {
        MainForm form = Shown();
        form.ClientSize = new System.Drawing.Size(400, 200);
        form.PlayStartOriginSizePlayToolStripMenuItem.Checked = false;
        Open(form, MadeAvi());
        Pump(100);
        return form;
    }

    [Fact]
    public void AspectItemsKeepTheirRatioInsideTheVideoArea()
    {
        MainForm form = OpenIn400By200();
        var sizes = new[]
        {
            (form.AspectOriginToolStripMenuItem, 267, 200), (form.Aspect43ToolStripMenuItem, 267, 200),
            (form.Aspect169ToolStripMenuItem, 356, 200), (form.Aspect1610ToolStripMenuItem, 320, 200),
            (form.Aspect1851ToolStripMenuItem, 370, 200), (form.Aspect2351ToolStripMenuItem, 400, 170),
            (form.AspectNoToolStripMenuItem, 400, 200),
        };
        foreach (var (item, width, height) in sizes)
        {
            item.PerformClick();
            Pump(100);
            Assert.True(item.Checked);
            Assert.Equal((width, height), (form.VideoWindowInPanel.Width, form.VideoWindowInPanel.Height));
            Assert.Equal(((400 - width) / 2, (200 - height) / 2), (form.VideoWindowInPanel.Left, form.VideoWindowInPanel.Top));
            Assert.Equal(form.VideoWindowInPanel.Size, form.DMVideoWindow.Size);
        }
        form.Close();
    }

    [Fact]
    public void PanAndScanMovesAndGrowsInVideoPixels()
    {
        MainForm form = OpenIn400By200();
        form.AspectNoToolStripMenuItem.PerformClick();
        form.VSPToolStripMenuItem.PerformClick();
        form.VWSPToolStripMenuItem.PerformClick();
        form.VHSMToolStripMenuItem.PerformClick();
        form.VRMToolStripMenuItem.PerformClick();
        form.VBMToolStripMenuItem.PerformClick();
        Pump(100);
        // 4 video pixels are 5 panel pixels across (400 / 320) and 3.33 down (200 / 240).
        Assert.Equal((410, 200), (form.VideoWindowInPanel.Width, form.VideoWindowInPanel.Height));
        Assert.Equal((0, 3), (form.VideoWindowInPanel.Left, form.VideoWindowInPanel.Top));
        form.VCMToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.Equal((-5, 0), (form.VideoWindowInPanel.Left, form.VideoWindowInPanel.Top));
        form.VPResetToolStripMenuItem.PerformClick();
        Pump(100);
        Assert.Equal(new System.Drawing.Rectangle(0, 0, 400, 200), form.VideoWindowInPanel.Bounds);
        form.Close();
    }
}
