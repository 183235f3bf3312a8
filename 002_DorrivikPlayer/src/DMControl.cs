using System;
using System.Drawing;
using System.Windows.Forms;

namespace DorrivikPlayer
{
    /// <summary>
    /// The control the video is drawn in. A windowed renderer draws into its own child window; a
    /// windowless one draws here, so each paint asks the form's VMR-9 or VMR-7 windowless control
    /// to repaint the video on this control's device context.
    /// </summary>
    public class DMControl : Control
    {
        public DMControl()
        {
            this.BackColor = Color.Black;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            MainForm form = this.FindForm() as MainForm;
            if (form == null || (form.VMRWindowlessControl9 == null && form.VMRWindowlessControl == null))
                return;
            IntPtr hdc = e.Graphics.GetHdc();
            try
            {
                if (form.VMRWindowlessControl9 != null)
                    form.VMRWindowlessControl9.RepaintVideo(this.Handle, hdc);
                else
                    form.VMRWindowlessControl.RepaintVideo(this.Handle, hdc);
            }
            finally
            {
                e.Graphics.ReleaseHdc(hdc);
            }
        }
    }
}
