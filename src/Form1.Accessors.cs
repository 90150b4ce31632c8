/*
 * Keeps the form's controls, timers, status label and serial port behind properties whose setters
 * run under the form's lock. For each object whose events the form handles, the setter detaches
 * the named handler from the object being replaced, stores the new object in the backing field,
 * then attaches the same handler to it. The subscription therefore always follows whatever the
 * property returns. The remaining properties only store and return their field and wire nothing.
 * Event wiring depends on every assignment going through the property, because a direct write to a
 * backing field skips the move.
 */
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
            // Label28 has no wiring, so its getter is a bare field read. It returns null until the
            // property is first assigned, and code that uses Label28 before then throws
            // NullReferenceException.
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
            // A reference read is atomic, so a getter racing a swap on another thread returns
            // either the old or the new button, never a torn value. It cannot tell whether the
            // handler has moved yet.
            get { return _Button36; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The delegate is built once and used for both the remove and the add. A delegate
                // to the same instance method compares equal, so the -= reliably finds the
                // subscription the earlier assignment made.
                global::System.EventHandler handler = Button36_Click_1;
                // The outgoing button is copied into a local before the field changes. After the
                // store below, _Button36 no longer points at the object that still carries the
                // handler.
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
                    button.Click -= handler;
                }
                // The field is written between the detach and the attach. That order keeps every
                // non-null button the field ever held subscribed at most once, at the moment the
                // setter returns.
                _Button36 = value;
                // Reading the field back, rather than using value, attaches to exactly the object
                // the getter will return. Inside the lock the two are the same object.
                button = _Button36;
                // Re-assigning the same button object is harmless. The handler is removed, then
                // added again, so it ends up attached exactly once, never twice.
                if (button != null)
                {
                    // Because += appends, the handler joins the end of the button's Click list,
                    // and re-assigning the same button moves it last. With subscribers A,
                    // Button36_Click_1, B, the removal leaves A, B and this step gives A, B,
                    // Button36_Click_1, so it now runs after B.
                    button.Click += handler;
                }
            }
        }

        /// <summary>
        /// TrackBar1 has a plain setter, so neither Scroll nor ValueChanged is hooked through it.
        /// Moving this slider runs nothing wired here, and its position is only seen by code that
        /// reads Value.
        /// </summary>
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
                // Taking Button25_Click_1 as an EventHandler is where the compiler checks the
                // method's shape. It has to take an object sender and an EventArgs and return
                // void, so changing its parameters breaks the build here as well as at a rename.
                global::System.EventHandler handler = Button25_Click_1;
                global::System.Windows.Forms.Button button = _Button25;
                if (button != null)
                {
                    // Removing a delegate that is not subscribed does nothing and does not throw.
                    // If the handler was already taken off the old button some other way, this
                    // step is harmless.
                    button.Click -= handler;
                }
                _Button25 = value;
                button = _Button25;
                if (button != null)
                {
                    button.Click += handler;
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
                global::System.EventHandler handler = Button24_Click_1;
                global::System.Windows.Forms.Button button = _Button24;
                if (button != null)
                {
                    // Traced for a first assignment: _Button24 is null, so this removal is
                    // skipped, and value X is stored and gets the handler below, leaving X with
                    // one Button24_Click_1. A second assignment to Y then removes it from X here
                    // and adds it to Y, so X ends with zero and Y with one.
                    button.Click -= handler;
                }
                _Button24 = value;
                button = _Button24;
                if (button != null)
                {
                    // The setter keeps only its own subscription balanced. If other code had
                    // attached Button24_Click_1 to the same button a second time, the removal
                    // takes one copy away and this adds one back. Two copies remain, and each
                    // click runs the handler twice.
                    button.Click += handler;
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
                // The lock taken for this setter is the form object itself. Any code that locks on
                // this form waits while Button23 is being swapped, and this setter waits for such
                // code to finish.
                global::System.EventHandler handler = Button23_Click_1;
                global::System.Windows.Forms.Button button = _Button23;
                if (button != null)
                {
                    button.Click -= handler;
                }
                _Button23 = value;
                button = _Button23;
                if (button != null)
                {
                    button.Click += handler;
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
                // Nothing here checks whether an object is already held by another property.
                // Assigning one button to both Button20 and Button19 gives it both
                // Button20_Click_1 and Button19_Click_1, and one click runs both.
                global::System.EventHandler handler = Button20_Click_1;
                global::System.Windows.Forms.Button button = _Button20;
                if (button != null)
                {
                    button.Click -= handler;
                }
                _Button20 = value;
                button = _Button20;
                if (button != null)
                {
                    button.Click += handler;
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
                global::System.EventHandler handler = Button19_Click_1;
                global::System.Windows.Forms.Button button = _Button19;
                if (button != null)
                {
                    button.Click -= handler;
                }
                // Between this store and the attach below, _Button19 already holds the new button
                // without its handler. A reader on another thread can see that state. On the UI
                // thread no click can be handled in that window, because the setter never returns
                // to the message loop midway.
                _Button19 = value;
                button = _Button19;
                if (button != null)
                {
                    button.Click += handler;
                }
            }
        }

        /// <summary>
        /// The PictureBox, Label and GroupBox accessors here only store the control and wire no
        /// events.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox13
        {
            // Swapping PictureBox13 changes only the reference this property returns. It copies no
            // Image or layout from the old box and does not add the new box to a container or take
            // the old one out, so the form keeps showing whatever its Controls collections hold.
            get { return _PictureBox13; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox13 = value; }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox12
        {
            // PictureBox12 and PictureBox11 also only store the control, so a click on either runs
            // nothing hooked here. PictureBox1 is the picture box whose setter wires Click.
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
            // Replacing the GroupBox28 reference does not re-parent or rewire the controls inside
            // the box. Those controls keep their own objects, held by their own properties.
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
                global::System.EventHandler handler = RadioButton7_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _StepperOff;
                if (radioButton != null)
                {
                    // When Checked changes from code, for example StepperOff.Checked set from
                    // false to true, this event is raised exactly as it is for a click.
                    // RadioButton7_CheckedChanged therefore cannot assume that a user action
                    // caused it.
                    radioButton.CheckedChanged -= handler;
                }
                _StepperOff = value;
                radioButton = _StepperOff;
                if (radioButton != null)
                {
                    // Traced for a click on StepperOn while StepperOff is checked and both share a
                    // container: StepperOff goes from true to false, and
                    // RadioButton7_CheckedChanged runs and sees Checked false. StepperOn goes from
                    // false to true, and StepperOn_CheckedChanged runs and sees Checked true.
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = StepperOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _StepperOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                // Radio exclusivity comes from sharing a parent container, not from these
                // properties. Assigning a StepperOn that lives in a different container keeps its
                // handler but ends the automatic unchecking between it and StepperOff.
                _StepperOn = value;
                radioButton = _StepperOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox30
        {
            // GroupBox30 and GroupBox38 have plain setters, so focus moving into them raises no
            // handler wired here.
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
                global::System.EventHandler handler = SpeedOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _SpeedOff;
                if (radioButton != null)
                {
                    // Setting Checked to the value it already holds raises no CheckedChanged,
                    // since the event follows actual changes. Re-applying a saved state in which
                    // SpeedOff is already false leaves SpeedOff_CheckedChanged silent.
                    radioButton.CheckedChanged -= handler;
                }
                _SpeedOff = value;
                radioButton = _SpeedOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = SpeedON_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _SpeedON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _SpeedON = value;
                radioButton = _SpeedON;
                if (radioButton != null)
                {
                    // The radio buttons have CheckedChanged hooked, not Click. A click on a radio
                    // button that is already checked changes nothing, so SpeedON_CheckedChanged
                    // does not run for it.
                    radioButton.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox37
        {
            // GroupBox37 only stores the control. The radio buttons inside this box and the others
            // are reached through their own properties, not through the group box.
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
                global::System.EventHandler handler = RpmOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _RpmOff;
                if (radioButton != null)
                {
                    // Assigning null detaches RpmOff_CheckedChanged from the old button and leaves
                    // the field null. After that RpmOff returns null, and any code that
                    // dereferences it throws NullReferenceException.
                    radioButton.CheckedChanged -= handler;
                }
                _RpmOff = value;
                radioButton = _RpmOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = RpmOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _RpmOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                // Nothing in these setters ties RpmOff_CheckedChanged to RpmOn_CheckedChanged.
                // Each handler sees only its own button's event, so keeping the effects of the
                // pair consistent rests on the handlers themselves.
                _RpmOn = value;
                radioButton = _RpmOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = PumpOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _PumpOff;
                if (radioButton != null)
                {
                    // Traced for a swap from button P1 to P2: P1 loses PumpOff_CheckedChanged
                    // here, _PumpOff becomes P2, and P2 gains the handler below. P1 can still be
                    // shown and checked on the form, but it no longer runs the handler.
                    radioButton.CheckedChanged -= handler;
                }
                _PumpOff = value;
                radioButton = _PumpOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = PumpOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _PumpOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _PumpOn = value;
                radioButton = _PumpOn;
                if (radioButton != null)
                {
                    // The attach comes after the store. By the time the handler can run, the
                    // PumpOn property returns the same button it is attached to, which is the
                    // sender of each event it receives.
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = VInjOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VInjOff;
                if (radioButton != null)
                {
                    // VInjOff, VInjOn, VBobOff and VBobON repeat the radio-button pattern with
                    // their own handlers. A swap of one leaves the subscriptions of the others
                    // untouched, since each setter touches only its own field.
                    radioButton.CheckedChanged -= handler;
                }
                _VInjOff = value;
                radioButton = _VInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = VInjOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VInjOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _VInjOn = value;
                radioButton = _VInjOn;
                if (radioButton != null)
                {
                    // A RadioButton raises CheckedChanged only when its Checked value actually
                    // differs from before. For VInjOff and VInjOn sharing a container, one switch
                    // from one to the other raises the event at most once on each button.
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = VBobOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _VBobOff = value;
                radioButton = _VBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = VBobON_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _VBobON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _VBobON = value;
                radioButton = _VBobON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// GroupBox33 wires Enter, as GroupBox8 and GroupBox50 do, which Windows Forms raises when
        /// focus moves into the box or one of its child controls, not when the mouse passes over
        /// it. The other group boxes have plain setters and raise nothing through these
        /// properties.
        /// </summary>
        internal virtual global::System.Windows.Forms.GroupBox GroupBox33
        {
            get { return _GroupBox33; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // This delegate points at GroupBox33_Enter and is used for both the removal and
                // the re-addition, following the same pattern as the buttons.
                global::System.EventHandler handler = GroupBox33_Enter;
                global::System.Windows.Forms.GroupBox groupBox = _GroupBox33;
                if (groupBox != null)
                {
                    // A GroupBox cannot take focus itself, so Enter fires only when focus lands on
                    // a focusable child. A box that holds only labels or picture boxes never
                    // raises it, and neither does a click on the box's empty area.
                    groupBox.Enter -= handler;
                }
                _GroupBox33 = value;
                groupBox = _GroupBox33;
                if (groupBox != null)
                {
                    groupBox.Enter += handler;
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
                global::System.EventHandler handler = HInjOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _HInjOff = value;
                radioButton = _HInjOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = HInjON_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HInjON;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _HInjON = value;
                radioButton = _HInjON;
                if (radioButton != null)
                {
                    // If HInjON_CheckedChanged throws, the exception surfaces wherever Checked was
                    // set. That is the assignment statement when code changes it, or the message
                    // loop's exception handling when the user clicked.
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = HBobOff_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                // HBobOff and HBobOn use the same detach, store and attach order. Replacing one of
                // the pair leaves the other's subscription as it was.
                _HBobOff = value;
                radioButton = _HBobOff;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = HBobOn_CheckedChanged;
                global::System.Windows.Forms.RadioButton radioButton = _HBobOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged -= handler;
                }
                _HBobOn = value;
                radioButton = _HBobOn;
                if (radioButton != null)
                {
                    radioButton.CheckedChanged += handler;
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
                global::System.EventHandler handler = TextBox58_TextChanged;
                global::System.Windows.Forms.TextBox textBox = _TextBox58;
                if (textBox != null)
                {
                    // If TextBox58_TextChanged writes a different string to TextBox58.Text, that
                    // write raises the event again from inside the handler. Such a handler has to
                    // stop changing the text once it has settled, or the calls nest without end.
                    textBox.TextChanged -= handler;
                }
                _TextBox58 = value;
                textBox = _TextBox58;
                if (textBox != null)
                {
                    textBox.TextChanged += handler;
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
                global::System.EventHandler handler = TextBox57_TextChanged;
                global::System.Windows.Forms.TextBox textBox = _TextBox57;
                if (textBox != null)
                {
                    // Replacing TextBox57 with a box that already holds text raises no
                    // TextChanged, because assigning the property does not change any text.
                    // TextBox57_TextChanged first runs on the next write to the new box.
                    textBox.TextChanged -= handler;
                }
                _TextBox57 = value;
                textBox = _TextBox57;
                if (textBox != null)
                {
                    textBox.TextChanged += handler;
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
            // With the default range of 0 to 100, a reading of 130 has to become 100 and one of -5
            // has to become 0 before it reaches Value. ProgressBar5 and ProgressBar4 carry the
            // same rule as ProgressBar6.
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

        internal virtual global::System.Windows.Forms.Label Label1
        {
            get { return _Label1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label1 = value; }
        }

        /// <summary>
        /// ComboBox1 wires SelectedIndexChanged to ComboBox1_SelectedIndexChanged. The event fires
        /// whenever SelectedIndex changes, whether from a user pick or from code setting
        /// SelectedIndex or SelectedItem.
        /// </summary>
        internal virtual global::System.Windows.Forms.ComboBox ComboBox1
        {
            get { return _ComboBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Setting SelectedIndex to 2 when it is already 2 raises nothing. Setting it from
                // 2 to -1 clears the selection and raises the event once. The handler then sees
                // SelectedIndex -1 and a null SelectedItem, which it has to tolerate.
                global::System.EventHandler handler = ComboBox1_SelectedIndexChanged;
                global::System.Windows.Forms.ComboBox control = _ComboBox1;
                if (control != null)
                {
                    control.SelectedIndexChanged -= handler;
                }
                _ComboBox1 = value;
                control = _ComboBox1;
                if (control != null)
                {
                    // Replacing ComboBox1 copies no items or selection across, and attaching the
                    // handler raises nothing by itself. ComboBox1_SelectedIndexChanged first runs
                    // when the new box's selection next changes.
                    control.SelectedIndexChanged += handler;
                }
            }
        }

        /// <summary>
        /// TabControl1 wires two events and moves them together: Click to TabControl1_Click and
        /// Deselected to TabControl1_Deselected. Deselected uses its own delegate type,
        /// TabControlEventHandler. Its arguments carry the TabPage being left, that page's index
        /// and the action.
        /// </summary>
        internal virtual global::System.Windows.Forms.TabControl TabControl1
        {
            get { return _TabControl1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler clickHandler = TabControl1_Click;
                global::System.Windows.Forms.TabControlEventHandler deselectedHandler = TabControl1_Deselected;
                global::System.Windows.Forms.TabControl control = _TabControl1;
                if (control != null)
                {
                    // Both handlers come off the old control before the field changes. Leaving
                    // either one attached would keep it firing for a TabControl that the property
                    // no longer returns.
                    control.Click -= clickHandler;
                    control.Deselected -= deselectedHandler;
                }
                _TabControl1 = value;
                control = _TabControl1;
                if (control != null)
                {
                    // The two attaches are to different events, so their order decides nothing
                    // about which handler runs first. Each handler runs only when its own event
                    // fires.
                    control.Click += clickHandler;
                    // Deselected is raised for the page being left whenever the selection changes,
                    // whether by a click on a tab header or by code setting SelectedIndex or
                    // SelectedTab. With tab 0 showing and SelectedIndex set to 2,
                    // TabControl1_Deselected gets TabPageIndex 0.
                    control.Deselected += deselectedHandler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox11
        {
            get { return _GroupBox11; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox11 = value; }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox2
        {
            // CheckBox2 has a plain setter, unlike CheckBox1 and CheckBox3, so ticking it runs
            // nothing wired here. Its state is only seen by code that reads Checked.
            get { return _CheckBox2; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CheckBox2 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox8
        {
            get { return _GroupBox8; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = GroupBox8_Enter;
                global::System.Windows.Forms.GroupBox control = _GroupBox8;
                if (control != null)
                {
                    // Enter on a container fires when focus comes in from outside it. Moving focus
                    // between two controls that are both inside GroupBox8 does not raise it again
                    // until focus has left the box and returned.
                    control.Enter -= handler;
                }
                _GroupBox8 = value;
                control = _GroupBox8;
                if (control != null)
                {
                    control.Enter += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox24
        {
            get { return _TextBox24; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox24 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox1
        {
            get { return _GroupBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox1 = value; }
        }

        /// <summary>
        /// CheckBox1 wires CheckedChanged to CheckBox1_CheckedChanged. The event fires on each
        /// change of Checked, whether from a click or from code. A handler that sets Checked on
        /// this same box starts a nested call.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox1
        {
            get { return _CheckBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // If ThreeState is true, clicks cycle through Unchecked, Checked and
                // Indeterminate. Checked is true for both of the last two, so one full cycle
                // raises CheckedChanged twice, on leaving Unchecked and on returning to it, not
                // three times. Every step is visible only through CheckStateChanged, which is not
                // hooked here.
                global::System.EventHandler handler = CheckBox1_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox1;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox1 = value;
                control = _CheckBox1;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// GroupBox2, GroupBox3, GroupBox4, GroupBox9 and GroupBox10 only store their boxes. The
        /// controls inside them are wired, if at all, by their own properties.
        /// </summary>
        internal virtual global::System.Windows.Forms.GroupBox GroupBox2
        {
            get { return _GroupBox2; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox2 = value; }
        }

        /// <summary>
        /// TextBox17 wires TextChanged to TextBox17_TextChanged. Typing abc raises the event three
        /// times, once per character, while pasting abc raises it once. The handler therefore sees
        /// partial input and has to accept text that is not yet complete.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox TextBox17
        {
            get { return _TextBox17; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TextBox17_TextChanged;
                global::System.Windows.Forms.TextBox control = _TextBox17;
                if (control != null)
                {
                    control.TextChanged -= handler;
                }
                _TextBox17 = value;
                control = _TextBox17;
                if (control != null)
                {
                    control.TextChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox3
        {
            get { return _GroupBox3; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox3 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox18
        {
            // TextBox18, TextBox19 and TextBox20 only store their boxes, unlike TextBox17 above,
            // so edits in them run nothing through these properties.
            get { return _TextBox18; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox18 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox4
        {
            get { return _GroupBox4; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox4 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox19
        {
            get { return _TextBox19; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox19 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox20
        {
            get { return _TextBox20; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox20 = value; }
        }

        /// <summary>
        /// CheckBox3 uses the same CheckedChanged pattern as CheckBox1, with
        /// CheckBox3_CheckedChanged. Setting its Checked to the current value raises nothing.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox3
        {
            get { return _CheckBox3; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox3_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox3;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox3 = value;
                control = _CheckBox3;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox9
        {
            get { return _GroupBox9; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox9 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox23
        {
            get { return _TextBox23; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox23 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox10
        {
            get { return _GroupBox10; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox10 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox25
        {
            get { return _TextBox25; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox25 = value; }
        }

        /// <summary>
        /// Superlistbox7 wires two events, Scroll to Superlistbox7_Scroll and SelectedIndexChanged
        /// to Superlistbox7_SelectedIndexChanged, and moves both together as TabControl1 does.
        /// Superlistbox6 is the other list wired this way.
        /// </summary>
        internal virtual Superlistbox Superlistbox7
        {
            get { return _Superlistbox7; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Scroll uses ScrollEventHandler, so Superlistbox7_Scroll receives
                // ScrollEventArgs, which carry the scroll type and the old and new positions. The
                // selection handler gets plain EventArgs, so the two delegate types cannot be
                // swapped.
                global::System.Windows.Forms.ScrollEventHandler scrollHandler = Superlistbox7_Scroll;
                global::System.EventHandler selectedHandler = Superlistbox7_SelectedIndexChanged;
                Superlistbox control = _Superlistbox7;
                if (control != null)
                {
                    control.Scroll -= scrollHandler;
                    // Both removals happen before the store. Dropping either one would leave that
                    // handler firing for a list that this property no longer returns.
                    control.SelectedIndexChanged -= selectedHandler;
                }
                _Superlistbox7 = value;
                control = _Superlistbox7;
                if (control != null)
                {
                    control.Scroll += scrollHandler;
                    // The two events are separate, so either handler can run without the other.
                    // Neither handler may rely on the other having run first.
                    control.SelectedIndexChanged += selectedHandler;
                }
            }
        }

        /// <summary>
        /// CheckBox29 has a plain setter, as do CheckBox30 and CheckBox31, so toggling them runs
        /// nothing through these properties.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox29
        {
            get { return _CheckBox29; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CheckBox29 = value; }
        }

        /// <summary>
        /// Superlistbox8 wires only Scroll, to Superlistbox8_Scroll. A change of selection in this
        /// list runs nothing hooked here, unlike Superlistbox7 and Superlistbox6.
        /// </summary>
        internal virtual Superlistbox Superlistbox8
        {
            get { return _Superlistbox8; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.ScrollEventHandler handler = Superlistbox8_Scroll;
                Superlistbox control = _Superlistbox8;
                if (control != null)
                {
                    control.Scroll -= handler;
                }
                _Superlistbox8 = value;
                control = _Superlistbox8;
                if (control != null)
                {
                    control.Scroll += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox53
        {
            get { return _GroupBox53; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox53 = value; }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox30
        {
            get { return _CheckBox30; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CheckBox30 = value; }
        }

        /// <summary>
        /// Superlistbox9 repeats the scroll-only wiring with Superlistbox9_Scroll, and
        /// Superlistbox10 below does the same with Superlistbox10_Scroll.
        /// </summary>
        internal virtual Superlistbox Superlistbox9
        {
            get { return _Superlistbox9; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.ScrollEventHandler handler = Superlistbox9_Scroll;
                Superlistbox control = _Superlistbox9;
                if (control != null)
                {
                    control.Scroll -= handler;
                }
                _Superlistbox9 = value;
                control = _Superlistbox9;
                if (control != null)
                {
                    control.Scroll += handler;
                }
            }
        }

        /// <summary>
        /// Label86, Label89, Label90 and Label92 only store their labels, so setting their Text
        /// raises nothing wired here.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label86
        {
            get { return _Label86; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label86 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label89
        {
            get { return _Label89; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label89 = value; }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox31
        {
            get { return _CheckBox31; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CheckBox31 = value; }
        }

        internal virtual Superlistbox Superlistbox10
        {
            get { return _Superlistbox10; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.ScrollEventHandler handler = Superlistbox10_Scroll;
                Superlistbox control = _Superlistbox10;
                if (control != null)
                {
                    control.Scroll -= handler;
                }
                _Superlistbox10 = value;
                control = _Superlistbox10;
                if (control != null)
                {
                    control.Scroll += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label90
        {
            get { return _Label90; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label90 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label92
        {
            get { return _Label92; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label92 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox5
        {
            get { return _GroupBox5; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox5 = value; }
        }

        /// <summary>
        /// Button34 and the buttons after it down to Button100 wire Click to a handler named with a
        /// plain _Click suffix, not the _Click_1 used by Button36 and its group. The suffix has to
        /// match the method exactly.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button34
        {
            get { return _Button34; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A Button raises Click for a mouse click, for Space or Enter while the button has
                // focus, for Enter when it is the form's AcceptButton, and for PerformClick from
                // code. Button34_Click runs the same way for each of these.
                global::System.EventHandler handler = Button34_Click;
                global::System.Windows.Forms.Button control = _Button34;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button34 = value;
                control = _Button34;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button98
        {
            get { return _Button98; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A disabled button raises no Click from the mouse or keyboard, so Button98_Click
                // runs from those only while Button98.Enabled is true.
                global::System.EventHandler handler = Button98_Click;
                global::System.Windows.Forms.Button control = _Button98;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button98 = value;
                control = _Button98;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button99
        {
            get { return _Button99; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A Button does not raise DoubleClick by default. Two quick clicks on Button99
                // raise Click twice and run Button99_Click twice.
                global::System.EventHandler handler = Button99_Click;
                global::System.Windows.Forms.Button control = _Button99;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button99 = value;
                control = _Button99;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button101
        {
            get { return _Button101; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Click is raised when the mouse is released inside the button. Pressing on
                // Button101 and releasing outside it raises nothing, so Button101_Click does not
                // run.
                global::System.EventHandler handler = Button101_Click;
                global::System.Windows.Forms.Button control = _Button101;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button101 = value;
                control = _Button101;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button102
        {
            get { return _Button102; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Click handlers run on the UI thread, and while Button102_Click runs the form
                // processes no other input. A long-running handler freezes the window until it
                // returns.
                global::System.EventHandler handler = Button102_Click;
                global::System.Windows.Forms.Button control = _Button102;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button102 = value;
                control = _Button102;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button103
        {
            get { return _Button103; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // If Button103_Click throws during a user click, the exception goes to the message
                // loop's exception handling, not back to this setter. The subscription made here
                // stays in place.
                global::System.EventHandler handler = Button103_Click;
                global::System.Windows.Forms.Button control = _Button103;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button103 = value;
                control = _Button103;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button92
        {
            get { return _Button92; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Button92 is wired exactly like the buttons around it, with Button92_Click. The
                // order of declarations in this region has no effect on when any handler runs.
                global::System.EventHandler handler = Button92_Click;
                global::System.Windows.Forms.Button control = _Button92;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button92 = value;
                control = _Button92;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button100
        {
            get { return _Button100; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Button100 keeps one Click subscription to Button100_Click for as long as the
                // property holds that button.
                global::System.EventHandler handler = Button100_Click;
                global::System.Windows.Forms.Button control = _Button100;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button100 = value;
                control = _Button100;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label29
        {
            get { return _Label29; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label29 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox6
        {
            get { return _GroupBox6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox6 = value; }
        }

        /// <summary>
        /// Button31, Button32 and Button35 wire their own _Click handlers. A swap of one leaves the
        /// others' subscriptions alone.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button31
        {
            get { return _Button31; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button31_Click;
                global::System.Windows.Forms.Button control = _Button31;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button31 = value;
                control = _Button31;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button32
        {
            get { return _Button32; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button32_Click;
                global::System.Windows.Forms.Button control = _Button32;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button32 = value;
                control = _Button32;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button35
        {
            get { return _Button35; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button35_Click;
                global::System.Windows.Forms.Button control = _Button35;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button35 = value;
                control = _Button35;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// PictureBox6 only stores the control and hooks no Click.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox6
        {
            get { return _PictureBox6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox6 = value; }
        }

        /// <summary>
        /// ListBox1 wires SelectedIndexChanged to ListBox1_SelectedIndexChanged. With multiple
        /// selection on, the event also fires when the set of selected items changes. SelectedIndex
        /// then reports only the first selected index, and the full set is in SelectedIndices.
        /// </summary>
        internal virtual global::System.Windows.Forms.ListBox ListBox1
        {
            get { return _ListBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = ListBox1_SelectedIndexChanged;
                global::System.Windows.Forms.ListBox control = _ListBox1;
                if (control != null)
                {
                    // Setting SelectedIndex to -1 from code clears the selection and raises the
                    // event. ListBox1_SelectedIndexChanged therefore has to cope with having no
                    // selected item.
                    control.SelectedIndexChanged -= handler;
                }
                _ListBox1 = value;
                control = _ListBox1;
                if (control != null)
                {
                    control.SelectedIndexChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox7
        {
            get { return _GroupBox7; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox7 = value; }
        }

        /// <summary>
        /// CheckBox4, CheckBox6, CheckBox5 and CheckBox7 each wire their own CheckedChanged
        /// handler. Ticking one box runs only that box's handler, so any dependency between the
        /// boxes lives in the handlers.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox4
        {
            get { return _CheckBox4; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox4_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox4;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox4 = value;
                control = _CheckBox4;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox6
        {
            get { return _CheckBox6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox6_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox6;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox6 = value;
                control = _CheckBox6;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox5
        {
            get { return _CheckBox5; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox5_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox5;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox5 = value;
                control = _CheckBox5;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox7
        {
            get { return _CheckBox7; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox7_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox7;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox7 = value;
                control = _CheckBox7;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        /// <summary>
        /// Label18, Label20, Label22 and Label24 only store their labels.
        /// </summary>
        internal virtual global::System.Windows.Forms.Label Label18
        {
            get { return _Label18; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label18 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label20
        {
            get { return _Label20; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label20 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label22
        {
            get { return _Label22; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label22 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label24
        {
            get { return _Label24; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Label24 = value; }
        }

        /// <summary>
        /// Button28 wires Button28_Click with the same detach, store and attach order.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button28
        {
            get { return _Button28; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button28_Click;
                global::System.Windows.Forms.Button control = _Button28;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button28 = value;
                control = _Button28;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox24
        {
            get { return _GroupBox24; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox24 = value; }
        }

        /// <summary>
        /// Button13, Button14, Button15, Button16 and Button22 each hold one Click subscription to
        /// their own _Click method.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button13
        {
            get { return _Button13; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button13_Click;
                global::System.Windows.Forms.Button control = _Button13;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button13 = value;
                control = _Button13;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button14
        {
            get { return _Button14; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button14_Click;
                global::System.Windows.Forms.Button control = _Button14;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button14 = value;
                control = _Button14;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button15
        {
            get { return _Button15; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button15_Click;
                global::System.Windows.Forms.Button control = _Button15;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button15 = value;
                control = _Button15;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button16
        {
            get { return _Button16; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button16_Click;
                global::System.Windows.Forms.Button control = _Button16;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button16 = value;
                control = _Button16;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button22
        {
            get { return _Button22; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button22_Click;
                global::System.Windows.Forms.Button control = _Button22;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button22 = value;
                control = _Button22;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// Button80, Button81 and Button87 follow the same pattern. Whatever a click on them does
        /// is carried out by Button80_Click, Button81_Click and Button87_Click.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button80
        {
            get { return _Button80; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button80_Click;
                global::System.Windows.Forms.Button control = _Button80;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button80 = value;
                control = _Button80;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button81
        {
            get { return _Button81; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button81_Click;
                global::System.Windows.Forms.Button control = _Button81;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button81 = value;
                control = _Button81;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button87
        {
            get { return _Button87; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button87_Click;
                global::System.Windows.Forms.Button control = _Button87;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button87 = value;
                control = _Button87;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// PictureBox2, PictureBox5, PictureBox14 and PictureBox15 only store their controls.
        /// Assigning a new one copies no Image across.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox2
        {
            get { return _PictureBox2; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox2 = value; }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox5
        {
            get { return _PictureBox5; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox5 = value; }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox14
        {
            get { return _PictureBox14; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox14 = value; }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox15
        {
            get { return _PictureBox15; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureBox15 = value; }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox23
        {
            get { return _GroupBox23; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox23 = value; }
        }

        /// <summary>
        /// Button17 and every button after it down to Button76 have plain setters. No Click handler
        /// is attached through these properties, so a click on any of them runs nothing wired here.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button17
        {
            get { return _Button17; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button17 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button18
        {
            get { return _Button18; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button18 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button39
        {
            get { return _Button39; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button39 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button40
        {
            get { return _Button40; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button40 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button45
        {
            get { return _Button45; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button45 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button46
        {
            get { return _Button46; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button46 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button47
        {
            get { return _Button47; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button47 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button49
        {
            get { return _Button49; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button49 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button50
        {
            get { return _Button50; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button50 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button51
        {
            get { return _Button51; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button51 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button52
        {
            get { return _Button52; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button52 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button53
        {
            get { return _Button53; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button53 = value; }
        }

        /// <summary>
        /// These setters attach nothing, so replacing one of these buttons needs no detach. The
        /// assignment is all that changes.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button57
        {
            get { return _Button57; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button57 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button61
        {
            get { return _Button61; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button61 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button62
        {
            get { return _Button62; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button62 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button63
        {
            get { return _Button63; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button63 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button64
        {
            get { return _Button64; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button64 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button65
        {
            get { return _Button65; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button65 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button66
        {
            get { return _Button66; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button66 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button67
        {
            get { return _Button67; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button67 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button68
        {
            get { return _Button68; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button68 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button69
        {
            get { return _Button69; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button69 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button70
        {
            get { return _Button70; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button70 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button71
        {
            get { return _Button71; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button71 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button72
        {
            get { return _Button72; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button72 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button73
        {
            get { return _Button73; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button73 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button74
        {
            get { return _Button74; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button74 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button75
        {
            get { return _Button75; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button75 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button76
        {
            get { return _Button76; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Button76 = value; }
        }

        /// <summary>
        /// Button85 wires ContextMenuStripChanged, not Click. That event fires only when the
        /// button's ContextMenuStrip property is set to a different menu, so clicking Button85 runs
        /// nothing wired here.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button85
        {
            get { return _Button85; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Setting ContextMenuStrip to the menu it already holds raises nothing. Setting it
                // from a menu to null raises ContextMenuStripChanged once, and
                // Button85_ContextMenuStripChanged then sees a null ContextMenuStrip.
                global::System.EventHandler handler = Button85_ContextMenuStripChanged;
                global::System.Windows.Forms.Button control = _Button85;
                if (control != null)
                {
                    control.ContextMenuStripChanged -= handler;
                }
                _Button85 = value;
                control = _Button85;
                if (control != null)
                {
                    control.ContextMenuStripChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox29
        {
            get { return _GroupBox29; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox29 = value; }
        }

        /// <summary>
        /// RBCustom has a plain setter, so, unlike the Off and On pairs above, its CheckedChanged
        /// is not hooked here. Whether it is selected is known only to code that reads Checked.
        /// </summary>
        internal virtual global::System.Windows.Forms.RadioButton RBCustom
        {
            get { return _RBCustom; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _RBCustom = value; }
        }

        /// <summary>
        /// TextBox78 and TextBox77 only store their boxes, so edits in them raise no handler wired
        /// here.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox TextBox78
        {
            get { return _TextBox78; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox78 = value; }
        }

        /// <summary>
        /// Button83 wires Button83_Click_1, with the _1 suffix like Button36 and Button25, and the
        /// name here has to match the method exactly.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button83
        {
            get { return _Button83; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button83_Click_1;
                global::System.Windows.Forms.Button control = _Button83;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button83 = value;
                control = _Button83;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox12
        {
            get { return _GroupBox12; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox12 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox77
        {
            get { return _TextBox77; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox77 = value; }
        }

        /// <summary>
        /// Button91 wires Button91_Click with the same order of steps.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button91
        {
            get { return _Button91; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button91_Click;
                global::System.Windows.Forms.Button control = _Button91;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button91 = value;
                control = _Button91;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox13
        {
            get { return _GroupBox13; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox13 = value; }
        }

        /// <summary>
        /// Button21, Button90, Button97, Button88, Button89, Button95 and Button96 each move their
        /// own Click handler. None of these setters affects another button's subscriptions.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button21
        {
            get { return _Button21; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button21_Click;
                global::System.Windows.Forms.Button control = _Button21;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button21 = value;
                control = _Button21;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button90
        {
            get { return _Button90; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button90_Click;
                global::System.Windows.Forms.Button control = _Button90;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button90 = value;
                control = _Button90;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button97
        {
            get { return _Button97; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button97_Click;
                global::System.Windows.Forms.Button control = _Button97;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button97 = value;
                control = _Button97;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button88
        {
            get { return _Button88; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button88_Click;
                global::System.Windows.Forms.Button control = _Button88;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button88 = value;
                control = _Button88;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button89
        {
            get { return _Button89; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button89_Click;
                global::System.Windows.Forms.Button control = _Button89;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button89 = value;
                control = _Button89;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button95
        {
            get { return _Button95; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button95_Click;
                global::System.Windows.Forms.Button control = _Button95;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button95 = value;
                control = _Button95;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button96
        {
            get { return _Button96; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button96_Click;
                global::System.Windows.Forms.Button control = _Button96;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button96 = value;
                control = _Button96;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox25
        {
            get { return _GroupBox25; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox25 = value; }
        }

        /// <summary>
        /// TextBox1 only stores its box. The text boxes among the wired buttons here, such as
        /// TextBox28, TextBox26 and TextBox21, are plain too, so an edit in them is only seen when
        /// code reads Text.
        /// </summary>
        internal virtual global::System.Windows.Forms.TextBox TextBox1
        {
            get { return _TextBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox1 = value; }
        }

        /// <summary>
        /// Button33 wires Button33_Click, and Button30, Button27, Button12 and Button26 below do
        /// the same with their own _Click methods.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button33
        {
            get { return _Button33; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button33_Click;
                global::System.Windows.Forms.Button control = _Button33;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button33 = value;
                control = _Button33;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox28
        {
            get { return _TextBox28; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox28 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button30
        {
            get { return _Button30; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button30_Click;
                global::System.Windows.Forms.Button control = _Button30;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button30 = value;
                control = _Button30;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox26
        {
            get { return _TextBox26; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox26 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button27
        {
            get { return _Button27; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button27_Click;
                global::System.Windows.Forms.Button control = _Button27;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button27 = value;
                control = _Button27;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox21
        {
            get { return _TextBox21; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox21 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox16
        {
            get { return _TextBox16; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox16 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox15
        {
            get { return _TextBox15; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox15 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox59
        {
            get { return _TextBox59; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox59 = value; }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox14
        {
            get { return _TextBox14; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox14 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button12
        {
            get { return _Button12; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button12_Click;
                global::System.Windows.Forms.Button control = _Button12;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button12 = value;
                control = _Button12;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox22
        {
            get { return _TextBox22; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox22 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button26
        {
            get { return _Button26; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button26_Click;
                global::System.Windows.Forms.Button control = _Button26;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button26 = value;
                control = _Button26;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// CheckBox8 wires CheckBox8_CheckedChanged. Setting Checked from code to a different value
        /// runs it just as a click does.
        /// </summary>
        internal virtual global::System.Windows.Forms.CheckBox CheckBox8
        {
            get { return _CheckBox8; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox8_CheckedChanged;
                global::System.Windows.Forms.CheckBox control = _CheckBox8;
                if (control != null)
                {
                    control.CheckedChanged -= handler;
                }
                _CheckBox8 = value;
                control = _CheckBox8;
                if (control != null)
                {
                    control.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox29
        {
            get { return _TextBox29; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TextBox29 = value; }
        }

        /// <summary>
        /// Button105, Button106 and Button108 each wire their own _Click handler in the same order
        /// of steps.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button105
        {
            get { return _Button105; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button105_Click;
                global::System.Windows.Forms.Button control = _Button105;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button105 = value;
                control = _Button105;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button106
        {
            get { return _Button106; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button106_Click;
                global::System.Windows.Forms.Button control = _Button106;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button106 = value;
                control = _Button106;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button108
        {
            get { return _Button108; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button108_Click;
                global::System.Windows.Forms.Button control = _Button108;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button108 = value;
                control = _Button108;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// RichTextBox1 wires TextChanged to RichTextBox1_TextChanged. Adding text through
        /// AppendText changes Text, so each append runs the handler once. A handler that appends to
        /// RichTextBox1 itself would nest.
        /// </summary>
        internal virtual global::System.Windows.Forms.RichTextBox RichTextBox1
        {
            get { return _RichTextBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = RichTextBox1_TextChanged;
                global::System.Windows.Forms.RichTextBox control = _RichTextBox1;
                if (control != null)
                {
                    control.TextChanged -= handler;
                }
                _RichTextBox1 = value;
                control = _RichTextBox1;
                if (control != null)
                {
                    control.TextChanged += handler;
                }
            }
        }

        /// <summary>
        /// TabPage1 wires Click. A TabPage raises Click for clicks on its own surface. A click that
        /// lands on a child control goes to that control, and a click on the page's tab header is
        /// seen by TabControl1, not by TabPage1.
        /// </summary>
        internal virtual global::System.Windows.Forms.TabPage TabPage1
        {
            get { return _TabPage1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TabPage1_Click;
                global::System.Windows.Forms.TabPage control = _TabPage1;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _TabPage1 = value;
                control = _TabPage1;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// TabPage2, TabPage3, TabPage5 and TabPage6 only store their pages. TabPage4 below wires
        /// Click like TabPage1.
        /// </summary>
        internal virtual global::System.Windows.Forms.TabPage TabPage2
        {
            get { return _TabPage2; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TabPage2 = value; }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage3
        {
            get { return _TabPage3; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TabPage3 = value; }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage4
        {
            get { return _TabPage4; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TabPage4_Click;
                global::System.Windows.Forms.TabPage control = _TabPage4;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _TabPage4 = value;
                control = _TabPage4;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage5
        {
            get { return _TabPage5; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TabPage5 = value; }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage6
        {
            get { return _TabPage6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _TabPage6 = value; }
        }

        /// <summary>
        /// StatusStrip1 only stores the strip, and Tslabel1 is reached through its own property.
        /// </summary>
        internal virtual global::System.Windows.Forms.StatusStrip StatusStrip1
        {
            get { return _StatusStrip1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _StatusStrip1 = value; }
        }

        /// <summary>
        /// Tslabel1 is a ToolStripStatusLabel, an item hosted by a strip rather than a control.
        /// Replacing it here does not add it to StatusStrip1.Items, so a new label shows only once
        /// it is in that collection.
        /// </summary>
        internal virtual global::System.Windows.Forms.ToolStripStatusLabel Tslabel1
        {
            get { return _Tslabel1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Tslabel1 = value; }
        }

        /// <summary>
        /// SerialPort1 has a plain setter, so no DataReceived, ErrorReceived or PinChanged handler
        /// is hooked through it. Replacing it does not close the old port. If that port is open, it
        /// stays open and keeps its handle until it is closed or disposed.
        /// </summary>
        internal virtual global::System.IO.Ports.SerialPort SerialPort1
        {
            get { return _SerialPort1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _SerialPort1 = value; }
        }

        /// <summary>
        /// Timer1 wires Tick to Timer1_Tick. A Windows Forms timer raises Tick on the thread that
        /// runs the form's message loop. Timer1_Tick therefore runs between other UI events and
        /// never at the same time as a click handler on this form.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer1
        {
            get { return _Timer1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Replacing Timer1 moves only the Tick subscription. It copies no Interval or
                // Enabled to the new timer and does not stop the old one. An enabled old timer
                // keeps ticking with no Timer1_Tick attached, and the new one ticks only once its
                // Enabled is set.
                global::System.EventHandler handler = Timer1_Tick;
                global::System.Windows.Forms.Timer control = _Timer1;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _Timer1 = value;
                control = _Timer1;
                if (control != null)
                {
                    // With Interval 1000 and Enabled true, Tick fires about once a second. If
                    // Timer1_Tick takes longer than that, ticks do not overlap, because the next
                    // one cannot run until the handler has returned to the message loop.
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Timer2 follows the same Tick pattern with Timer2_Tick. Every timer handler here shares
        /// the one UI thread, so a slow Timer2_Tick delays Timer3_Tick, the other timers and user
        /// input alike.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer2
        {
            get { return _Timer2; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Timer2_Tick;
                global::System.Windows.Forms.Timer control = _Timer2;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _Timer2 = value;
                control = _Timer2;
                if (control != null)
                {
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Timer3 moves Timer3_Tick. The detach means a replaced timer no longer runs Timer3_Tick,
        /// even though a Windows Forms timer keeps ticking for as long as it is enabled.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer3
        {
            get { return _Timer3; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Timer3_Tick;
                global::System.Windows.Forms.Timer control = _Timer3;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _Timer3 = value;
                control = _Timer3;
                if (control != null)
                {
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Timer4 moves Timer4_Tick. Setting Interval below 1 on a Windows Forms timer throws
        /// ArgumentOutOfRangeException, so whatever configures these timers has to keep Interval at
        /// 1 or more.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer4
        {
            get { return _Timer4; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Timer4_Tick;
                global::System.Windows.Forms.Timer control = _Timer4;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _Timer4 = value;
                control = _Timer4;
                if (control != null)
                {
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Timer5 moves Timer5_Tick. Assigning null stops nothing; it only detaches Timer5_Tick, so
        /// a timer that is still enabled keeps raising Tick with no handler attached.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer5
        {
            get { return _Timer5; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Timer5_Tick;
                global::System.Windows.Forms.Timer control = _Timer5;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _Timer5 = value;
                control = _Timer5;
                if (control != null)
                {
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Timer6 moves Timer6_Tick. Setting Enabled to false leaves this subscription in place, so
        /// restarting the timer runs the same handler again without reassigning the property.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer Timer6
        {
            get { return _Timer6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Timer6_Tick;
                global::System.Windows.Forms.Timer control = _Timer6;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _Timer6 = value;
                control = _Timer6;
                if (control != null)
                {
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// AliveTimer wires AliveTimer_Tick with the same pattern as the numbered timers, and its
        /// subscription moves with the property in the same way.
        /// </summary>
        internal virtual global::System.Windows.Forms.Timer AliveTimer
        {
            get { return _AliveTimer; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = AliveTimer_Tick;
                global::System.Windows.Forms.Timer control = _AliveTimer;
                if (control != null)
                {
                    control.Tick -= handler;
                }
                _AliveTimer = value;
                control = _AliveTimer;
                if (control != null)
                {
                    control.Tick += handler;
                }
            }
        }

        /// <summary>
        /// Superlistbox1 wires only SelectedIndexChanged, the reverse of Superlistbox8 to
        /// Superlistbox10, which wire only Scroll. Scrolling this list runs nothing hooked here.
        /// </summary>
        internal virtual Superlistbox Superlistbox1
        {
            get { return _Superlistbox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Superlistbox1_SelectedIndexChanged;
                Superlistbox control = _Superlistbox1;
                if (control != null)
                {
                    control.SelectedIndexChanged -= handler;
                }
                _Superlistbox1 = value;
                control = _Superlistbox1;
                if (control != null)
                {
                    control.SelectedIndexChanged += handler;
                }
            }
        }

        /// <summary>
        /// Superlistbox6 wires both Scroll and SelectedIndexChanged, the same pair as
        /// Superlistbox7, and moves them together.
        /// </summary>
        internal virtual Superlistbox Superlistbox6
        {
            get { return _Superlistbox6; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.ScrollEventHandler scrollHandler = Superlistbox6_Scroll;
                global::System.EventHandler selectedHandler = Superlistbox6_SelectedIndexChanged;
                Superlistbox control = _Superlistbox6;
                if (control != null)
                {
                    control.Scroll -= scrollHandler;
                    control.SelectedIndexChanged -= selectedHandler;
                }
                _Superlistbox6 = value;
                control = _Superlistbox6;
                if (control != null)
                {
                    control.Scroll += scrollHandler;
                    control.SelectedIndexChanged += selectedHandler;
                }
            }
        }

        /// <summary>
        /// GroupBox50 wires Enter to GroupBox50_Enter, and the same focus rules apply as for
        /// GroupBox8 and GroupBox33.
        /// </summary>
        internal virtual global::System.Windows.Forms.GroupBox GroupBox50
        {
            get { return _GroupBox50; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = GroupBox50_Enter;
                global::System.Windows.Forms.GroupBox control = _GroupBox50;
                if (control != null)
                {
                    control.Enter -= handler;
                }
                _GroupBox50 = value;
                control = _GroupBox50;
                if (control != null)
                {
                    control.Enter += handler;
                }
            }
        }

        /// <summary>
        /// PictureBox1 is the only picture box in this region whose setter wires an event, Click to
        /// PictureBox1_Click. A PictureBox takes no focus, so only the mouse raises that Click.
        /// </summary>
        internal virtual global::System.Windows.Forms.PictureBox PictureBox1
        {
            get { return _PictureBox1; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = PictureBox1_Click;
                global::System.Windows.Forms.PictureBox control = _PictureBox1;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _PictureBox1 = value;
                control = _PictureBox1;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        /// <summary>
        /// Button82 and Button94 end the region with the same Click pattern and run Button82_Click
        /// and Button94_Click.
        /// </summary>
        internal virtual global::System.Windows.Forms.Button Button82
        {
            get { return _Button82; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button82_Click;
                global::System.Windows.Forms.Button control = _Button82;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button82 = value;
                control = _Button82;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Button Button94
        {
            get { return _Button94; }
            [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = Button94_Click;
                global::System.Windows.Forms.Button control = _Button94;
                if (control != null)
                {
                    control.Click -= handler;
                }
                _Button94 = value;
                control = _Button94;
                if (control != null)
                {
                    control.Click += handler;
                }
            }
        }
        #endregion
    }
}
