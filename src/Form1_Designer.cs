namespace TalneDex
{
    public partial class Form1 : global::System.Windows.Forms.Form
    {
        #region Accessors
        /// <summary>
        /// Accessors in this region all follow one pattern. The getter returns the backing field,
        /// and the setter carries MethodImplOptions.Synchronized. For an instance member, that
        /// attribute makes the setter hold a lock on this form for its whole body, so two setters
        /// on the same form never overlap. Getters are not synchronized, so a read can run while
        /// another thread is inside a setter.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label28
        {
            get { return _Label28; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label28 = value; }
        }

        /// <summary>
        /// Button36 owns its Click subscription through this setter. Anything that assigns
        /// Button36, including the designer's initialisation, gets Button36_Click_1 attached with
        /// no separate wiring. Only assign the property, never _Button36 directly, or the handler
        /// is never attached and the control does nothing when clicked.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button36
        {
            get { return _Button36; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The delegate is built once and used for both the remove and the add. A delegate
                // to the same instance method compares equal, so the -= reliably finds the
                // subscription the earlier assignment made.
                global::System.EventHandler value2 = Button36_Click_1;
                global::System.Windows.Forms.Button button = _Button36;
                // The old control is checked for null because the first assignment has no earlier
                // control. Assigning null later is also allowed: it removes the handler from the
                // old button and attaches nothing.
                if (button != null)
                {
                    // The handler is removed from the outgoing button before the field is
                    // replaced. Without this step the old button would keep calling
                    // Button36_Click_1 after it has been swapped out. It would also keep this form
                    // reachable through the event, and the click could run the same code for a
                    // control the form no longer shows.
                    button.Click -= value2;
                }
                // The field is written between the detach and the attach. That order keeps every
                // non-null button the field ever held subscribed at most once, at the moment the
                // setter returns.
                _Button36 = value;
                button = _Button36;
                // Re-assigning the same button object is harmless. The handler is removed, then
                // added again, so it ends up attached exactly once, never twice.
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TrackBar TrackBar1
        {
            get { return _TrackBar1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TrackBar1 = value; }
        }

        /// <summary>
        /// Button25 uses the same detach, store and attach sequence as Button36, with
        /// Button25_Click_1 as its handler. Change the handler name here and in the method
        /// together, or the build fails.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button25
        {
            get { return _Button25; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = Button25_Click_1;
                global::System.Windows.Forms.Button button = _Button25;
                if (button != null)
                {
                    button.Click -= value2;
                }
                _Button25 = value;
                button = _Button25;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        /// <summary>
        /// Button24 follows the same subscription pattern and wires Button24_Click_1.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button24
        {
            get { return _Button24; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = Button24_Click_1;
                global::System.Windows.Forms.Button button = _Button24;
                if (button != null)
                {
                    button.Click -= value2;
                }
                _Button24 = value;
                button = _Button24;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        /// <summary>
        /// Button23 follows the same subscription pattern and wires Button23_Click_1.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button23
        {
            get { return _Button23; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = Button23_Click_1;
                global::System.Windows.Forms.Button button = _Button23;
                if (button != null)
                {
                    button.Click -= value2;
                }
                _Button23 = value;
                button = _Button23;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        /// <summary>
        /// Button20 follows the same subscription pattern and wires Button20_Click_1.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button20
        {
            get { return _Button20; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = Button20_Click_1;
                global::System.Windows.Forms.Button button = _Button20;
                if (button != null)
                {
                    button.Click -= value2;
                }
                _Button20 = value;
                button = _Button20;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        /// <summary>
        /// Button19 follows the same subscription pattern and wires Button19_Click_1.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button19
        {
            get { return _Button19; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = Button19_Click_1;
                global::System.Windows.Forms.Button button = _Button19;
                if (button != null)
                {
                    button.Click -= value2;
                }
                _Button19 = value;
                button = _Button19;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        /// <summary>
        /// The PictureBox, Label and GroupBox accessors here only store the control and wire no
        /// events.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox13
        {
            get { return _PictureBox13; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox13 = value; }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox12
        {
            get { return _PictureBox12; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox12 = value; }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox11
        {
            get { return _PictureBox11; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox11 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox28
        {
            get { return _GroupBox28; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox28 = value; }
        }

        /// <summary>
        /// StepperOff is wired to RadioButton7_CheckedChanged rather than a handler named after the
        /// property. Renaming either side has to keep this reference in step. CheckedChanged fires
        /// both when the button becomes checked and when it becomes unchecked, so the handler runs
        /// on both transitions and has to read Checked to tell them apart.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton StepperOff
        {
            get { return _StepperOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This delegate targets RadioButton7_CheckedChanged. Any search for what handles
                // StepperOff has to look under that name.
                global::System.EventHandler value2 = RadioButton7_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _StepperOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _StepperOff = value;
                radioButton = _StepperOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// StepperOn wires StepperOn_CheckedChanged. If StepperOn and StepperOff share a parent
        /// container, checking one unchecks the other. In that case a single click raises
        /// CheckedChanged on both buttons, so both handlers run, one for each side of the switch.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton StepperOn
        {
            get { return _StepperOn; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = StepperOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _StepperOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _StepperOn = value;
                radioButton = _StepperOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox30
        {
            get { return _GroupBox30; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox30 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox38
        {
            get { return _GroupBox38; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox38 = value; }
        }

        /// <summary>
        /// SpeedOff wires SpeedOff_CheckedChanged. Like every radio button here, it raises the
        /// event on both check and uncheck.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton SpeedOff
        {
            get { return _SpeedOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = SpeedOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _SpeedOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _SpeedOff = value;
                radioButton = _SpeedOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// SpeedON wires SpeedON_CheckedChanged. The capitalisation differs from SpeedOff, and the
        /// handler name has to match it exactly.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton SpeedON
        {
            get { return _SpeedON; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = SpeedON_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _SpeedON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _SpeedON = value;
                radioButton = _SpeedON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox37
        {
            get { return _GroupBox37; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox37 = value; }
        }

        /// <summary>
        /// RpmOff wires RpmOff_CheckedChanged, using the same subscription pattern as the other
        /// radio buttons.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton RpmOff
        {
            get { return _RpmOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = RpmOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _RpmOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _RpmOff = value;
                radioButton = _RpmOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// RpmOn wires RpmOn_CheckedChanged. Together with RpmOff, one switch of the pair can raise
        /// two CheckedChanged events.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton RpmOn
        {
            get { return _RpmOn; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = RpmOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _RpmOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _RpmOn = value;
                radioButton = _RpmOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox36
        {
            get { return _GroupBox36; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox36 = value; }
        }

        /// <summary>
        /// PumpOff wires PumpOff_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton PumpOff
        {
            get { return _PumpOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = PumpOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _PumpOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _PumpOff = value;
                radioButton = _PumpOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// PumpOn wires PumpOn_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton PumpOn
        {
            get { return _PumpOn; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = PumpOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _PumpOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _PumpOn = value;
                radioButton = _PumpOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox35
        {
            get { return _GroupBox35; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox35 = value; }
        }

        /// <summary>
        /// VInjOff wires VInjOff_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton VInjOff
        {
            get { return _VInjOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = VInjOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _VInjOff = value;
                radioButton = _VInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// VInjOn wires VInjOn_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton VInjOn
        {
            get { return _VInjOn; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = VInjOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VInjOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _VInjOn = value;
                radioButton = _VInjOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox34
        {
            get { return _GroupBox34; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox34 = value; }
        }

        /// <summary>
        /// VBobOff wires VBobOff_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton VBobOff
        {
            get { return _VBobOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = VBobOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _VBobOff = value;
                radioButton = _VBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// VBobON wires VBobON_CheckedChanged. The upper-case ON is part of the name both here and
        /// in the handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton VBobON
        {
            get { return _VBobON; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = VBobON_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VBobON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _VBobON = value;
                radioButton = _VBobON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// GroupBox33 is the only group box that subscribes to an event. It wires Enter, which
        /// Windows Forms raises when focus moves into the box or one of its child controls, not
        /// when the mouse passes over it. The other group boxes have plain setters and raise
        /// nothing through these properties.
        /// </summary>
        internal virtual global::System.Windows.Forms.GroupBox GroupBox33
        {
            get { return _GroupBox33; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This delegate points at GroupBox33_Enter and is used for both the removal and
                // the re-addition, following the same pattern as the buttons.
                global::System.EventHandler value2 = GroupBox33_Enter;
                global::System.Windows.Forms.GroupBox groupBox = _GroupBox33;
                if (groupBox != null)
                {
                    groupBox.Enter -= value2;
                }
                _GroupBox33 = value;
                groupBox = _GroupBox33;
                if (groupBox != null)
                {
                    groupBox.Enter += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox32
        {
            get { return _GroupBox32; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox32 = value; }
        }

        /// <summary>
        /// HInjOff wires HInjOff_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton HInjOff
        {
            get { return _HInjOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = HInjOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _HInjOff = value;
                radioButton = _HInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// HInjON wires HInjON_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton HInjON
        {
            get { return _HInjON; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = HInjON_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HInjON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _HInjON = value;
                radioButton = _HInjON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox31
        {
            get { return _GroupBox31; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox31 = value; }
        }

        /// <summary>
        /// HBobOff wires HBobOff_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton HBobOff
        {
            get { return _HBobOff; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = HBobOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _HBobOff = value;
                radioButton = _HBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// HBobOn wires HBobOn_CheckedChanged.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton HBobOn
        {
            get { return _HBobOn; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = HBobOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HBobOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= value2;
                }
                _HBobOn = value;
                radioButton = _HBobOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += value2;
                }
            }
        }

        /// <summary>
        /// TrackBarSpeed has a plain setter, so no Scroll or ValueChanged handler is attached
        /// through this property. Any reaction to slider movement has to be subscribed elsewhere.
        /// </summary>
        internal virtual global::System.Windows.Forms.TrackBar TrackBarSpeed
        {
            get { return _TrackBarSpeed; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TrackBarSpeed = value; }
        }

        /// <summary>
        /// TrackBarRpm has a plain setter as well, so moving it triggers nothing wired here.
        /// </summary>
        internal virtual global::System.Windows.Forms.TrackBar TrackBarRpm
        {
            get { return _TrackBarRpm; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TrackBarRpm = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox39
        {
            get { return _GroupBox39; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox39 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox20
        {
            get { return _GroupBox20; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox20 = value; }
        }

        /// <summary>
        /// TextBox58 wires TextChanged. That event fires on every change to Text, including changes
        /// made from code, not only typing. Code that writes readings into this box therefore runs
        /// TextBox58_TextChanged each time it does so.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox TextBox58
        {
            get { return _TextBox58; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The same delegate is used for the removal and the addition, so a replaced box
                // stops raising TextBox58_TextChanged.
                global::System.EventHandler value2 = TextBox58_TextChanged;
                global::System.Windows.Forms.TextBox textBox = _TextBox58;
                if (textBox != null)
                {
                    textBox.TextChanged -= value2;
                }
                _TextBox58 = value;
                textBox = _TextBox58;
                if (textBox != null)
                {
                    textBox.TextChanged += value2;
                }
            }
        }

        /// <summary>
        /// TextBox60, TextBox61, TextBox54, TextBox55 and TextBox56 have plain setters, so changing
        /// their text raises nothing through these properties.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox TextBox60
        {
            get { return _TextBox60; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox60 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label71
        {
            get { return _Label71; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label71 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox61
        {
            get { return _TextBox61; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox61 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label72
        {
            get { return _Label72; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label72 = value; }
        }

        /// <summary>
        /// CheckBox17 has a plain setter, so toggling it runs no handler wired here.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox17
        {
            get { return _CheckBox17; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CheckBox17 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox19
        {
            get { return _GroupBox19; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox19 = value; }
        }

        /// <summary>
        /// TextBox57 wires TextBox57_TextChanged under the same rule: any write to Text, from code
        /// or from the user, runs the handler.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox TextBox57
        {
            get { return _TextBox57; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value2 = TextBox57_TextChanged;
                global::System.Windows.Forms.TextBox textBox = _TextBox57;
                if (textBox != null)
                {
                    textBox.TextChanged -= value2;
                }
                _TextBox57 = value;
                textBox = _TextBox57;
                if (textBox != null)
                {
                    textBox.TextChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox56
        {
            get { return _TextBox56; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox56 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label69
        {
            get { return _Label69; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label69 = value; }
        }

        /// <summary>
        /// The ProgressBar accessors only store the control. Value must stay within Minimum and
        /// Maximum, or Windows Forms throws ArgumentOutOfRangeException, so whatever writes
        /// readings into these bars has to clamp them first.
        /// </summary>
        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar6
        {
            get { return _ProgressBar6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _ProgressBar6 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox55
        {
            get { return _TextBox55; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox55 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label68
        {
            get { return _Label68; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label68 = value; }
        }

        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar5
        {
            get { return _ProgressBar5; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _ProgressBar5 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox54
        {
            get { return _TextBox54; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox54 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label67
        {
            get { return _Label67; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label67 = value; }
        }

        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar4
        {
            get { return _ProgressBar4; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _ProgressBar4 = value; }
        }

        /// <summary>
        /// CheckBox16 has a plain setter, the same as CheckBox17.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox16
        {
            get { return _CheckBox16; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CheckBox16 = value; }
        }
        #endregion
    }
}
