/*
 * Exposes each control, menu item and timer of the form through a property whose setter decides
 * which object drives the form's handler methods. A wired setter works in three steps under a lock
 * on the form instance: it unsubscribes the handler from the object currently stored, stores the
 * new value, then subscribes the handler to that value, skipping either step when its object is
 * null. Several properties send different controls to one handler, so a button and a menu item, or
 * a group of menu items, run the same method. Properties with no handler only store and return
 * their field.
 */
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace DorrivikPlayer
{
    /// <summary>
    /// The properties that the [AccessedThroughProperty] fields name. Assigning a control detaches
    /// the handlers from the control it replaces and attaches them to the new one.
    /// </summary>
    public partial class MainForm
    {
        /// <summary>
        /// Button whose Click runs StopBTN_Click; StopToolStripMenuItem is routed to the same
        /// method, so a change to that handler changes what both the button and the menu item do.
        /// </summary>
        internal virtual Button StopBTN
        {
            // The getter takes no lock, so a reader on another thread is not held back while a
            // setter runs; only writes to these properties are serialized.
            get => this._StopBTN;
            // Synchronized on an instance member locks the MainForm instance itself, so every
            // setter in this file serializes against the others and against any other code that
            // locks on the form.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The guard on the old field lets an assignment made while the field is still null
                // skip the unsubscribe step.
                if (this._StopBTN != null)
                {
                    // Detaching before the field is overwritten is what stops a replaced button
                    // from still calling StopBTN_Click, because once the field points elsewhere
                    // this code keeps no reference to the old button to detach from.
                    this._StopBTN.Click -= this.StopBTN_Click;
                }
                // Example: assigning the same button twice runs -= and then +=, leaving exactly
                // one subscription, so one click still calls the handler once rather than twice.
                this._StopBTN = value;
                // Assigning null ends here, with the old button detached and nothing subscribed,
                // so clicks on that button no longer reach StopBTN_Click.
                if (this._StopBTN != null)
                {
                    this._StopBTN.Click += this.StopBTN_Click;
                }
            }
        }

        /// <summary>
        /// Stored with no event wiring, so replacing the dialog needs no unsubscribe step and
        /// raises nothing on the form.
        /// </summary>
        internal virtual OpenFileDialog OpenFileDialog1
        {
            get => this._OpenFileDialog1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._OpenFileDialog1 = value;
        }

        /// <summary>
        /// Click runs PlayPauseBTN_Click, the method PlayPauseToolStripMenuItem also uses, so the
        /// button and that menu item share one code path.
        /// </summary>
        internal virtual Button PlayPauseBTN
        {
            get => this._PlayPauseBTN;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._PlayPauseBTN != null)
                {
                    this._PlayPauseBTN.Click -= this.PlayPauseBTN_Click;
                }
                this._PlayPauseBTN = value;
                if (this._PlayPauseBTN != null)
                {
                    this._PlayPauseBTN.Click += this.PlayPauseBTN_Click;
                }
            }
        }

        /// <summary>
        /// Panel wired on MouseDown rather than Click, so its handler receives MouseEventArgs
        /// carrying the pressed button and the position of the press.
        /// </summary>
        internal virtual Panel VideoWindowOutPanel
        {
            get => this._VideoWindowOutPanel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VideoWindowOutPanel != null)
                {
                    // Removing the MouseDown handler first keeps a replaced panel from still
                    // raising it on the form.
                    this._VideoWindowOutPanel.MouseDown -= this.VideoWindowOutPanel_MouseDown;
                }
                this._VideoWindowOutPanel = value;
                if (this._VideoWindowOutPanel != null)
                {
                    this._VideoWindowOutPanel.MouseDown += this.VideoWindowOutPanel_MouseDown;
                }
            }
        }

        /// <summary>
        /// Stored only; assigning a different panel changes what the field names but subscribes
        /// nothing to it.
        /// </summary>
        internal virtual Panel BottomPanel
        {
            get => this._BottomPanel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._BottomPanel = value;
        }

        /// <summary>
        /// Tick runs SeekTimer_Tick; as a System.Windows.Forms.Timer it raises Tick on the UI
        /// thread, so the handler may touch controls without marshalling.
        /// </summary>
        internal virtual Timer SeekTimer
        {
            get => this._SeekTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The guard skips the detach while no timer is stored yet.
                if (this._SeekTimer != null)
                {
                    this._SeekTimer.Tick -= this.SeekTimer_Tick;
                }
                this._SeekTimer = value;
                if (this._SeekTimer != null)
                {
                    this._SeekTimer.Tick += this.SeekTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Label stored with no handler; the setter does nothing but replace the field.
        /// </summary>
        internal virtual Label NowTimeSec
        {
            get => this._NowTimeSec;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._NowTimeSec = value;
        }

        /// <summary>
        /// Label stored with no handler, the same plain store used for NowTimeSec.
        /// </summary>
        internal virtual Label TotalTimeSec
        {
            get => this._TotalTimeSec;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._TotalTimeSec = value;
        }

        /// <summary>
        /// Tick runs RealtimeTimer_Tick on the UI thread; swapping timers moves the handler from
        /// the old one to the new one.
        /// </summary>
        internal virtual Timer RealtimeTimer
        {
            get => this._RealtimeTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RealtimeTimer != null)
                {
                    this._RealtimeTimer.Tick -= this.RealtimeTimer_Tick;
                }
                this._RealtimeTimer = value;
                if (this._RealtimeTimer != null)
                {
                    this._RealtimeTimer.Tick += this.RealtimeTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Group box stored only, with no events wired through this property.
        /// </summary>
        internal virtual GroupBox GroupBox1
        {
            get => this._GroupBox1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._GroupBox1 = value;
        }

        /// <summary>
        /// The context menu strip is stored only; the menu items have properties of their own that
        /// carry their Click wiring, so replacing the strip does not rewire any item.
        /// </summary>
        internal virtual ContextMenuStrip PopupMenu
        {
            get => this._PopupMenu;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._PopupMenu = value;
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label VideoWidth
        {
            get => this._VideoWidth;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._VideoWidth = value;
        }

        /// <summary>
        /// Label stored with no handler, paired in form with VideoWidth.
        /// </summary>
        internal virtual Label VideoHeight
        {
            get => this._VideoHeight;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._VideoHeight = value;
        }

        /// <summary>
        /// Click runs OpenFileToolStripMenuItem_Click, a handler no other property in this file
        /// shares.
        /// </summary>
        internal virtual ToolStripMenuItem OpenFileToolStripMenuItem
        {
            get => this._OpenFileToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._OpenFileToolStripMenuItem != null)
                {
                    this._OpenFileToolStripMenuItem.Click -= this.OpenFileToolStripMenuItem_Click;
                }
                this._OpenFileToolStripMenuItem = value;
                if (this._OpenFileToolStripMenuItem != null)
                {
                    this._OpenFileToolStripMenuItem.Click += this.OpenFileToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Tick runs NowhmsTimer_Tick; the timer and the handler are linked only through this
        /// setter.
        /// </summary>
        internal virtual Timer NowhmsTimer
        {
            get => this._NowhmsTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._NowhmsTimer != null)
                {
                    this._NowhmsTimer.Tick -= this.NowhmsTimer_Tick;
                }
                this._NowhmsTimer = value;
                if (this._NowhmsTimer != null)
                {
                    this._NowhmsTimer.Tick += this.NowhmsTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Tick runs TotalhmsTimer_Tick; replacing the timer detaches the handler from the old one
        /// before the new one is stored.
        /// </summary>
        internal virtual Timer TotalhmsTimer
        {
            get => this._TotalhmsTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._TotalhmsTimer != null)
                {
                    this._TotalhmsTimer.Tick -= this.TotalhmsTimer_Tick;
                }
                this._TotalhmsTimer = value;
                if (this._TotalhmsTimer != null)
                {
                    this._TotalhmsTimer.Tick += this.TotalhmsTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Button routed to Forward10ToolStripMenuItem_Click, the menu item's handler, so a click
        /// here and a click on Forward10ToolStripMenuItem run the same method.
        /// </summary>
        internal virtual Button ForwardBTN
        {
            get => this._ForwardBTN;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._ForwardBTN != null)
                {
                    // The handler removed here must be the one added below; a mismatch would leave
                    // the old button still subscribed after it is replaced.
                    this._ForwardBTN.Click -= this.Forward10ToolStripMenuItem_Click;
                }
                this._ForwardBTN = value;
                if (this._ForwardBTN != null)
                {
                    this._ForwardBTN.Click += this.Forward10ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Button routed to Backward10ToolStripMenuItem_Click, shared with
        /// Backward10ToolStripMenuItem, so both run one method.
        /// </summary>
        internal virtual Button BackwardBTN
        {
            get => this._BackwardBTN;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._BackwardBTN != null)
                {
                    this._BackwardBTN.Click -= this.Backward10ToolStripMenuItem_Click;
                }
                this._BackwardBTN = value;
                if (this._BackwardBTN != null)
                {
                    this._BackwardBTN.Click += this.Backward10ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Unlike the wired timers in this file, this setter subscribes no Tick handler, so the
        /// timer reaches no form method through this property.
        /// </summary>
        internal virtual Timer ForwardTimer
        {
            get => this._ForwardTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ForwardTimer = value;
        }

        /// <summary>
        /// Stored only, with no Tick subscription, the same plain store as ForwardTimer.
        /// </summary>
        internal virtual Timer BackwardTimer
        {
            get => this._BackwardTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._BackwardTimer = value;
        }

        /// <summary>
        /// Click runs OpenURLToolStripMenuItem_Click, used by no other property here.
        /// </summary>
        internal virtual ToolStripMenuItem OpenURLToolStripMenuItem
        {
            get => this._OpenURLToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._OpenURLToolStripMenuItem != null)
                {
                    this._OpenURLToolStripMenuItem.Click -= this.OpenURLToolStripMenuItem_Click;
                }
                this._OpenURLToolStripMenuItem = value;
                if (this._OpenURLToolStripMenuItem != null)
                {
                    this._OpenURLToolStripMenuItem.Click += this.OpenURLToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs CloseToolStripMenuItem_Click, a separate handler from
        /// ExitToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem CloseToolStripMenuItem
        {
            get => this._CloseToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._CloseToolStripMenuItem != null)
                {
                    this._CloseToolStripMenuItem.Click -= this.CloseToolStripMenuItem_Click;
                }
                this._CloseToolStripMenuItem = value;
                if (this._CloseToolStripMenuItem != null)
                {
                    this._CloseToolStripMenuItem.Click += this.CloseToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem1
        {
            get => this._ToolStripMenuItem1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem1 = value;
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem2
        {
            get => this._ToolStripMenuItem2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem2 = value;
        }

        /// <summary>
        /// Stored with no Click wiring, so clicking this item runs no form method through this
        /// property.
        /// </summary>
        internal virtual ToolStripMenuItem ScreenSizeToolStripMenuItem
        {
            get => this._ScreenSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ScreenSizeToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only; unlike HalfSizeToolStripMenuItem, this X-prefixed item gets no Click
        /// subscription here.
        /// </summary>
        internal virtual ToolStripMenuItem XHalfSizeToolStripMenuItem
        {
            get => this._XHalfSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._XHalfSizeToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click subscription, like the other X-prefixed size items.
        /// </summary>
        internal virtual ToolStripMenuItem XNormalSizeToolStripMenuItem
        {
            get => this._XNormalSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._XNormalSizeToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click subscription.
        /// </summary>
        internal virtual ToolStripMenuItem XOneAndaHalfSizeToolStripMenuItem
        {
            get => this._XOneAndaHalfSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._XOneAndaHalfSizeToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click subscription.
        /// </summary>
        internal virtual ToolStripMenuItem XDoubleToolStripMenuItem
        {
            get => this._XDoubleToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._XDoubleToolStripMenuItem = value;
        }

        /// <summary>
        /// Wired to NormalSizeToolStripMenuItem_Click instead of a handler of its own; HalfSize,
        /// NormalSize, OneAndaHalfSize and DoubleSize all share it, so the sender argument is what
        /// tells the call which item was clicked.
        /// </summary>
        internal virtual ToolStripMenuItem HalfSizeToolStripMenuItem
        {
            get => this._HalfSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._HalfSizeToolStripMenuItem != null)
                {
                    // The shared handler is detached by the same reference it was attached with,
                    // so removal works even though three other items hold the same method.
                    this._HalfSizeToolStripMenuItem.Click -= this.NormalSizeToolStripMenuItem_Click;
                }
                this._HalfSizeToolStripMenuItem = value;
                if (this._HalfSizeToolStripMenuItem != null)
                {
                    this._HalfSizeToolStripMenuItem.Click += this.NormalSizeToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs NormalSizeToolStripMenuItem_Click, the method the other three size items also
        /// use.
        /// </summary>
        internal virtual ToolStripMenuItem NormalSizeToolStripMenuItem
        {
            get => this._NormalSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._NormalSizeToolStripMenuItem != null)
                {
                    this._NormalSizeToolStripMenuItem.Click -= this.NormalSizeToolStripMenuItem_Click;
                }
                this._NormalSizeToolStripMenuItem = value;
                if (this._NormalSizeToolStripMenuItem != null)
                {
                    this._NormalSizeToolStripMenuItem.Click += this.NormalSizeToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to NormalSizeToolStripMenuItem_Click, shared with the other size items.
        /// </summary>
        internal virtual ToolStripMenuItem OneAndaHalfSizeToolStripMenuItem
        {
            get => this._OneAndaHalfSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._OneAndaHalfSizeToolStripMenuItem != null)
                {
                    this._OneAndaHalfSizeToolStripMenuItem.Click -= this.NormalSizeToolStripMenuItem_Click;
                }
                this._OneAndaHalfSizeToolStripMenuItem = value;
                if (this._OneAndaHalfSizeToolStripMenuItem != null)
                {
                    this._OneAndaHalfSizeToolStripMenuItem.Click += this.NormalSizeToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to NormalSizeToolStripMenuItem_Click, the fourth item that shares it.
        /// </summary>
        internal virtual ToolStripMenuItem DoubleSizeToolStripMenuItem
        {
            get => this._DoubleSizeToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._DoubleSizeToolStripMenuItem != null)
                {
                    this._DoubleSizeToolStripMenuItem.Click -= this.NormalSizeToolStripMenuItem_Click;
                }
                this._DoubleSizeToolStripMenuItem = value;
                if (this._DoubleSizeToolStripMenuItem != null)
                {
                    this._DoubleSizeToolStripMenuItem.Click += this.NormalSizeToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label VideoFrameRate
        {
            get => this._VideoFrameRate;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._VideoFrameRate = value;
        }

        /// <summary>
        /// Second item routed to FSToolStripMenuItem_Click; it and FSToolStripMenuItem raise the
        /// same handler, so changes to that method apply to both items.
        /// </summary>
        internal virtual ToolStripMenuItem FSToolStripMenuItem2
        {
            get => this._FSToolStripMenuItem2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._FSToolStripMenuItem2 != null)
                {
                    this._FSToolStripMenuItem2.Click -= this.FSToolStripMenuItem_Click;
                }
                this._FSToolStripMenuItem2 = value;
                if (this._FSToolStripMenuItem2 != null)
                {
                    this._FSToolStripMenuItem2.Click += this.FSToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Second item routed to StrFSToolStripMenuItem_Click, shared with StrFSToolStripMenuItem.
        /// </summary>
        internal virtual ToolStripMenuItem StrFSToolStripMenuItem2
        {
            get => this._StrFSToolStripMenuItem2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._StrFSToolStripMenuItem2 != null)
                {
                    this._StrFSToolStripMenuItem2.Click -= this.StrFSToolStripMenuItem_Click;
                }
                this._StrFSToolStripMenuItem2 = value;
                if (this._StrFSToolStripMenuItem2 != null)
                {
                    this._StrFSToolStripMenuItem2.Click += this.StrFSToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem AspectToolStripMenuItem
        {
            get => this._AspectToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._AspectToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem PSToolStripMenuItem
        {
            get => this._PSToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._PSToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem ConfigureToolStripMenuItem
        {
            get => this._ConfigureToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ConfigureToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem PlayControlToolStripMenuItem
        {
            get => this._PlayControlToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._PlayControlToolStripMenuItem = value;
        }

        /// <summary>
        /// Click runs Backward10ToolStripMenuItem_Click, the same handler BackwardBTN is wired to.
        /// </summary>
        internal virtual ToolStripMenuItem Backward10ToolStripMenuItem
        {
            get => this._Backward10ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Backward10ToolStripMenuItem != null)
                {
                    this._Backward10ToolStripMenuItem.Click -= this.Backward10ToolStripMenuItem_Click;
                }
                this._Backward10ToolStripMenuItem = value;
                if (this._Backward10ToolStripMenuItem != null)
                {
                    this._Backward10ToolStripMenuItem.Click += this.Backward10ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Forward10ToolStripMenuItem_Click, the same handler ForwardBTN is wired to.
        /// </summary>
        internal virtual ToolStripMenuItem Forward10ToolStripMenuItem
        {
            get => this._Forward10ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Forward10ToolStripMenuItem != null)
                {
                    this._Forward10ToolStripMenuItem.Click -= this.Forward10ToolStripMenuItem_Click;
                }
                this._Forward10ToolStripMenuItem = value;
                if (this._Forward10ToolStripMenuItem != null)
                {
                    this._Forward10ToolStripMenuItem.Click += this.Forward10ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Has a handler of its own, Backward60ToolStripMenuItem_Click, unlike the 10 items, which
        /// share theirs with a button.
        /// </summary>
        internal virtual ToolStripMenuItem Backward60ToolStripMenuItem
        {
            get => this._Backward60ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Backward60ToolStripMenuItem != null)
                {
                    this._Backward60ToolStripMenuItem.Click -= this.Backward60ToolStripMenuItem_Click;
                }
                this._Backward60ToolStripMenuItem = value;
                if (this._Backward60ToolStripMenuItem != null)
                {
                    this._Backward60ToolStripMenuItem.Click += this.Backward60ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Forward60ToolStripMenuItem_Click, shared with no other control.
        /// </summary>
        internal virtual ToolStripMenuItem Forward60ToolStripMenuItem
        {
            get => this._Forward60ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Forward60ToolStripMenuItem != null)
                {
                    this._Forward60ToolStripMenuItem.Click -= this.Forward60ToolStripMenuItem_Click;
                }
                this._Forward60ToolStripMenuItem = value;
                if (this._Forward60ToolStripMenuItem != null)
                {
                    this._Forward60ToolStripMenuItem.Click += this.Forward60ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Backward300ToolStripMenuItem_Click, shared with no other control.
        /// </summary>
        internal virtual ToolStripMenuItem Backward300ToolStripMenuItem
        {
            get => this._Backward300ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Backward300ToolStripMenuItem != null)
                {
                    this._Backward300ToolStripMenuItem.Click -= this.Backward300ToolStripMenuItem_Click;
                }
                this._Backward300ToolStripMenuItem = value;
                if (this._Backward300ToolStripMenuItem != null)
                {
                    this._Backward300ToolStripMenuItem.Click += this.Backward300ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Forward300ToolStripMenuItem_Click, shared with no other control.
        /// </summary>
        internal virtual ToolStripMenuItem Forward300ToolStripMenuItem
        {
            get => this._Forward300ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Forward300ToolStripMenuItem != null)
                {
                    this._Forward300ToolStripMenuItem.Click -= this.Forward300ToolStripMenuItem_Click;
                }
                this._Forward300ToolStripMenuItem = value;
                if (this._Forward300ToolStripMenuItem != null)
                {
                    this._Forward300ToolStripMenuItem.Click += this.Forward300ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem4
        {
            get => this._ToolStripMenuItem4;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem4 = value;
        }

        /// <summary>
        /// Click runs FSToolStripMenuItem_Click, which FSToolStripMenuItem2 also raises.
        /// </summary>
        internal virtual ToolStripMenuItem FSToolStripMenuItem
        {
            get => this._FSToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._FSToolStripMenuItem != null)
                {
                    this._FSToolStripMenuItem.Click -= this.FSToolStripMenuItem_Click;
                }
                this._FSToolStripMenuItem = value;
                if (this._FSToolStripMenuItem != null)
                {
                    this._FSToolStripMenuItem.Click += this.FSToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs StrFSToolStripMenuItem_Click, which StrFSToolStripMenuItem2 also raises.
        /// </summary>
        internal virtual ToolStripMenuItem StrFSToolStripMenuItem
        {
            get => this._StrFSToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._StrFSToolStripMenuItem != null)
                {
                    this._StrFSToolStripMenuItem.Click -= this.StrFSToolStripMenuItem_Click;
                }
                this._StrFSToolStripMenuItem = value;
                if (this._StrFSToolStripMenuItem != null)
                {
                    this._StrFSToolStripMenuItem.Click += this.StrFSToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem5
        {
            get => this._ToolStripMenuItem5;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem5 = value;
        }

        /// <summary>
        /// Click runs ProgramInfoToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem ProgramInfoToolStripMenuItem
        {
            get => this._ProgramInfoToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._ProgramInfoToolStripMenuItem != null)
                {
                    this._ProgramInfoToolStripMenuItem.Click -= this.ProgramInfoToolStripMenuItem_Click;
                }
                this._ProgramInfoToolStripMenuItem = value;
                if (this._ProgramInfoToolStripMenuItem != null)
                {
                    this._ProgramInfoToolStripMenuItem.Click += this.ProgramInfoToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs ExitToolStripMenuItem_Click, a handler distinct from the one
        /// CloseToolStripMenuItem uses.
        /// </summary>
        internal virtual ToolStripMenuItem ExitToolStripMenuItem
        {
            get => this._ExitToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._ExitToolStripMenuItem != null)
                {
                    this._ExitToolStripMenuItem.Click -= this.ExitToolStripMenuItem_Click;
                }
                this._ExitToolStripMenuItem = value;
                if (this._ExitToolStripMenuItem != null)
                {
                    this._ExitToolStripMenuItem.Click += this.ExitToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Stored only; the volume and channel items are wired through their own properties, not
        /// through this one.
        /// </summary>
        internal virtual ToolStripMenuItem SoundControlToolStripMenuItem
        {
            get => this._SoundControlToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._SoundControlToolStripMenuItem = value;
        }

        /// <summary>
        /// Click runs VolumeUpToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VolumeUpToolStripMenuItem
        {
            get => this._VolumeUpToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VolumeUpToolStripMenuItem != null)
                {
                    this._VolumeUpToolStripMenuItem.Click -= this.VolumeUpToolStripMenuItem_Click;
                }
                this._VolumeUpToolStripMenuItem = value;
                if (this._VolumeUpToolStripMenuItem != null)
                {
                    this._VolumeUpToolStripMenuItem.Click += this.VolumeUpToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VolumeDownToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VolumeDownToolStripMenuItem
        {
            get => this._VolumeDownToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VolumeDownToolStripMenuItem != null)
                {
                    this._VolumeDownToolStripMenuItem.Click -= this.VolumeDownToolStripMenuItem_Click;
                }
                this._VolumeDownToolStripMenuItem = value;
                if (this._VolumeDownToolStripMenuItem != null)
                {
                    this._VolumeDownToolStripMenuItem.Click += this.VolumeDownToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs AspectOriginToolStripMenuItem_Click; each aspect item in this file has its
        /// own handler rather than a shared one.
        /// </summary>
        internal virtual ToolStripMenuItem AspectOriginToolStripMenuItem
        {
            get => this._AspectOriginToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._AspectOriginToolStripMenuItem != null)
                {
                    this._AspectOriginToolStripMenuItem.Click -= this.AspectOriginToolStripMenuItem_Click;
                }
                this._AspectOriginToolStripMenuItem = value;
                if (this._AspectOriginToolStripMenuItem != null)
                {
                    this._AspectOriginToolStripMenuItem.Click += this.AspectOriginToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Aspect43ToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem Aspect43ToolStripMenuItem
        {
            get => this._Aspect43ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Aspect43ToolStripMenuItem != null)
                {
                    this._Aspect43ToolStripMenuItem.Click -= this.Aspect43ToolStripMenuItem_Click;
                }
                this._Aspect43ToolStripMenuItem = value;
                if (this._Aspect43ToolStripMenuItem != null)
                {
                    this._Aspect43ToolStripMenuItem.Click += this.Aspect43ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Aspect169ToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem Aspect169ToolStripMenuItem
        {
            get => this._Aspect169ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Aspect169ToolStripMenuItem != null)
                {
                    this._Aspect169ToolStripMenuItem.Click -= this.Aspect169ToolStripMenuItem_Click;
                }
                this._Aspect169ToolStripMenuItem = value;
                if (this._Aspect169ToolStripMenuItem != null)
                {
                    this._Aspect169ToolStripMenuItem.Click += this.Aspect169ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Aspect1610ToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem Aspect1610ToolStripMenuItem
        {
            get => this._Aspect1610ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Aspect1610ToolStripMenuItem != null)
                {
                    this._Aspect1610ToolStripMenuItem.Click -= this.Aspect1610ToolStripMenuItem_Click;
                }
                this._Aspect1610ToolStripMenuItem = value;
                if (this._Aspect1610ToolStripMenuItem != null)
                {
                    this._Aspect1610ToolStripMenuItem.Click += this.Aspect1610ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Aspect1851ToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem Aspect1851ToolStripMenuItem
        {
            get => this._Aspect1851ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Aspect1851ToolStripMenuItem != null)
                {
                    this._Aspect1851ToolStripMenuItem.Click -= this.Aspect1851ToolStripMenuItem_Click;
                }
                this._Aspect1851ToolStripMenuItem = value;
                if (this._Aspect1851ToolStripMenuItem != null)
                {
                    this._Aspect1851ToolStripMenuItem.Click += this.Aspect1851ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs Aspect2351ToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem Aspect2351ToolStripMenuItem
        {
            get => this._Aspect2351ToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._Aspect2351ToolStripMenuItem != null)
                {
                    this._Aspect2351ToolStripMenuItem.Click -= this.Aspect2351ToolStripMenuItem_Click;
                }
                this._Aspect2351ToolStripMenuItem = value;
                if (this._Aspect2351ToolStripMenuItem != null)
                {
                    this._Aspect2351ToolStripMenuItem.Click += this.Aspect2351ToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs AspectNoToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem AspectNoToolStripMenuItem
        {
            get => this._AspectNoToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._AspectNoToolStripMenuItem != null)
                {
                    this._AspectNoToolStripMenuItem.Click -= this.AspectNoToolStripMenuItem_Click;
                }
                this._AspectNoToolStripMenuItem = value;
                if (this._AspectNoToolStripMenuItem != null)
                {
                    this._AspectNoToolStripMenuItem.Click += this.AspectNoToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Combo box wired on SelectedIndexChanged, which WinForms raises when code sets
        /// SelectedIndex as well as when the user picks an entry, so the handler also runs for
        /// changes made in code.
        /// </summary>
        internal virtual ComboBox AspectComboBox
        {
            get => this._AspectComboBox;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._AspectComboBox != null)
                {
                    // Detaching first means a combo box that is replaced no longer calls
                    // AspectComboBox_SelectedIndexChanged when its selection changes.
                    this._AspectComboBox.SelectedIndexChanged -= this.AspectComboBox_SelectedIndexChanged;
                }
                this._AspectComboBox = value;
                if (this._AspectComboBox != null)
                {
                    this._AspectComboBox.SelectedIndexChanged += this.AspectComboBox_SelectedIndexChanged;
                }
            }
        }

        /// <summary>
        /// Tick runs PlayTaskTimer_Tick on the UI thread.
        /// </summary>
        internal virtual Timer PlayTaskTimer
        {
            get => this._PlayTaskTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._PlayTaskTimer != null)
                {
                    this._PlayTaskTimer.Tick -= this.PlayTaskTimer_Tick;
                }
                this._PlayTaskTimer = value;
                if (this._PlayTaskTimer != null)
                {
                    this._PlayTaskTimer.Tick += this.PlayTaskTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Stored only; the three top-most choices are wired through their own properties.
        /// </summary>
        internal virtual ToolStripMenuItem TopMostToolStripMenuItem
        {
            get => this._TopMostToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._TopMostToolStripMenuItem = value;
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label VolVal
        {
            get => this._VolVal;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._VolVal = value;
        }

        /// <summary>
        /// Stored only, unlike VideoWindowOutPanel, which has its MouseDown wired.
        /// </summary>
        internal virtual Panel VideoWindowInPanel
        {
            get => this._VideoWindowInPanel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._VideoWindowInPanel = value;
        }

        /// <summary>
        /// Click runs VLMToolStripMenuItem_Click, one handler per item in this group.
        /// </summary>
        internal virtual ToolStripMenuItem VLMToolStripMenuItem
        {
            get => this._VLMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VLMToolStripMenuItem != null)
                {
                    this._VLMToolStripMenuItem.Click -= this.VLMToolStripMenuItem_Click;
                }
                this._VLMToolStripMenuItem = value;
                if (this._VLMToolStripMenuItem != null)
                {
                    this._VLMToolStripMenuItem.Click += this.VLMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VRMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VRMToolStripMenuItem
        {
            get => this._VRMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VRMToolStripMenuItem != null)
                {
                    this._VRMToolStripMenuItem.Click -= this.VRMToolStripMenuItem_Click;
                }
                this._VRMToolStripMenuItem = value;
                if (this._VRMToolStripMenuItem != null)
                {
                    this._VRMToolStripMenuItem.Click += this.VRMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VTMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VTMToolStripMenuItem
        {
            get => this._VTMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VTMToolStripMenuItem != null)
                {
                    this._VTMToolStripMenuItem.Click -= this.VTMToolStripMenuItem_Click;
                }
                this._VTMToolStripMenuItem = value;
                if (this._VTMToolStripMenuItem != null)
                {
                    this._VTMToolStripMenuItem.Click += this.VTMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VBMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VBMToolStripMenuItem
        {
            get => this._VBMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VBMToolStripMenuItem != null)
                {
                    this._VBMToolStripMenuItem.Click -= this.VBMToolStripMenuItem_Click;
                }
                this._VBMToolStripMenuItem = value;
                if (this._VBMToolStripMenuItem != null)
                {
                    this._VBMToolStripMenuItem.Click += this.VBMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VPResetToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VPResetToolStripMenuItem
        {
            get => this._VPResetToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VPResetToolStripMenuItem != null)
                {
                    this._VPResetToolStripMenuItem.Click -= this.VPResetToolStripMenuItem_Click;
                }
                this._VPResetToolStripMenuItem = value;
                if (this._VPResetToolStripMenuItem != null)
                {
                    this._VPResetToolStripMenuItem.Click += this.VPResetToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem6
        {
            get => this._ToolStripMenuItem6;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem6 = value;
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem7
        {
            get => this._ToolStripMenuItem7;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem7 = value;
        }

        /// <summary>
        /// Click runs VSPToolStripMenuItem_Click; each item in this group keeps its own handler.
        /// </summary>
        internal virtual ToolStripMenuItem VSPToolStripMenuItem
        {
            get => this._VSPToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VSPToolStripMenuItem != null)
                {
                    this._VSPToolStripMenuItem.Click -= this.VSPToolStripMenuItem_Click;
                }
                this._VSPToolStripMenuItem = value;
                if (this._VSPToolStripMenuItem != null)
                {
                    this._VSPToolStripMenuItem.Click += this.VSPToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VSMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VSMToolStripMenuItem
        {
            get => this._VSMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VSMToolStripMenuItem != null)
                {
                    this._VSMToolStripMenuItem.Click -= this.VSMToolStripMenuItem_Click;
                }
                this._VSMToolStripMenuItem = value;
                if (this._VSMToolStripMenuItem != null)
                {
                    this._VSMToolStripMenuItem.Click += this.VSMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VWSPToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VWSPToolStripMenuItem
        {
            get => this._VWSPToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VWSPToolStripMenuItem != null)
                {
                    this._VWSPToolStripMenuItem.Click -= this.VWSPToolStripMenuItem_Click;
                }
                this._VWSPToolStripMenuItem = value;
                if (this._VWSPToolStripMenuItem != null)
                {
                    this._VWSPToolStripMenuItem.Click += this.VWSPToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VWSMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VWSMToolStripMenuItem
        {
            get => this._VWSMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VWSMToolStripMenuItem != null)
                {
                    this._VWSMToolStripMenuItem.Click -= this.VWSMToolStripMenuItem_Click;
                }
                this._VWSMToolStripMenuItem = value;
                if (this._VWSMToolStripMenuItem != null)
                {
                    this._VWSMToolStripMenuItem.Click += this.VWSMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VHSPToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VHSPToolStripMenuItem
        {
            get => this._VHSPToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VHSPToolStripMenuItem != null)
                {
                    this._VHSPToolStripMenuItem.Click -= this.VHSPToolStripMenuItem_Click;
                }
                this._VHSPToolStripMenuItem = value;
                if (this._VHSPToolStripMenuItem != null)
                {
                    this._VHSPToolStripMenuItem.Click += this.VHSPToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VHSMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VHSMToolStripMenuItem
        {
            get => this._VHSMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VHSMToolStripMenuItem != null)
                {
                    this._VHSMToolStripMenuItem.Click -= this.VHSMToolStripMenuItem_Click;
                }
                this._VHSMToolStripMenuItem = value;
                if (this._VHSMToolStripMenuItem != null)
                {
                    this._VHSMToolStripMenuItem.Click += this.VHSMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs VCMToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem VCMToolStripMenuItem
        {
            get => this._VCMToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VCMToolStripMenuItem != null)
                {
                    this._VCMToolStripMenuItem.Click -= this.VCMToolStripMenuItem_Click;
                }
                this._VCMToolStripMenuItem = value;
                if (this._VCMToolStripMenuItem != null)
                {
                    this._VCMToolStripMenuItem.Click += this.VCMToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// One of three items routed to TopMostItem_Click; OnTopMost, PlayTopMost and OffTopMost
        /// share it, so the sender argument is what identifies the choice made.
        /// </summary>
        internal virtual ToolStripMenuItem OnTopMostToolStripMenuItem
        {
            get => this._OnTopMostToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._OnTopMostToolStripMenuItem != null)
                {
                    this._OnTopMostToolStripMenuItem.Click -= this.TopMostItem_Click;
                }
                this._OnTopMostToolStripMenuItem = value;
                if (this._OnTopMostToolStripMenuItem != null)
                {
                    this._OnTopMostToolStripMenuItem.Click += this.TopMostItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to TopMostItem_Click, shared with the other two top-most items.
        /// </summary>
        internal virtual ToolStripMenuItem PlayTopMostToolStripMenuItem
        {
            get => this._PlayTopMostToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._PlayTopMostToolStripMenuItem != null)
                {
                    this._PlayTopMostToolStripMenuItem.Click -= this.TopMostItem_Click;
                }
                this._PlayTopMostToolStripMenuItem = value;
                if (this._PlayTopMostToolStripMenuItem != null)
                {
                    this._PlayTopMostToolStripMenuItem.Click += this.TopMostItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to TopMostItem_Click, the third item that shares it.
        /// </summary>
        internal virtual ToolStripMenuItem OffTopMostToolStripMenuItem
        {
            get => this._OffTopMostToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._OffTopMostToolStripMenuItem != null)
                {
                    this._OffTopMostToolStripMenuItem.Click -= this.TopMostItem_Click;
                }
                this._OffTopMostToolStripMenuItem = value;
                if (this._OffTopMostToolStripMenuItem != null)
                {
                    this._OffTopMostToolStripMenuItem.Click += this.TopMostItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs PlayStartOriginSizePlayToolStripMenuItem_Click, a handler of its own.
        /// </summary>
        internal virtual ToolStripMenuItem PlayStartOriginSizePlayToolStripMenuItem
        {
            get => this._PlayStartOriginSizePlayToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._PlayStartOriginSizePlayToolStripMenuItem != null)
                {
                    this._PlayStartOriginSizePlayToolStripMenuItem.Click -= this.PlayStartOriginSizePlayToolStripMenuItem_Click;
                }
                this._PlayStartOriginSizePlayToolStripMenuItem = value;
                if (this._PlayStartOriginSizePlayToolStripMenuItem != null)
                {
                    this._PlayStartOriginSizePlayToolStripMenuItem.Click += this.PlayStartOriginSizePlayToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Tick runs BottomPanelTimer_Tick on the UI thread.
        /// </summary>
        internal virtual Timer BottomPanelTimer
        {
            get => this._BottomPanelTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._BottomPanelTimer != null)
                {
                    this._BottomPanelTimer.Tick -= this.BottomPanelTimer_Tick;
                }
                this._BottomPanelTimer = value;
                if (this._BottomPanelTimer != null)
                {
                    this._BottomPanelTimer.Tick += this.BottomPanelTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem BottomBarToolStripMenuItem
        {
            get => this._BottomBarToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._BottomBarToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem BVNormalToolStripMenuItem
        {
            get => this._BVNormalToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._BVNormalToolStripMenuItem = value;
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem BVFullToolStripMenuItem
        {
            get => this._BVFullToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._BVFullToolStripMenuItem = value;
        }

        /// <summary>
        /// Tick runs CursorTimer1_Tick; each cursor timer has a separate handler.
        /// </summary>
        internal virtual Timer CursorTimer1
        {
            get => this._CursorTimer1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._CursorTimer1 != null)
                {
                    this._CursorTimer1.Tick -= this.CursorTimer1_Tick;
                }
                this._CursorTimer1 = value;
                if (this._CursorTimer1 != null)
                {
                    this._CursorTimer1.Tick += this.CursorTimer1_Tick;
                }
            }
        }

        /// <summary>
        /// Tick runs CursorTimer2_Tick, not the handler CursorTimer1 uses.
        /// </summary>
        internal virtual Timer CursorTimer2
        {
            get => this._CursorTimer2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._CursorTimer2 != null)
                {
                    this._CursorTimer2.Tick -= this.CursorTimer2_Tick;
                }
                this._CursorTimer2 = value;
                if (this._CursorTimer2 != null)
                {
                    this._CursorTimer2.Tick += this.CursorTimer2_Tick;
                }
            }
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label OSDLabel
        {
            get => this._OSDLabel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._OSDLabel = value;
        }

        /// <summary>
        /// Stored only, with no Tick subscription, like ForwardTimer and BackwardTimer.
        /// </summary>
        internal virtual Timer LTimer
        {
            get => this._LTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._LTimer = value;
        }

        /// <summary>
        /// Stored only, with no Tick subscription.
        /// </summary>
        internal virtual Timer LMoveTimer
        {
            get => this._LMoveTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._LMoveTimer = value;
        }

        /// <summary>
        /// The DMControl the video is drawn in; nothing is wired here, because its OnPaint override
        /// finds its form with FindForm, casts it to MainForm and repaints through
        /// VMRWindowlessControl9 or VMRWindowlessControl, so that repaint happens only while the
        /// control sits on a MainForm.
        /// </summary>
        internal virtual DMControl DMVideoWindow
        {
            get => this._DMVideoWindow;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._DMVideoWindow = value;
        }

        /// <summary>
        /// Stored only, with no Click wiring.
        /// </summary>
        internal virtual ToolStripMenuItem FilterControlToolStripMenuItem
        {
            get => this._FilterControlToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._FilterControlToolStripMenuItem = value;
        }

        /// <summary>
        /// Tick runs ResizeTimer_Tick on the UI thread.
        /// </summary>
        internal virtual Timer ResizeTimer
        {
            get => this._ResizeTimer;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._ResizeTimer != null)
                {
                    this._ResizeTimer.Tick -= this.ResizeTimer_Tick;
                }
                this._ResizeTimer = value;
                if (this._ResizeTimer != null)
                {
                    this._ResizeTimer.Tick += this.ResizeTimer_Tick;
                }
            }
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem12
        {
            get => this._ToolStripMenuItem12;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem12 = value;
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem14
        {
            get => this._ToolStripMenuItem14;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem14 = value;
        }

        /// <summary>
        /// One of three channel items routed to ChannelItem_Click; Left, Right and All share it, so
        /// the handler tells them apart by sender.
        /// </summary>
        internal virtual ToolStripMenuItem LeftChToolStripMenuItem
        {
            get => this._LeftChToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._LeftChToolStripMenuItem != null)
                {
                    this._LeftChToolStripMenuItem.Click -= this.ChannelItem_Click;
                }
                this._LeftChToolStripMenuItem = value;
                if (this._LeftChToolStripMenuItem != null)
                {
                    this._LeftChToolStripMenuItem.Click += this.ChannelItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to ChannelItem_Click, shared with the other two channel items.
        /// </summary>
        internal virtual ToolStripMenuItem RightChToolStripMenuItem
        {
            get => this._RightChToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._RightChToolStripMenuItem != null)
                {
                    this._RightChToolStripMenuItem.Click -= this.ChannelItem_Click;
                }
                this._RightChToolStripMenuItem = value;
                if (this._RightChToolStripMenuItem != null)
                {
                    this._RightChToolStripMenuItem.Click += this.ChannelItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to ChannelItem_Click, the third channel item that shares it.
        /// </summary>
        internal virtual ToolStripMenuItem AllChToolStripMenuItem
        {
            get => this._AllChToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._AllChToolStripMenuItem != null)
                {
                    this._AllChToolStripMenuItem.Click -= this.ChannelItem_Click;
                }
                this._AllChToolStripMenuItem = value;
                if (this._AllChToolStripMenuItem != null)
                {
                    this._AllChToolStripMenuItem.Click += this.ChannelItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs MuteToolStripMenuItem_Click, separate from the channel handler.
        /// </summary>
        internal virtual ToolStripMenuItem MuteToolStripMenuItem
        {
            get => this._MuteToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._MuteToolStripMenuItem != null)
                {
                    this._MuteToolStripMenuItem.Click -= this.MuteToolStripMenuItem_Click;
                }
                this._MuteToolStripMenuItem = value;
                if (this._MuteToolStripMenuItem != null)
                {
                    this._MuteToolStripMenuItem.Click += this.MuteToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Stored only; the renderer choices are wired through their own properties below.
        /// </summary>
        internal virtual ToolStripMenuItem VideoOutputDeviceToolStripMenuItem
        {
            get => this._VideoOutputDeviceToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._VideoOutputDeviceToolStripMenuItem = value;
        }

        /// <summary>
        /// First of eight renderer items all routed to VideoOutputDeviceItem_Click, so that one
        /// method receives every renderer choice and must tell them apart by sender.
        /// </summary>
        internal virtual ToolStripMenuItem VideoRendererToolStripMenuItem
        {
            get => this._VideoRendererToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VideoRendererToolStripMenuItem != null)
                {
                    this._VideoRendererToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._VideoRendererToolStripMenuItem = value;
                if (this._VideoRendererToolStripMenuItem != null)
                {
                    this._VideoRendererToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, shared with the other renderer items.
        /// </summary>
        internal virtual ToolStripMenuItem OverlayMixerToolStripMenuItem
        {
            get => this._OverlayMixerToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._OverlayMixerToolStripMenuItem != null)
                {
                    this._OverlayMixerToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._OverlayMixerToolStripMenuItem = value;
                if (this._OverlayMixerToolStripMenuItem != null)
                {
                    this._OverlayMixerToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, shared with the other renderer items.
        /// </summary>
        internal virtual ToolStripMenuItem VideoMixingRenderer7WindowlessToolStripMenuItem
        {
            get => this._VideoMixingRenderer7WindowlessToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VideoMixingRenderer7WindowlessToolStripMenuItem != null)
                {
                    this._VideoMixingRenderer7WindowlessToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._VideoMixingRenderer7WindowlessToolStripMenuItem = value;
                if (this._VideoMixingRenderer7WindowlessToolStripMenuItem != null)
                {
                    this._VideoMixingRenderer7WindowlessToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, shared with the other renderer items.
        /// </summary>
        internal virtual ToolStripMenuItem VideoMixingRenderer9WindowedToolStripMenuItem
        {
            get => this._VideoMixingRenderer9WindowedToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VideoMixingRenderer9WindowedToolStripMenuItem != null)
                {
                    this._VideoMixingRenderer9WindowedToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._VideoMixingRenderer9WindowedToolStripMenuItem = value;
                if (this._VideoMixingRenderer9WindowedToolStripMenuItem != null)
                {
                    this._VideoMixingRenderer9WindowedToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, shared with the other renderer items.
        /// </summary>
        internal virtual ToolStripMenuItem VideoMixingRenderer9WindowlessToolStripMenuItem
        {
            get => this._VideoMixingRenderer9WindowlessToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._VideoMixingRenderer9WindowlessToolStripMenuItem != null)
                {
                    this._VideoMixingRenderer9WindowlessToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._VideoMixingRenderer9WindowlessToolStripMenuItem = value;
                if (this._VideoMixingRenderer9WindowlessToolStripMenuItem != null)
                {
                    this._VideoMixingRenderer9WindowlessToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, shared with the other renderer items.
        /// </summary>
        internal virtual ToolStripMenuItem EnhancedVideoRendererToolStripMenuItem
        {
            get => this._EnhancedVideoRendererToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._EnhancedVideoRendererToolStripMenuItem != null)
                {
                    this._EnhancedVideoRendererToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._EnhancedVideoRendererToolStripMenuItem = value;
                if (this._EnhancedVideoRendererToolStripMenuItem != null)
                {
                    this._EnhancedVideoRendererToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, shared with the other renderer items.
        /// </summary>
        internal virtual ToolStripMenuItem HaaliVideoRendererToolStripMenuItem
        {
            get => this._HaaliVideoRendererToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._HaaliVideoRendererToolStripMenuItem != null)
                {
                    this._HaaliVideoRendererToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._HaaliVideoRendererToolStripMenuItem = value;
                if (this._HaaliVideoRendererToolStripMenuItem != null)
                {
                    this._HaaliVideoRendererToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Routed to VideoOutputDeviceItem_Click, the eighth renderer item that shares it.
        /// </summary>
        internal virtual ToolStripMenuItem madVRToolStripMenuItem
        {
            get => this._madVRToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._madVRToolStripMenuItem != null)
                {
                    this._madVRToolStripMenuItem.Click -= this.VideoOutputDeviceItem_Click;
                }
                this._madVRToolStripMenuItem = value;
                if (this._madVRToolStripMenuItem != null)
                {
                    this._madVRToolStripMenuItem.Click += this.VideoOutputDeviceItem_Click;
                }
            }
        }

        /// <summary>
        /// Menu item routed to PlayPauseBTN_Click, the button's handler, so menu and button run the
        /// same method.
        /// </summary>
        internal virtual ToolStripMenuItem PlayPauseToolStripMenuItem
        {
            get => this._PlayPauseToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._PlayPauseToolStripMenuItem != null)
                {
                    this._PlayPauseToolStripMenuItem.Click -= this.PlayPauseBTN_Click;
                }
                this._PlayPauseToolStripMenuItem = value;
                if (this._PlayPauseToolStripMenuItem != null)
                {
                    this._PlayPauseToolStripMenuItem.Click += this.PlayPauseBTN_Click;
                }
            }
        }

        /// <summary>
        /// Menu item routed to StopBTN_Click, the button's handler, so menu and button run the same
        /// method.
        /// </summary>
        internal virtual ToolStripMenuItem StopToolStripMenuItem
        {
            get => this._StopToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._StopToolStripMenuItem != null)
                {
                    this._StopToolStripMenuItem.Click -= this.StopBTN_Click;
                }
                this._StopToolStripMenuItem = value;
                if (this._StopToolStripMenuItem != null)
                {
                    this._StopToolStripMenuItem.Click += this.StopBTN_Click;
                }
            }
        }

        /// <summary>
        /// Click runs FrameStepToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem FrameStepToolStripMenuItem
        {
            get => this._FrameStepToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._FrameStepToolStripMenuItem != null)
                {
                    this._FrameStepToolStripMenuItem.Click -= this.FrameStepToolStripMenuItem_Click;
                }
                this._FrameStepToolStripMenuItem = value;
                if (this._FrameStepToolStripMenuItem != null)
                {
                    this._FrameStepToolStripMenuItem.Click += this.FrameStepToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs NormalSpeedToolStripMenuItem_Click; the three speed items each have their own
        /// handler.
        /// </summary>
        internal virtual ToolStripMenuItem NormalSpeedToolStripMenuItem
        {
            get => this._NormalSpeedToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._NormalSpeedToolStripMenuItem != null)
                {
                    this._NormalSpeedToolStripMenuItem.Click -= this.NormalSpeedToolStripMenuItem_Click;
                }
                this._NormalSpeedToolStripMenuItem = value;
                if (this._NormalSpeedToolStripMenuItem != null)
                {
                    this._NormalSpeedToolStripMenuItem.Click += this.NormalSpeedToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs SlowSpeedToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem SlowSpeedToolStripMenuItem
        {
            get => this._SlowSpeedToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._SlowSpeedToolStripMenuItem != null)
                {
                    this._SlowSpeedToolStripMenuItem.Click -= this.SlowSpeedToolStripMenuItem_Click;
                }
                this._SlowSpeedToolStripMenuItem = value;
                if (this._SlowSpeedToolStripMenuItem != null)
                {
                    this._SlowSpeedToolStripMenuItem.Click += this.SlowSpeedToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Click runs FastSpeedToolStripMenuItem_Click.
        /// </summary>
        internal virtual ToolStripMenuItem FastSpeedToolStripMenuItem
        {
            get => this._FastSpeedToolStripMenuItem;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._FastSpeedToolStripMenuItem != null)
                {
                    this._FastSpeedToolStripMenuItem.Click -= this.FastSpeedToolStripMenuItem_Click;
                }
                this._FastSpeedToolStripMenuItem = value;
                if (this._FastSpeedToolStripMenuItem != null)
                {
                    this._FastSpeedToolStripMenuItem.Click += this.FastSpeedToolStripMenuItem_Click;
                }
            }
        }

        /// <summary>
        /// Separator item, stored with no handler.
        /// </summary>
        internal virtual ToolStripSeparator ToolStripMenuItem3
        {
            get => this._ToolStripMenuItem3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._ToolStripMenuItem3 = value;
        }

        /// <summary>
        /// Panel stored with no handler.
        /// </summary>
        internal virtual Panel Panel2
        {
            get => this._Panel2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel2 = value;
        }

        /// <summary>
        /// Panel stored with no handler.
        /// </summary>
        internal virtual Panel Panel3
        {
            get => this._Panel3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel3 = value;
        }

        /// <summary>
        /// Panel stored with no handler.
        /// </summary>
        internal virtual Panel Panel4
        {
            get => this._Panel4;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel4 = value;
        }

        /// <summary>
        /// Panel stored with no handler.
        /// </summary>
        internal virtual Panel Panel6
        {
            get => this._Panel6;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel6 = value;
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label Nowhms
        {
            get => this._Nowhms;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Nowhms = value;
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label hmssp
        {
            get => this._hmssp;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._hmssp = value;
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label Totalhms
        {
            get => this._Totalhms;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Totalhms = value;
        }

        /// <summary>
        /// Panel stored with no handler.
        /// </summary>
        internal virtual Panel Panel1
        {
            get => this._Panel1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel1 = value;
        }

        /// <summary>
        /// Label stored with no handler.
        /// </summary>
        internal virtual Label 상태라벨
        {
            get => this._상태라벨;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._상태라벨 = value;
        }

        /// <summary>
        /// Wired on ValueChanged, which a TrackBar raises for mouse, keyboard and code changes to
        /// Value alike, so setting Value in code also runs SoundTrackBar_ValueChanged.
        /// </summary>
        internal virtual TrackBar SoundTrackBar
        {
            get => this._SoundTrackBar;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._SoundTrackBar != null)
                {
                    this._SoundTrackBar.ValueChanged -= this.SoundTrackBar_ValueChanged;
                }
                this._SoundTrackBar = value;
                if (this._SoundTrackBar != null)
                {
                    this._SoundTrackBar.ValueChanged += this.SoundTrackBar_ValueChanged;
                }
            }
        }

        /// <summary>
        /// Track bar wired on both MouseDown and MouseUp rather than ValueChanged, so its handlers
        /// run on the press and the release instead of on each value step.
        /// </summary>
        internal virtual TrackBar SeekTB
        {
            get => this._SeekTB;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._SeekTB != null)
                {
                    // Both handlers leave the old track bar before the field changes and both join
                    // the new one after it, so a replacement never leaves the pair split across
                    // two bars.
                    this._SeekTB.MouseDown -= this.SeekTB_MouseDown;
                    this._SeekTB.MouseUp -= this.SeekTB_MouseUp;
                }
                this._SeekTB = value;
                if (this._SeekTB != null)
                {
                    this._SeekTB.MouseDown += this.SeekTB_MouseDown;
                    this._SeekTB.MouseUp += this.SeekTB_MouseUp;
                }
            }
        }

        /// <summary>
        /// Text box stored with no handler.
        /// </summary>
        internal virtual TextBox 이동변수
        {
            get => this._이동변수;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._이동변수 = value;
        }

        /// <summary>
        /// Panel stored with no handler.
        /// </summary>
        internal virtual Panel Panel5
        {
            get => this._Panel5;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => this._Panel5 = value;
        }
    }
}
