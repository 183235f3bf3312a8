/*
 * Drives a DirectShow filter graph from the main form's buttons, menu items, keys and timers, and
 * keeps the form's labels, bars and window state in step with it. Every graph call in it goes
 * through TryGraph, which does nothing unless PlayTaskTimer is enabled and swallows failures, so
 * each caller first sets its out values to defaults and uses them as they are when a call fails or
 * is skipped. Play, stop, frame step and seek finish by calling the timer handlers directly, so
 * the labels change at once rather than at the next tick. PlayVL, which PlayTaskTimer_Tick derives
 * from the graph state, is shared by the play button, the top-most rule and the cursor hiding;
 * StrFullV marks full screen for FullScreen and the bottom bar.
 */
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
        /// Makes one graph call while media is open (PlayTaskTimer runs from a successful open to
        /// the close). A failing HRESULT, or a call on a graph that is gone, is recorded and
        /// cleared as elsewhere in this form, so nothing is reported.
        /// </summary>
        private void TryGraph(Func<int> call)
        {
            if (!this.PlayTaskTimer.Enabled)
                return;
            try
            {
                // ThrowExceptionForHR throws only for a failing (negative) HRESULT, so success
                // codes pass; an exception from call itself lands in the same catch.
                global::DirectShowLib.DsError.ThrowExceptionForHR(call());
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Floor drops the fraction, so 3725.9 gives 3725: 3725/3600 = 1, 3725/60 % 60 = 2, 3725 %
        /// 60 = 5, shown as 01:02:05. Hours do not wrap, so 90000 reads 25:00:00.
        /// </summary>
        private static string HmsText(double seconds)
        {
            int total = checked((int)Math.Floor(seconds));
            return string.Format("{0:00}:{1:00}:{2:00}", total / 3600, total / 60 % 60, total % 60);
        }

        /// <summary>
        /// PlayVL, the button and 상태라벨 follow the graph's state. At the end of the media a
        /// running graph is stopped at the start.
        /// </summary>
        private void PlayTaskTimer_Tick(object sender, System.EventArgs e)
        {
            // Stopped, 0 and 0 stand when a call is skipped or fails, so with no media the labels
            // show the stopped text and the end check cannot fire, since it needs Running.
            global::DirectShowLib.FilterState state = global::DirectShowLib.FilterState.Stopped;
            double position = 0.0, duration = 0.0;
            this.TryGraph(() => this.MediaControl.GetState(0, out state));
            this.TryGraph(() => this.MediaPosition.get_CurrentPosition(out position));
            this.TryGraph(() => this.MediaPosition.get_Duration(out duration));
            // A seek clamped to the duration by SeekBy also meets this test on the next tick while
            // running. StopBTN_Click refreshes the labels itself, hence the early return.
            if (state == global::DirectShowLib.FilterState.Running && position >= duration)
            {
                this.StopBTN_Click(null, null);
                return;
            }
            // Any state other than Running or Paused counts as STOP.
            this.PlayVL = state == global::DirectShowLib.FilterState.Running ? "PLAY" : (state == global::DirectShowLib.FilterState.Paused ? "PAUSE" : "STOP");
            // The button text names what a click will do: PlayPauseBTN_Click pauses when PlayVL is
            // PLAY and runs otherwise.
            this.PlayPauseBTN.Text = Operators.CompareString(this.PlayVL, "PLAY", false) == 0 ? "일시정지" : "재생";
            this.상태라벨.Text = Operators.CompareString(this.PlayVL, "PLAY", false) == 0 ? "재생" : (Operators.CompareString(this.PlayVL, "PAUSE", false) == 0 ? "일시정지" : "정지");
        }

        private void PlayPauseBTN_Click(object sender, System.EventArgs e)
        {
            // The choice follows the state seen at the last refresh; Paused and Stopped both lead
            // to Run.
            if (Operators.CompareString(this.PlayVL, "PLAY", false) == 0)
                this.TryGraph(() => this.MediaControl.Pause());
            else
                this.TryGraph(() => this.MediaControl.Run());
            // Refreshing here makes the button and 상태라벨 change with the click instead of at the
            // next tick.
            this.PlayTaskTimer_Tick(null, null);
        }

        private void StopBTN_Click(object sender, System.EventArgs e)
        {
            this.TryGraph(() => this.MediaControl.Stop());
            // Position 0 is set after Stop so the stopped graph waits at the start; the two
            // refreshes then update the state labels and the shown time.
            this.TryGraph(() => this.MediaPosition.put_CurrentPosition(0.0));
            this.PlayTaskTimer_Tick(null, null);
            this.NowhmsTimer_Tick(null, null);
        }

        private void FrameStepToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.TryGraph(() => this.VideoFrameStep.Step(1, null));
            // Both refreshes follow so the labels and time match the new frame without waiting for
            // their timers.
            this.PlayTaskTimer_Tick(null, null);
            this.NowhmsTimer_Tick(null, null);
        }

        private void NormalSpeedToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            // 1.0 is normal speed; StepRate moves away from it in 0.1 steps.
            this.TryGraph(() => this.MediaPosition.put_Rate(1.0));
        }

        private void SlowSpeedToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.StepRate(-0.1);
        }

        private void FastSpeedToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.StepRate(0.1);
        }

        /// <summary>A rate the graph refuses (zero or below) leaves the rate as it was.</summary>
        private void StepRate(double step)
        {
            // If get_Rate fails or is skipped, rate stays 1.0 and the new rate becomes 0.9 or 1.1.
            double rate = 1.0;
            this.TryGraph(() => this.MediaPosition.get_Rate(out rate));
            // Rounding to one decimal stops binary drift: 1.1 + 0.1 is 1.2000000000000002 as a
            // double and is sent as 1.2.
            this.TryGraph(() => this.MediaPosition.put_Rate(Math.Round(rate + step, 1)));
        }

        /// <summary>Moves the position by the given seconds, held within the start and the end.</summary>
        private void SeekBy(double seconds)
        {
            double position = 0.0, duration = 0.0;
            this.TryGraph(() => this.MediaPosition.get_CurrentPosition(out position));
            this.TryGraph(() => this.MediaPosition.get_Duration(out duration));
            // At 5 s, -10 gives max(-5, 0) = 0; at 3590 s of 3600, +60 gives min(3650, 3600) =
            // 3600. If duration could not be read it stays 0 and every seek lands on 0.
            this.TryGraph(() => this.MediaPosition.put_CurrentPosition(Math.Min(Math.Max(position + seconds, 0.0), duration)));
            // Only the time labels refresh here; the seek bar catches up on SeekTimer's next tick.
            this.NowhmsTimer_Tick(null, null);
        }

        private void Backward10ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SeekBy(-10.0);
        }

        private void Forward10ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SeekBy(10.0);
        }

        private void Backward60ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SeekBy(-60.0);
        }

        private void Forward60ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SeekBy(60.0);
        }

        private void Backward300ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SeekBy(-300.0);
        }

        private void Forward300ToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SeekBy(300.0);
        }

        /// <summary>While the thumb is held the bar stops following the position; on release it seeks there.</summary>
        private void SeekTB_MouseDown(object sender, MouseEventArgs e)
        {
            // Without this, SeekTimer_Tick would keep setting Value during the drag and pull the
            // thumb back to the playing position.
            this.SeekTimer.Enabled = false;
        }

        private void SeekTB_MouseUp(object sender, MouseEventArgs e)
        {
            // Value is whole seconds, since SeekTimer_Tick floors the position and
            // TotalhmsTimer_Tick floors the duration for Maximum.
            this.TryGraph(() => this.MediaPosition.put_CurrentPosition(this.SeekTB.Value));
            this.SeekTimer.Enabled = true;
        }

        private void SeekTimer_Tick(object sender, System.EventArgs e)
        {
            double position = 0.0;
            this.TryGraph(() => this.MediaPosition.get_CurrentPosition(out position));
            // TrackBar.Value throws ArgumentOutOfRangeException outside Minimum..Maximum, and
            // Maximum only changes in TotalhmsTimer_Tick, so the position is clamped: 125.7 s with
            // Maximum 120 sets 120.
            this.SeekTB.Value = Math.Min(Math.Max(checked((int)Math.Floor(position)), this.SeekTB.Minimum), this.SeekTB.Maximum);
        }

        private void NowhmsTimer_Tick(object sender, System.EventArgs e)
        {
            double position = 0.0;
            this.TryGraph(() => this.MediaPosition.get_CurrentPosition(out position));
            // NowTimeSec and Nowhms show the same floored count, once as seconds and once as
            // hh:mm:ss.
            this.NowTimeSec.Text = Conversions.ToString(Math.Floor(position));
            this.Nowhms.Text = MainForm.HmsText(position);
        }

        private void TotalhmsTimer_Tick(object sender, System.EventArgs e)
        {
            double duration = 0.0;
            this.TryGraph(() => this.MediaPosition.get_Duration(out duration));
            this.TotalTimeSec.Text = Conversions.ToString(Math.Floor(duration));
            this.Totalhms.Text = MainForm.HmsText(duration);
            // With no media the duration stays 0, so Maximum becomes 0 and WinForms lowers Value
            // to it, leaving the bar at the start.
            this.SeekTB.Maximum = checked((int)Math.Floor(duration));
        }

        /// <summary>
        /// VolVal follows the bar, and the graph gets the bar's volume in the open code's mapping,
        /// or silence while muted; the bar keeps its value either way.
        /// </summary>
        private void SoundTrackBar_ValueChanged(object sender, System.EventArgs e)
        {
            this.VolVal.Text = Conversions.ToString(this.SoundTrackBar.Value);
            // For a bar value v from 0 to 100 the level runs from 0.00001 to 1, so log10 stays
            // finite at 0.
            double level = Conversions.ToDouble(this.VolVal.Text) / 100.0 * (1.0 - Math.Pow(10.0, -5.0)) + Math.Pow(10.0, -5.0);
            // log10 times 20 is decibels, times 100 the hundredths of a decibel IBasicAudio takes:
            // 100 gives 0, 50 gives about -602, 0 gives -10000, the same value sent when muted.
            int volume = this.MuteToolStripMenuItem.Checked ? -10000 : checked((int)Math.Round(100.0 * (Math.Log10(level) * 20.0)));
            this.TryGraph(() => this.BasicAudio.put_Volume(volume));
        }

        private void VolumeUpToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            // Value outside Minimum..Maximum would throw, so the step is clamped; assigning Value
            // raises ValueChanged only on a change, and that handler sends the volume.
            this.SoundTrackBar.Value = Math.Min(this.SoundTrackBar.Value + this.SoundTrackBar.LargeChange, this.SoundTrackBar.Maximum);
        }

        private void VolumeDownToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.SoundTrackBar.Value = Math.Max(this.SoundTrackBar.Value - this.SoundTrackBar.LargeChange, this.SoundTrackBar.Minimum);
        }

        private void MuteToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.MuteToolStripMenuItem.Checked = !this.MuteToolStripMenuItem.Checked;
            // Muting leaves the bar's value unchanged, so ValueChanged would not fire; calling its
            // handler sends silence or the bar's volume again.
            this.SoundTrackBar_ValueChanged(null, null);
        }

        /// <summary>The clicked channel item becomes the only one checked, and sets the balance.</summary>
        private void ChannelItem_Click(object sender, System.EventArgs e)
        {
            // Each item is compared with sender, so exactly one stays checked; a sender that is
            // none of the three unchecks all and gives balance 0.
            this.AllChToolStripMenuItem.Checked = sender == this.AllChToolStripMenuItem;
            this.LeftChToolStripMenuItem.Checked = sender == this.LeftChToolStripMenuItem;
            this.RightChToolStripMenuItem.Checked = sender == this.RightChToolStripMenuItem;
            // IBasicAudio balance runs from -10000, left only, to 10000, right only, with 0 for
            // both.
            int balance = this.LeftChToolStripMenuItem.Checked ? -10000 : (this.RightChToolStripMenuItem.Checked ? 10000 : 0);
            this.TryGraph(() => this.BasicAudio.put_Balance(balance));
        }

        private void PlayStartOriginSizePlayToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.PlayStartOriginSizePlayToolStripMenuItem.Checked = !this.PlayStartOriginSizePlayToolStripMenuItem.Checked;
        }

        private void FSToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.FullScreen(false);
        }

        private void StrFSToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.FullScreen(true);
        }

        /// <summary>
        /// Full screen is a borderless window over the screen; StrFullV keeps the aspect mode it
        /// started from and is empty outside full screen. 꽉찬 화면 (stretch) also drops the aspect.
        /// Either item, while in full screen, restores the bounds and state kept in F_* and the
        /// aspect mode.
        /// </summary>
        private void FullScreen(bool stretch)
        {
            // A non-empty StrFullV means full screen is on, so this call leaves it whichever item
            // was chosen.
            if (Operators.CompareString(this.StrFullV, "", false) != 0)
            {
                this.FormBorderStyle = FormBorderStyle.Sizable;
                this.WindowState = FormWindowState.Normal;
                this.SetBounds(checked((int)Math.Round(this.F_Left)), checked((int)Math.Round(this.F_Top)), checked((int)Math.Round(this.F_Width)), checked((int)Math.Round(this.F_Height)));
                // F_WindowState is compared as text, so only the exact string
                // FormWindowState.Maximized maximizes again.
                if (Operators.CompareString(this.F_WindowState, "FormWindowState.Maximized", false) == 0)
                    this.WindowState = FormWindowState.Maximized;
                this.AspectComboBox.Text = this.StrFullV;
                // Clearing StrFullV marks the form as windowed for BottomPanelTimer_Tick and for
                // the next call here.
                this.StrFullV = "";
                return;
            }
            // The aspect mode is saved before stretch can overwrite it; F_* are not written here,
            // so leaving uses whatever bounds they hold.
            this.StrFullV = this.AspectComboBox.Text;
            this.FormBorderStyle = FormBorderStyle.None;
            this.WindowState = FormWindowState.Normal;
            // Screen.FromControl picks the monitor holding the largest part of the form.
            this.Bounds = Screen.FromControl(this).Bounds;
            if (stretch)
                this.AspectComboBox.Text = "AspectNo";
        }

        private void TopMostItem_Click(object sender, System.EventArgs e)
        {
            // RealtimeTimer_Tick applies this choice, so TopMost changes at its next tick.
            this.OnTopMostToolStripMenuItem.Checked = sender == this.OnTopMostToolStripMenuItem;
            this.PlayTopMostToolStripMenuItem.Checked = sender == this.PlayTopMostToolStripMenuItem;
            this.OffTopMostToolStripMenuItem.Checked = sender == this.OffTopMostToolStripMenuItem;
        }

        /// <summary>Always on top when 사용 is checked, or while playing when 재생시만 사용 is.</summary>
        private void RealtimeTimer_Tick(object sender, System.EventArgs e)
        {
            // && binds before ||, so 사용 alone gives top, while 재생시만 사용 also needs PlayVL to be
            // PLAY.
            bool top = this.OnTopMostToolStripMenuItem.Checked || this.PlayTopMostToolStripMenuItem.Checked && Operators.CompareString(this.PlayVL, "PLAY", false) == 0;
            if (this.TopMost != top)
                this.TopMost = top;
        }

        /// <summary>
        /// The bottom bar shows while the pointer is within its height of the window's bottom, or
        /// always where 하단 표시줄 항상 보이기 is checked for the window or for full screen; the
        /// video area takes the room the bar leaves.
        /// </summary>
        private void BottomPanelTimer_Tick(object sender, System.EventArgs e)
        {
            bool always = Operators.CompareString(this.StrFullV, "", false) == 0 ? this.BVNormalToolStripMenuItem.Checked : this.BVFullToolStripMenuItem.Checked;
            System.Drawing.Point pointer = this.PointToClient(Cursor.Position);
            // With client height 600 and BottomPanelH 60, a pointer inside the client area at Y
            // 540 or more shows the bar, and the video panel becomes 540 high.
            bool near = this.ClientRectangle.Contains(pointer) && pointer.Y >= this.ClientSize.Height - this.BottomPanelH;
            this.BottomPanel.Visible = always || near;
            // Max with 0 keeps the height valid when the client area is shorter than the bar.
            int height = Math.Max(this.ClientSize.Height - (this.BottomPanel.Visible ? checked((int)Math.Round(this.BottomPanelH)) : 0), 0);
            // Returning when the size is unchanged keeps MainForm_Resize from running on every
            // tick.
            if (this.VideoWindowOutPanel.Height == height && this.VideoWindowOutPanel.Width == this.ClientSize.Width)
                return;
            this.VideoWindowOutPanel.SetBounds(0, 0, this.ClientSize.Width, height);
            this.MainForm_Resize(null, null);
        }

        /// <summary>Notes each pointer move: the idle count restarts and a hidden cursor is shown.</summary>
        private void CursorTimer2_Tick(object sender, System.EventArgs e)
        {
            this.NewX = Cursor.Position.X;
            this.NewY = Cursor.Position.Y;
            if (Operators.ConditionalCompareObjectEqual(this.NewX, this.OldX, false) && Operators.ConditionalCompareObjectEqual(this.NewY, this.OldY, false))
                return;
            this.OldX = this.NewX;
            this.OldY = this.NewY;
            // Resetting TimeEX restarts CursorTimer1_Tick's idle count.
            this.TimeEX = 0;
            // Cursor.Show and Cursor.Hide move a display count, so Show is called only to undo
            // this form's one Hide, tracked by MVHide.
            if (this.MVHide)
                Cursor.Show();
            this.MVHide = false;
            this.MVShow = true;
        }

        /// <summary>After two seconds without a move over the playing video, the cursor is hidden.</summary>
        private void CursorTimer1_Tick(object sender, System.EventArgs e)
        {
            bool overVideo = this.VideoWindowOutPanel.ClientRectangle.Contains(this.VideoWindowOutPanel.PointToClient(Cursor.Position));
            // Leaving the video, leaving PLAY or an already hidden cursor resets the count, so the
            // idle time must be unbroken.
            if (!overVideo || Operators.CompareString(this.PlayVL, "PLAY", false) != 0 || this.MVHide)
            {
                this.TimeEX = 0;
                return;
            }
            this.TimeEX = Conversions.ToInteger(this.TimeEX) + 1;
            // TimeEX counts ticks; the hide comes on the 20th qualifying tick in a row.
            if (Conversions.ToInteger(this.TimeEX) < 20)
                return;
            Cursor.Hide();
            this.MVHide = true;
            this.MVShow = false;
        }

        /// <summary>A press on the video drags the window, as a press on its title bar would.</summary>
        private void VideoWindowOutPanel_MouseDown(object sender, MouseEventArgs e)
        {
            if (e.Button != MouseButtons.Left)
                return;
            try
            {
                // ReleaseCapture frees the capture the panel took on the press; WM_NCLBUTTONDOWN
                // with HTCAPTION then lets Windows run its own title-bar drag of the form.
                MainForm.ReleaseCapture();
                MainForm.SendMessage(this.Handle, MainForm.WM_NCLBUTTONDOWN, (IntPtr)MainForm.HTCAPTION, IntPtr.Zero);
            }
            catch (System.Exception ex)
            {
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                global::Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
        }

        private void ProgramInfoToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            Interaction.MsgBox(MainForm.ProgramTitle(), MsgBoxStyle.Information, "프로그램 정보");
        }

        private void ExitToolStripMenuItem_Click(object sender, System.EventArgs e)
        {
            this.Close();
        }

        /// <summary>Each key shown beside a menu item does what that item does.</summary>
        private void MainForm_KeyDown(object sender, KeyEventArgs e)
        {
            ToolStripMenuItem item;
            // KeyData carries the modifiers, so Left, Control+Left and Shift+Left are separate
            // cases, and an unlisted combination such as Control+Shift+Left falls to default
            // untouched.
            switch (e.KeyData)
            {
                case Keys.F1: item = this.ProgramInfoToolStripMenuItem; break;
                case Keys.F2: item = this.OpenFileToolStripMenuItem; break;
                case Keys.F3: item = this.OpenURLToolStripMenuItem; break;
                case Keys.F4: item = this.CloseToolStripMenuItem; break;
                case Keys.Alt | Keys.F4: item = this.ExitToolStripMenuItem; break;
                case Keys.Space: item = this.PlayPauseToolStripMenuItem; break;
                case Keys.Control | Keys.Space: item = this.StopToolStripMenuItem; break;
                case Keys.F: item = this.FrameStepToolStripMenuItem; break;
                case Keys.Z: item = this.NormalSpeedToolStripMenuItem; break;
                case Keys.X: item = this.SlowSpeedToolStripMenuItem; break;
                case Keys.C: item = this.FastSpeedToolStripMenuItem; break;
                case Keys.Left: item = this.Backward10ToolStripMenuItem; break;
                case Keys.Right: item = this.Forward10ToolStripMenuItem; break;
                case Keys.Control | Keys.Left: item = this.Backward60ToolStripMenuItem; break;
                case Keys.Control | Keys.Right: item = this.Forward60ToolStripMenuItem; break;
                case Keys.Shift | Keys.Left: item = this.Backward300ToolStripMenuItem; break;
                case Keys.Shift | Keys.Right: item = this.Forward300ToolStripMenuItem; break;
                case Keys.Up: item = this.VolumeUpToolStripMenuItem; break;
                case Keys.Down: item = this.VolumeDownToolStripMenuItem; break;
                case Keys.M: item = this.MuteToolStripMenuItem; break;
                case Keys.D1: item = this.HalfSizeToolStripMenuItem; break;
                case Keys.D2: item = this.NormalSizeToolStripMenuItem; break;
                case Keys.D3: item = this.OneAndaHalfSizeToolStripMenuItem; break;
                case Keys.D4: item = this.DoubleSizeToolStripMenuItem; break;
                case Keys.Enter: item = this.FSToolStripMenuItem; break;
                case Keys.Control | Keys.Enter: item = this.StrFSToolStripMenuItem; break;
                case Keys.NumPad5: item = this.VPResetToolStripMenuItem; break;
                case Keys.NumPad9: item = this.VSPToolStripMenuItem; break;
                case Keys.NumPad1: item = this.VSMToolStripMenuItem; break;
                case Keys.NumPad6: item = this.VWSPToolStripMenuItem; break;
                case Keys.NumPad4: item = this.VWSMToolStripMenuItem; break;
                case Keys.NumPad8: item = this.VHSPToolStripMenuItem; break;
                case Keys.NumPad2: item = this.VHSMToolStripMenuItem; break;
                case Keys.Control | Keys.NumPad6: item = this.VRMToolStripMenuItem; break;
                case Keys.Control | Keys.NumPad4: item = this.VLMToolStripMenuItem; break;
                case Keys.Control | Keys.NumPad8: item = this.VTMToolStripMenuItem; break;
                case Keys.Control | Keys.NumPad2: item = this.VBMToolStripMenuItem; break;
                case Keys.Control | Keys.NumPad5: item = this.VCMToolStripMenuItem; break;
                default: return;
            }
            // Handled and SuppressKeyPress keep the key from also reaching the focused control,
            // such as arrows moving a trackbar or Space pressing a button.
            e.Handled = true;
            e.SuppressKeyPress = true;
            item.PerformClick();
        }

        private void MainForm_MouseWheel(object sender, MouseEventArgs e)
        {
            // Each wheel event moves one LargeChange step whatever its Delta size; a Delta of 0
            // does nothing.
            if (e.Delta > 0)
                this.VolumeUpToolStripMenuItem_Click(null, null);
            else if (e.Delta < 0)
                this.VolumeDownToolStripMenuItem_Click(null, null);
        }
    }
}
