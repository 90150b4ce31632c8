/*
 * Declares the private fields behind every control and component of the TalneDex main form: a tab
 * control with seven tab pages, a serial port, seven Windows Forms timers, a tray icon, one
 * tooltip, a status strip, and many labels, text boxes, buttons, check boxes, radio buttons, track
 * bars, progress bars, picture boxes and list boxes. No field has an initializer, so each one is
 * null until something assigns it, and any code that touches a control before then throws a
 * NullReferenceException. Every field except components and d carries an AccessedThroughProperty
 * attribute whose string names the property meant for reading and writing it. The serial port and
 * the timers raise events without any user action: the timers tick on the UI thread, but the
 * port's DataReceived does not.
 */
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace TalneDex
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class Form1 : Form
    {
        /// <summary>
        /// Container for the form's non-visual components, such as the serial port and the timers.
        /// Designer code usually adds them here so they can be disposed together with
        /// the form.
        /// </summary>
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// The string in AccessedThroughProperty names the property meant to stand in front of this
        /// field, and tools that honour the attribute look that property up by its exact,
        /// case-sensitive name. The attribute holds plain text rather than a nameof expression, so
        /// renaming the field, the property or the string on its own breaks that link without any
        /// compile error.
        /// </summary>
        [AccessedThroughProperty("TabControl1")]
        private TabControl _TabControl1;
        /// <summary>
        /// A TabPage shows its child controls only while it is the selected page of the TabControl
        /// that holds it, so values written to controls on a hidden page are kept but are not seen
        /// until the user switches to that page.
        /// </summary>
        [AccessedThroughProperty("TabPage1")]
        private TabPage _TabPage1;
        /// <summary>
        /// A GroupBox is a container: radio buttons placed directly in different group boxes form
        /// separate exclusive sets, so checking one in one box never clears a radio button in
        /// another.
        /// </summary>
        [AccessedThroughProperty("GroupBox11")]
        private GroupBox _GroupBox11;
        [AccessedThroughProperty("Label12")]
        private Label _Label12;
        /// <summary>
        /// CheckedChanged is raised both when the user clicks and when code assigns Checked. A
        /// handler that responds by writing Checked on a related box can set off itself again in a
        /// loop unless it compares against the current value first.
        /// </summary>
        [AccessedThroughProperty("CheckBox2")]
        private CheckBox _CheckBox2;
        [AccessedThroughProperty("TabPage2")]
        private TabPage _TabPage2;
        [AccessedThroughProperty("TabPage3")]
        private TabPage _TabPage3;
        /// <summary>
        /// The port cannot be used until Open succeeds, and Open throws if the named port does not
        /// exist or another program holds it; for example, a port already in use gives
        /// UnauthorizedAccessException. DataReceived is raised on a thread-pool thread, not on the
        /// UI thread, so a handler has to pass results to controls through Invoke or BeginInvoke.
        /// ReadLine and ReadTo block until the delimiter arrives or ReadTimeout expires, and that
        /// timeout is infinite by default.
        /// </summary>
        [AccessedThroughProperty("SerialPort1")]
        private System.IO.Ports.SerialPort _SerialPort1;
        /// <summary>
        /// As a System.Windows.Forms.Timer, it raises Tick on the UI thread through the message
        /// loop, so a Tick handler can touch controls directly, but a slow handler stalls the whole
        /// form. Ticks never overlap: if a handler takes 300 ms while Interval is 100, the missed
        /// ticks are not queued and replayed afterwards.
        /// </summary>
        [AccessedThroughProperty("Timer1")]
        private Timer _Timer1;
        /// <summary>
        /// A NotifyIcon appears in the notification area only when Icon is set and Visible is true.
        /// If the process ends without hiding or disposing it, the icon can stay drawn there until
        /// the pointer passes over it.
        /// </summary>
        [AccessedThroughProperty("NotifyIcon1")]
        private NotifyIcon _NotifyIcon1;
        /// <summary>
        /// With UseMnemonic at its default of true, a Label treats an ampersand as an access-key
        /// marker, so a data text such as A&amp;B is shown as AB with the B underlined. Doubling
        /// the ampersand, or setting UseMnemonic to false, shows it as written.
        /// </summary>
        [AccessedThroughProperty("Label1")]
        private Label _Label1;
        [AccessedThroughProperty("TabPage4")]
        private TabPage _TabPage4;
        /// <summary>
        /// TextBox.Text never returns null, but it holds whatever the user typed, so numeric input
        /// needs TryParse: int.TryParse on 12a returns false and leaves the result at 0. Setting
        /// Text from the port's thread raises InvalidOperationException whenever a debugger is
        /// attached, because CheckForIllegalCrossThreadCalls follows Debugger.IsAttached by
        /// default.
        /// </summary>
        [AccessedThroughProperty("TextBox1")]
        private TextBox _TextBox1;
        /// <summary>
        /// A Button raises Click for a mouse click, for Space or Enter while it has focus, and when
        /// PerformClick is called, so one handler covers all of these paths. A disabled button
        /// raises no Click at all.
        /// </summary>
        [AccessedThroughProperty("Button1")]
        private Button _Button1;
        [AccessedThroughProperty("TextBox5")]
        private TextBox _TextBox5;
        [AccessedThroughProperty("Label8")]
        private Label _Label8;
        [AccessedThroughProperty("Label9")]
        private Label _Label9;
        [AccessedThroughProperty("TextBox9")]
        private TextBox _TextBox9;
        [AccessedThroughProperty("TextBox10")]
        private TextBox _TextBox10;
        [AccessedThroughProperty("Button9")]
        private Button _Button9;
        [AccessedThroughProperty("TextBox8")]
        private TextBox _TextBox8;
        [AccessedThroughProperty("Label7")]
        private Label _Label7;
        [AccessedThroughProperty("Label6")]
        private Label _Label6;
        [AccessedThroughProperty("TextBox7")]
        private TextBox _TextBox7;
        [AccessedThroughProperty("TextBox6")]
        private TextBox _TextBox6;
        [AccessedThroughProperty("Button10")]
        private Button _Button10;
        [AccessedThroughProperty("Button8")]
        private Button _Button8;
        [AccessedThroughProperty("Label5")]
        private Label _Label5;
        [AccessedThroughProperty("Button7")]
        private Button _Button7;
        [AccessedThroughProperty("Label4")]
        private Label _Label4;
        [AccessedThroughProperty("Button6")]
        private Button _Button6;
        [AccessedThroughProperty("Label3")]
        private Label _Label3;
        [AccessedThroughProperty("Button5")]
        private Button _Button5;
        [AccessedThroughProperty("Label2")]
        private Label _Label2;
        [AccessedThroughProperty("Button4")]
        private Button _Button4;
        [AccessedThroughProperty("Button3")]
        private Button _Button3;
        [AccessedThroughProperty("TextBox4")]
        private TextBox _TextBox4;
        [AccessedThroughProperty("TextBox3")]
        private TextBox _TextBox3;
        [AccessedThroughProperty("TextBox2")]
        private TextBox _TextBox2;
        [AccessedThroughProperty("Button2")]
        private Button _Button2;
        /// <summary>
        /// AppendText adds only the new characters and moves the caret to the end. Assigning Text =
        /// Text + line instead reparses all existing content each time, which gets slower as the
        /// log grows.
        /// </summary>
        [AccessedThroughProperty("RichTextBox1")]
        private RichTextBox _RichTextBox1;
        [AccessedThroughProperty("TextBox11")]
        private TextBox _TextBox11;
        [AccessedThroughProperty("Label10")]
        private Label _Label10;
        [AccessedThroughProperty("Label11")]
        private Label _Label11;
        [AccessedThroughProperty("TextBox12")]
        private TextBox _TextBox12;
        [AccessedThroughProperty("TextBox13")]
        private TextBox _TextBox13;
        [AccessedThroughProperty("Button11")]
        private Button _Button11;
        [AccessedThroughProperty("TextBox14")]
        private TextBox _TextBox14;
        [AccessedThroughProperty("Label13")]
        private Label _Label13;
        [AccessedThroughProperty("Label14")]
        private Label _Label14;
        [AccessedThroughProperty("TextBox15")]
        private TextBox _TextBox15;
        [AccessedThroughProperty("TextBox16")]
        private TextBox _TextBox16;
        [AccessedThroughProperty("Button12")]
        private Button _Button12;
        [AccessedThroughProperty("Label15")]
        private Label _Label15;
        [AccessedThroughProperty("GroupBox1")]
        private GroupBox _GroupBox1;
        [AccessedThroughProperty("GroupBox4")]
        private GroupBox _GroupBox4;
        [AccessedThroughProperty("TextBox20")]
        private TextBox _TextBox20;
        [AccessedThroughProperty("TextBox19")]
        private TextBox _TextBox19;
        [AccessedThroughProperty("GroupBox3")]
        private GroupBox _GroupBox3;
        [AccessedThroughProperty("TextBox18")]
        private TextBox _TextBox18;
        [AccessedThroughProperty("GroupBox2")]
        private GroupBox _GroupBox2;
        [AccessedThroughProperty("TextBox17")]
        private TextBox _TextBox17;
        [AccessedThroughProperty("CheckBox1")]
        private CheckBox _CheckBox1;
        /// <summary>
        /// Value must stay within Minimum and Maximum, which default to 0 and 100, so assigning 120
        /// with those defaults throws ArgumentOutOfRangeException. Clamping first with
        /// Math.Max(Minimum, Math.Min(Maximum, v)) turns 120 into 100 and -5 into 0.
        /// </summary>
        [AccessedThroughProperty("ProgressBar1")]
        private ProgressBar _ProgressBar1;
        [AccessedThroughProperty("Label16")]
        private Label _Label16;
        [AccessedThroughProperty("Label24")]
        private Label _Label24;
        [AccessedThroughProperty("Label23")]
        private Label _Label23;
        [AccessedThroughProperty("Label22")]
        private Label _Label22;
        [AccessedThroughProperty("Label21")]
        private Label _Label21;
        [AccessedThroughProperty("Label20")]
        private Label _Label20;
        [AccessedThroughProperty("Label19")]
        private Label _Label19;
        [AccessedThroughProperty("Label18")]
        private Label _Label18;
        [AccessedThroughProperty("Label17")]
        private Label _Label17;
        /// <summary>
        /// All the form's timers share the UI thread, so two Tick handlers that write the same
        /// control never run at the same moment; they take turns, and a long handler on one timer
        /// delays the ticks of the others.
        /// </summary>
        [AccessedThroughProperty("Timer2")]
        private Timer _Timer2;
        /// <summary>
        /// SelectedIndex is -1 and SelectedItem is null while nothing is chosen, and that includes
        /// the moment Items is cleared. With the default DropDown style the user can also type, so
        /// Text may hold a value that matches no item.
        /// </summary>
        [AccessedThroughProperty("ComboBox1")]
        private ComboBox _ComboBox1;
        /// <summary>
        /// Assigning a new Image does not dispose the one it replaces. Code that swaps bitmaps on
        /// every update therefore holds their memory until garbage collection runs, unless it
        /// disposes the old image itself.
        /// </summary>
        [AccessedThroughProperty("PictureBox1")]
        private PictureBox _PictureBox1;
        [AccessedThroughProperty("Button16")]
        private Button _Button16;
        [AccessedThroughProperty("Button15")]
        private Button _Button15;
        [AccessedThroughProperty("Button14")]
        private Button _Button14;
        [AccessedThroughProperty("Button13")]
        private Button _Button13;
        [AccessedThroughProperty("PictureBox2")]
        private PictureBox _PictureBox2;
        [AccessedThroughProperty("PictureBox4")]
        private PictureBox _PictureBox4;
        [AccessedThroughProperty("PictureBox3")]
        private PictureBox _PictureBox3;
        [AccessedThroughProperty("GroupBox5")]
        private GroupBox _GroupBox5;
        [AccessedThroughProperty("Button21")]
        private Button _Button21;
        [AccessedThroughProperty("GroupBox8")]
        private GroupBox _GroupBox8;
        [AccessedThroughProperty("TextBox24")]
        private TextBox _TextBox24;
        [AccessedThroughProperty("GroupBox6")]
        private GroupBox _GroupBox6;
        [AccessedThroughProperty("GroupBox9")]
        private GroupBox _GroupBox9;
        [AccessedThroughProperty("TextBox23")]
        private TextBox _TextBox23;
        [AccessedThroughProperty("GroupBox10")]
        private GroupBox _GroupBox10;
        [AccessedThroughProperty("TextBox25")]
        private TextBox _TextBox25;
        [AccessedThroughProperty("CheckBox3")]
        private CheckBox _CheckBox3;
        /// <summary>
        /// Interval is in milliseconds and must be at least 1; assigning 0 or a negative value
        /// throws ArgumentOutOfRangeException. Actual spacing is coarser than small values suggest,
        /// so an Interval of 1 still ticks far fewer than 1000 times a second.
        /// </summary>
        [AccessedThroughProperty("Timer3")]
        private Timer _Timer3;
        [AccessedThroughProperty("PictureBox5")]
        private PictureBox _PictureBox5;
        [AccessedThroughProperty("Button22")]
        private Button _Button22;
        [AccessedThroughProperty("TextBox21")]
        private TextBox _TextBox21;
        [AccessedThroughProperty("TextBox22")]
        private TextBox _TextBox22;
        [AccessedThroughProperty("Button26")]
        private Button _Button26;
        [AccessedThroughProperty("TextBox26")]
        private TextBox _TextBox26;
        [AccessedThroughProperty("Button27")]
        private Button _Button27;
        [AccessedThroughProperty("Button28")]
        private Button _Button28;
        [AccessedThroughProperty("TextBox28")]
        private TextBox _TextBox28;
        [AccessedThroughProperty("Button30")]
        private Button _Button30;
        [AccessedThroughProperty("TabPage5")]
        private TabPage _TabPage5;
        [AccessedThroughProperty("Button32")]
        private Button _Button32;
        [AccessedThroughProperty("Button31")]
        private Button _Button31;
        /// <summary>
        /// SelectedIndex is -1 when no item is selected. Removing items by index in a forward loop
        /// skips entries, because each removal shifts later items down by one: removing index 2
        /// moves the old index 3 into slot 2. Wrapping many Items changes in BeginUpdate and
        /// EndUpdate avoids one repaint per change.
        /// </summary>
        [AccessedThroughProperty("ListBox1")]
        private ListBox _ListBox1;
        [AccessedThroughProperty("Button33")]
        private Button _Button33;
        [AccessedThroughProperty("Button34")]
        private Button _Button34;
        [AccessedThroughProperty("PictureBox6")]
        private PictureBox _PictureBox6;
        [AccessedThroughProperty("Label29")]
        private Label _Label29;
        [AccessedThroughProperty("Label30")]
        private Label _Label30;
        [AccessedThroughProperty("Timer4")]
        private Timer _Timer4;
        [AccessedThroughProperty("TextBox29")]
        private TextBox _TextBox29;
        [AccessedThroughProperty("CheckBox8")]
        private CheckBox _CheckBox8;
        [AccessedThroughProperty("Timer5")]
        private Timer _Timer5;
        [AccessedThroughProperty("TabPage6")]
        private TabPage _TabPage6;
        [AccessedThroughProperty("Timer6")]
        private Timer _Timer6;
        /// <summary>
        /// Radio buttons with AutoCheck on, which is the default, clear each other when they share
        /// a parent control. A switch raises CheckedChanged twice, once for the button losing its
        /// check and once for the one gaining it, so a handler should test Checked before acting.
        /// </summary>
        [AccessedThroughProperty("RadioButton4")]
        private RadioButton _RadioButton4;
        [AccessedThroughProperty("RadioButton3")]
        private RadioButton _RadioButton3;
        /// <summary>
        /// A StatusStrip lays out its items from left to right in collection order, and a status
        /// label with Spring set to true takes whatever space the others leave free.
        /// </summary>
        [AccessedThroughProperty("StatusStrip1")]
        private StatusStrip _StatusStrip1;
        /// <summary>
        /// A ToolStripStatusLabel is a ToolStripItem, not a Control, so it has no Invoke of its
        /// own. Updates coming from another thread must be marshalled through the StatusStrip or
        /// the form that holds it.
        /// </summary>
        [AccessedThroughProperty("Tslabel1")]
        private ToolStripStatusLabel _Tslabel1;
        [AccessedThroughProperty("TextBox31")]
        private TextBox _TextBox31;
        [AccessedThroughProperty("Button35")]
        private Button _Button35;
        [AccessedThroughProperty("Button37")]
        private Button _Button37;
        [AccessedThroughProperty("Label39")]
        private Label _Label39;
        [AccessedThroughProperty("Button38")]
        private Button _Button38;
        [AccessedThroughProperty("Button41")]
        private Button _Button41;
        [AccessedThroughProperty("Button42")]
        private Button _Button42;
        [AccessedThroughProperty("Button43")]
        private Button _Button43;
        [AccessedThroughProperty("Button44")]
        private Button _Button44;
        [AccessedThroughProperty("RadioButton5")]
        private RadioButton _RadioButton5;
        [AccessedThroughProperty("GroupBox7")]
        private GroupBox _GroupBox7;
        [AccessedThroughProperty("CheckBox7")]
        private CheckBox _CheckBox7;
        [AccessedThroughProperty("CheckBox6")]
        private CheckBox _CheckBox6;
        [AccessedThroughProperty("ProgressBar2")]
        private ProgressBar _ProgressBar2;
        [AccessedThroughProperty("Button29")]
        private Button _Button29;
        [AccessedThroughProperty("TextBox27")]
        private TextBox _TextBox27;
        [AccessedThroughProperty("Label27")]
        private Label _Label27;
        [AccessedThroughProperty("CheckBox5")]
        private CheckBox _CheckBox5;
        [AccessedThroughProperty("CheckBox4")]
        private CheckBox _CheckBox4;
        [AccessedThroughProperty("Label26")]
        private Label _Label26;
        [AccessedThroughProperty("Label25")]
        private Label _Label25;
        [AccessedThroughProperty("CheckBox10")]
        private CheckBox _CheckBox10;
        [AccessedThroughProperty("Button45")]
        private Button _Button45;
        [AccessedThroughProperty("PictureBox14")]
        private PictureBox _PictureBox14;
        [AccessedThroughProperty("TextBox32")]
        private TextBox _TextBox32;
        [AccessedThroughProperty("Button46")]
        private Button _Button46;
        /// <summary>
        /// One ToolTip component can serve many controls: SetToolTip stores one text per control,
        /// and a later call for the same control replaces the earlier text rather than adding a
        /// second tip.
        /// </summary>
        [AccessedThroughProperty("ToolTip3")]
        private ToolTip _ToolTip3;
        [AccessedThroughProperty("Button47")]
        private Button _Button47;
        [AccessedThroughProperty("ListBox3")]
        private ListBox _ListBox3;
        [AccessedThroughProperty("Label45")]
        private Label _Label45;
        [AccessedThroughProperty("ListBox4")]
        private ListBox _ListBox4;
        [AccessedThroughProperty("Label46")]
        private Label _Label46;
        [AccessedThroughProperty("Label47")]
        private Label _Label47;
        [AccessedThroughProperty("TextBox34")]
        private TextBox _TextBox34;
        [AccessedThroughProperty("TextBox35")]
        private TextBox _TextBox35;
        [AccessedThroughProperty("TextBox36")]
        private TextBox _TextBox36;
        [AccessedThroughProperty("Button48")]
        private Button _Button48;
        [AccessedThroughProperty("Label48")]
        private Label _Label48;
        /// <summary>
        /// LoadFile and SaveFile treat content as RTF unless a RichTextBoxStreamType is passed, so
        /// plain text saved with the default type is written with RTF formatting codes around it.
        /// </summary>
        [AccessedThroughProperty("RTB2")]
        private RichTextBox _RTB2;
        [AccessedThroughProperty("Button52")]
        private Button _Button52;
        [AccessedThroughProperty("PictureBox15")]
        private PictureBox _PictureBox15;
        [AccessedThroughProperty("Button56")]
        private Button _Button56;
        [AccessedThroughProperty("Button55")]
        private Button _Button55;
        [AccessedThroughProperty("Button54")]
        private Button _Button54;
        [AccessedThroughProperty("Label49")]
        private Label _Label49;
        [AccessedThroughProperty("TextBox44")]
        private TextBox _TextBox44;
        [AccessedThroughProperty("TextBox43")]
        private TextBox _TextBox43;
        [AccessedThroughProperty("TextBox42")]
        private TextBox _TextBox42;
        [AccessedThroughProperty("TextBox41")]
        private TextBox _TextBox41;
        [AccessedThroughProperty("TextBox40")]
        private TextBox _TextBox40;
        [AccessedThroughProperty("TextBox39")]
        private TextBox _TextBox39;
        [AccessedThroughProperty("TextBox38")]
        private TextBox _TextBox38;
        [AccessedThroughProperty("TextBox37")]
        private TextBox _TextBox37;
        [AccessedThroughProperty("Label50")]
        private Label _Label50;
        [AccessedThroughProperty("Button58")]
        private Button _Button58;
        [AccessedThroughProperty("Button59")]
        private Button _Button59;
        [AccessedThroughProperty("Button61")]
        private Button _Button61;
        [AccessedThroughProperty("TextBox59")]
        private TextBox _TextBox59;
        [AccessedThroughProperty("TextBox62")]
        private TextBox _TextBox62;
        [AccessedThroughProperty("Button63")]
        private Button _Button63;
        [AccessedThroughProperty("TextBox63")]
        private TextBox _TextBox63;
        [AccessedThroughProperty("CheckBox25")]
        private CheckBox _CheckBox25;
        [AccessedThroughProperty("CheckBox24")]
        private CheckBox _CheckBox24;
        [AccessedThroughProperty("CheckBox23")]
        private CheckBox _CheckBox23;
        [AccessedThroughProperty("CheckBox22")]
        private CheckBox _CheckBox22;
        [AccessedThroughProperty("CheckBox21")]
        private CheckBox _CheckBox21;
        [AccessedThroughProperty("CheckBox20")]
        private CheckBox _CheckBox20;
        [AccessedThroughProperty("CheckBox19")]
        private CheckBox _CheckBox19;
        [AccessedThroughProperty("CheckBox18")]
        private CheckBox _CheckBox18;
        [AccessedThroughProperty("TextBox69")]
        private TextBox _TextBox69;
        [AccessedThroughProperty("TextBox68")]
        private TextBox _TextBox68;
        [AccessedThroughProperty("TextBox67")]
        private TextBox _TextBox67;
        [AccessedThroughProperty("TextBox66")]
        private TextBox _TextBox66;
        [AccessedThroughProperty("TextBox65")]
        private TextBox _TextBox65;
        [AccessedThroughProperty("TextBox64")]
        private TextBox _TextBox64;
        [AccessedThroughProperty("GroupBox21")]
        private GroupBox _GroupBox21;
        [AccessedThroughProperty("GroupBox22")]
        private GroupBox _GroupBox22;
        [AccessedThroughProperty("TextBox70")]
        private TextBox _TextBox70;
        [AccessedThroughProperty("CheckBox26")]
        private CheckBox _CheckBox26;
        [AccessedThroughProperty("GroupBox24")]
        private GroupBox _GroupBox24;
        [AccessedThroughProperty("GroupBox23")]
        private GroupBox _GroupBox23;
        [AccessedThroughProperty("Button65")]
        private Button _Button65;
        [AccessedThroughProperty("Button64")]
        private Button _Button64;
        /// <summary>
        /// A PictureBox cannot take focus and raises Click only for mouse clicks, so an image used
        /// as a button cannot be reached from the keyboard.
        /// </summary>
        [AccessedThroughProperty("PictureBox26")]
        private PictureBox _PictureBox26;
        [AccessedThroughProperty("Button74")]
        private Button _Button74;
        [AccessedThroughProperty("Label70")]
        private Label _Label70;
        [AccessedThroughProperty("Button76")]
        private Button _Button76;
        [AccessedThroughProperty("Label76")]
        private Label _Label76;
        [AccessedThroughProperty("Label77")]
        private Label _Label77;
        /// <summary>
        /// This field is typed as Superlistbox rather than ListBox, so the ListBox rules about
        /// SelectedIndex and item removal hold for it only as far as Superlistbox inherits them.
        /// </summary>
        [AccessedThroughProperty("Superlistbox1")]
        private Superlistbox _Superlistbox1;
        [AccessedThroughProperty("GroupBox27")]
        private GroupBox _GroupBox27;
        /// <summary>
        /// The lowercase names mileria and m3c break the capitalised pattern of the other fields,
        /// but the attribute strings repeat exactly the same spelling. That exact spelling, case
        /// included, is what a lookup of the property by name matches.
        /// </summary>
        [AccessedThroughProperty("mileria")]
        private RadioButton _mileria;
        [AccessedThroughProperty("m3c")]
        private RadioButton _m3c;
        [AccessedThroughProperty("GroupBox26")]
        private GroupBox _GroupBox26;
        [AccessedThroughProperty("TabPage7")]
        private TabPage _TabPage7;
        [AccessedThroughProperty("GroupBox29")]
        private GroupBox _GroupBox29;
        [AccessedThroughProperty("GroupBox25")]
        private GroupBox _GroupBox25;
        [AccessedThroughProperty("TextBox73")]
        private TextBox _TextBox73;
        [AccessedThroughProperty("Label75")]
        private Label _Label75;
        [AccessedThroughProperty("TextBox72")]
        private TextBox _TextBox72;
        [AccessedThroughProperty("Label74")]
        private Label _Label74;
        [AccessedThroughProperty("Button75")]
        private Button _Button75;
        [AccessedThroughProperty("TextBox71")]
        private TextBox _TextBox71;
        [AccessedThroughProperty("Label73")]
        private Label _Label73;
        [AccessedThroughProperty("Button73")]
        private Button _Button73;
        [AccessedThroughProperty("Button72")]
        private Button _Button72;
        [AccessedThroughProperty("Button71")]
        private Button _Button71;
        [AccessedThroughProperty("Button70")]
        private Button _Button70;
        [AccessedThroughProperty("Button69")]
        private Button _Button69;
        [AccessedThroughProperty("Button68")]
        private Button _Button68;
        [AccessedThroughProperty("Button67")]
        private Button _Button67;
        [AccessedThroughProperty("Button66")]
        private Button _Button66;
        [AccessedThroughProperty("Button62")]
        private Button _Button62;
        [AccessedThroughProperty("Button60")]
        private Button _Button60;
        [AccessedThroughProperty("Button18")]
        private Button _Button18;
        [AccessedThroughProperty("Button53")]
        private Button _Button53;
        [AccessedThroughProperty("GroupBox13")]
        private GroupBox _GroupBox13;
        [AccessedThroughProperty("Button50")]
        private Button _Button50;
        [AccessedThroughProperty("Button51")]
        private Button _Button51;
        [AccessedThroughProperty("GroupBox12")]
        private GroupBox _GroupBox12;
        [AccessedThroughProperty("Button49")]
        private Button _Button49;
        [AccessedThroughProperty("Button17")]
        private Button _Button17;
        /// <summary>
        /// Dragging keeps Value between Minimum and Maximum, but assigning an out-of-range Value in
        /// code throws ArgumentOutOfRangeException. Scroll fires only for mouse or keyboard
        /// movement, while ValueChanged also fires for assignments in code, so handlers on
        /// ValueChanged run when the form moves the slider as well.
        /// </summary>
        [AccessedThroughProperty("TrackBar2")]
        private TrackBar _TrackBar2;
        [AccessedThroughProperty("Button40")]
        private Button _Button40;
        [AccessedThroughProperty("Button39")]
        private Button _Button39;
        [AccessedThroughProperty("RadioButton2")]
        private RadioButton _RadioButton2;
        [AccessedThroughProperty("RadioButton1")]
        private RadioButton _RadioButton1;
        [AccessedThroughProperty("Label28")]
        private Label _Label28;
        [AccessedThroughProperty("Button36")]
        private Button _Button36;
        /// <summary>
        /// SmallChange, 1 by default, is the step for the arrow keys. LargeChange, 5 by default, is
        /// the step for Page Up, Page Down and clicks on the track beside the thumb.
        /// </summary>
        [AccessedThroughProperty("TrackBar1")]
        private TrackBar _TrackBar1;
        [AccessedThroughProperty("Button25")]
        private Button _Button25;
        [AccessedThroughProperty("Button24")]
        private Button _Button24;
        [AccessedThroughProperty("Button23")]
        private Button _Button23;
        [AccessedThroughProperty("Button20")]
        private Button _Button20;
        [AccessedThroughProperty("Button19")]
        private Button _Button19;
        [AccessedThroughProperty("PictureBox13")]
        private PictureBox _PictureBox13;
        [AccessedThroughProperty("PictureBox12")]
        private PictureBox _PictureBox12;
        [AccessedThroughProperty("PictureBox11")]
        private PictureBox _PictureBox11;
        [AccessedThroughProperty("GroupBox28")]
        private GroupBox _GroupBox28;
        /// <summary>
        /// If StepperOff and StepperOn are the only radio buttons in their parent, picking one
        /// clears the other. Both start unchecked unless Checked is set on one of them, so code
        /// that reads the pair must handle the state where neither is on.
        /// </summary>
        [AccessedThroughProperty("StepperOff")]
        private RadioButton _StepperOff;
        [AccessedThroughProperty("StepperOn")]
        private RadioButton _StepperOn;
        [AccessedThroughProperty("GroupBox30")]
        private GroupBox _GroupBox30;
        [AccessedThroughProperty("GroupBox38")]
        private GroupBox _GroupBox38;
        [AccessedThroughProperty("SpeedOff")]
        private RadioButton _SpeedOff;
        [AccessedThroughProperty("SpeedON")]
        private RadioButton _SpeedON;
        [AccessedThroughProperty("GroupBox37")]
        private GroupBox _GroupBox37;
        [AccessedThroughProperty("RpmOff")]
        private RadioButton _RpmOff;
        [AccessedThroughProperty("RpmOn")]
        private RadioButton _RpmOn;
        [AccessedThroughProperty("GroupBox36")]
        private GroupBox _GroupBox36;
        [AccessedThroughProperty("PumpOff")]
        private RadioButton _PumpOff;
        [AccessedThroughProperty("PumpOn")]
        private RadioButton _PumpOn;
        [AccessedThroughProperty("GroupBox35")]
        private GroupBox _GroupBox35;
        [AccessedThroughProperty("VInjOff")]
        private RadioButton _VInjOff;
        [AccessedThroughProperty("VInjOn")]
        private RadioButton _VInjOn;
        [AccessedThroughProperty("GroupBox34")]
        private GroupBox _GroupBox34;
        [AccessedThroughProperty("VBobOff")]
        private RadioButton _VBobOff;
        [AccessedThroughProperty("VBobON")]
        private RadioButton _VBobON;
        [AccessedThroughProperty("GroupBox33")]
        private GroupBox _GroupBox33;
        [AccessedThroughProperty("GroupBox32")]
        private GroupBox _GroupBox32;
        [AccessedThroughProperty("HInjOff")]
        private RadioButton _HInjOff;
        [AccessedThroughProperty("HInjON")]
        private RadioButton _HInjON;
        [AccessedThroughProperty("GroupBox31")]
        private GroupBox _GroupBox31;
        [AccessedThroughProperty("HBobOff")]
        private RadioButton _HBobOff;
        [AccessedThroughProperty("HBobOn")]
        private RadioButton _HBobOn;
        /// <summary>
        /// A TrackBar holds only whole numbers, with Minimum 0 and Maximum 10 by default. The
        /// position as a fraction of the range is (Value - Minimum) / (Maximum - Minimum): with the
        /// defaults, a Value of 7 gives 7 / 10, or 0.7. Integer division would give 0, so at least
        /// one operand has to be converted to double first.
        /// </summary>
        [AccessedThroughProperty("TrackBarSpeed")]
        private TrackBar _TrackBarSpeed;
        /// <summary>
        /// The width of the range sets the resolution. With Minimum 0 and Maximum 10, each step is
        /// a tenth of the range, so finer steps need a larger Maximum; a range of 0 to 1000 gives
        /// steps of a thousandth.
        /// </summary>
        [AccessedThroughProperty("TrackBarRpm")]
        private TrackBar _TrackBarRpm;
        [AccessedThroughProperty("GroupBox39")]
        private GroupBox _GroupBox39;
        [AccessedThroughProperty("GroupBox20")]
        private GroupBox _GroupBox20;
        /// <summary>
        /// Numeric text formatted with the current culture may use a comma as the decimal
        /// separator. For example, 1,5 parses as 1.5 under such a culture, but as 15 under the
        /// invariant culture with the default number styles.
        /// </summary>
        [AccessedThroughProperty("TextBox58")]
        private TextBox _TextBox58;
        [AccessedThroughProperty("TextBox60")]
        private TextBox _TextBox60;
        [AccessedThroughProperty("Label71")]
        private Label _Label71;
        [AccessedThroughProperty("TextBox61")]
        private TextBox _TextBox61;
        [AccessedThroughProperty("Label72")]
        private Label _Label72;
        /// <summary>
        /// When ThreeState is true, Checked returns true for both the Checked and the Indeterminate
        /// states, so code that must tell them apart reads CheckState instead.
        /// </summary>
        [AccessedThroughProperty("CheckBox17")]
        private CheckBox _CheckBox17;
        [AccessedThroughProperty("GroupBox19")]
        private GroupBox _GroupBox19;
        [AccessedThroughProperty("TextBox57")]
        private TextBox _TextBox57;
        [AccessedThroughProperty("TextBox56")]
        private TextBox _TextBox56;
        [AccessedThroughProperty("Label69")]
        private Label _Label69;
        /// <summary>
        /// With Style set to Marquee, Value is ignored and the bar only animates. PerformStep adds
        /// Step, 10 by default, to Value and stops at Maximum instead of throwing.
        /// </summary>
        [AccessedThroughProperty("ProgressBar6")]
        private ProgressBar _ProgressBar6;
        [AccessedThroughProperty("TextBox55")]
        private TextBox _TextBox55;
        [AccessedThroughProperty("Label68")]
        private Label _Label68;
        [AccessedThroughProperty("ProgressBar5")]
        private ProgressBar _ProgressBar5;
        [AccessedThroughProperty("TextBox54")]
        private TextBox _TextBox54;
        [AccessedThroughProperty("Label67")]
        private Label _Label67;
        [AccessedThroughProperty("ProgressBar4")]
        private ProgressBar _ProgressBar4;
        [AccessedThroughProperty("CheckBox16")]
        private CheckBox _CheckBox16;
        [AccessedThroughProperty("GroupBox18")]
        private GroupBox _GroupBox18;
        [AccessedThroughProperty("TextBox53")]
        private TextBox _TextBox53;
        [AccessedThroughProperty("CheckBox15")]
        private CheckBox _CheckBox15;
        /// <summary>
        /// With SelectionMode set to MultiSimple or MultiExtended, SelectedIndex reports only one
        /// of the chosen rows; the full set comes from SelectedIndices or SelectedItems.
        /// </summary>
        [AccessedThroughProperty("ListBox5")]
        private ListBox _ListBox5;
        [AccessedThroughProperty("GroupBox17")]
        private GroupBox _GroupBox17;
        [AccessedThroughProperty("PictureBox23")]
        private PictureBox _PictureBox23;
        [AccessedThroughProperty("Label66")]
        private Label _Label66;
        [AccessedThroughProperty("TextBox52")]
        private TextBox _TextBox52;
        [AccessedThroughProperty("Label65")]
        private Label _Label65;
        [AccessedThroughProperty("PictureBox22")]
        private PictureBox _PictureBox22;
        [AccessedThroughProperty("Label64")]
        private Label _Label64;
        [AccessedThroughProperty("TextBox51")]
        private TextBox _TextBox51;
        [AccessedThroughProperty("TextBox50")]
        private TextBox _TextBox50;
        [AccessedThroughProperty("TextBox49")]
        private TextBox _TextBox49;
        [AccessedThroughProperty("TextBox48")]
        private TextBox _TextBox48;
        [AccessedThroughProperty("PictureBox27")]
        private PictureBox _PictureBox27;
        [AccessedThroughProperty("Label51")]
        private Label _Label51;
        [AccessedThroughProperty("Label58")]
        private Label _Label58;
        [AccessedThroughProperty("Label59")]
        private Label _Label59;
        [AccessedThroughProperty("Label61")]
        private Label _Label61;
        [AccessedThroughProperty("Label62")]
        private Label _Label62;
        /// <summary>
        /// MaxLength, 32767 by default, limits only what the user types or pastes; text assigned in
        /// code is not cut to that length.
        /// </summary>
        [AccessedThroughProperty("TextBox47")]
        private TextBox _TextBox47;
        [AccessedThroughProperty("CheckBox14")]
        private CheckBox _CheckBox14;
        [AccessedThroughProperty("GroupBox16")]
        private GroupBox _GroupBox16;
        [AccessedThroughProperty("PictureBox21")]
        private PictureBox _PictureBox21;
        [AccessedThroughProperty("Label63")]
        private Label _Label63;
        [AccessedThroughProperty("PictureBox24")]
        private PictureBox _PictureBox24;
        [AccessedThroughProperty("PictureBox25")]
        private PictureBox _PictureBox25;
        [AccessedThroughProperty("Label57")]
        private Label _Label57;
        [AccessedThroughProperty("Label60")]
        private Label _Label60;
        [AccessedThroughProperty("TextBox46")]
        private TextBox _TextBox46;
        [AccessedThroughProperty("CheckBox13")]
        private CheckBox _CheckBox13;
        [AccessedThroughProperty("GroupBox15")]
        private GroupBox _GroupBox15;
        [AccessedThroughProperty("PictureBox20")]
        private PictureBox _PictureBox20;
        [AccessedThroughProperty("PictureBox19")]
        private PictureBox _PictureBox19;
        [AccessedThroughProperty("PictureBox18")]
        private PictureBox _PictureBox18;
        [AccessedThroughProperty("PictureBox17")]
        private PictureBox _PictureBox17;
        [AccessedThroughProperty("PictureBox16")]
        private PictureBox _PictureBox16;
        [AccessedThroughProperty("Label52")]
        private Label _Label52;
        [AccessedThroughProperty("Label53")]
        private Label _Label53;
        [AccessedThroughProperty("Label54")]
        private Label _Label54;
        [AccessedThroughProperty("Label55")]
        private Label _Label55;
        [AccessedThroughProperty("Label56")]
        private Label _Label56;
        [AccessedThroughProperty("TextBox45")]
        private TextBox _TextBox45;
        [AccessedThroughProperty("CheckBox12")]
        private CheckBox _CheckBox12;
        [AccessedThroughProperty("GroupBox14")]
        private GroupBox _GroupBox14;
        [AccessedThroughProperty("CheckBox11")]
        private CheckBox _CheckBox11;
        /// <summary>
        /// ReadOnly stops user edits but not code, so assigning Text still works. In a multiline
        /// box the Lines property splits Text at line breaks, so a two-line value gives a Lines
        /// array of length 2.
        /// </summary>
        [AccessedThroughProperty("TextBox30")]
        private TextBox _TextBox30;
        [AccessedThroughProperty("CheckBox9")]
        private CheckBox _CheckBox9;
        [AccessedThroughProperty("Label43")]
        private Label _Label43;
        [AccessedThroughProperty("Label44")]
        private Label _Label44;
        [AccessedThroughProperty("Label42")]
        private Label _Label42;
        [AccessedThroughProperty("Label41")]
        private Label _Label41;
        [AccessedThroughProperty("Label40")]
        private Label _Label40;
        [AccessedThroughProperty("TextBox33")]
        private TextBox _TextBox33;
        /// <summary>
        /// With visual styles, the bar animates toward each new Value, so rapid updates can show a
        /// fill that lags behind the number actually set; Value itself changes at once.
        /// </summary>
        [AccessedThroughProperty("ProgressBar3")]
        private ProgressBar _ProgressBar3;
        [AccessedThroughProperty("Label38")]
        private Label _Label38;
        [AccessedThroughProperty("Label37")]
        private Label _Label37;
        [AccessedThroughProperty("Label36")]
        private Label _Label36;
        [AccessedThroughProperty("Label35")]
        private Label _Label35;
        [AccessedThroughProperty("Label34")]
        private Label _Label34;
        [AccessedThroughProperty("Label33")]
        private Label _Label33;
        [AccessedThroughProperty("Label32")]
        private Label _Label32;
        [AccessedThroughProperty("Label31")]
        private Label _Label31;
        [AccessedThroughProperty("PictureBox10")]
        private PictureBox _PictureBox10;
        [AccessedThroughProperty("PictureBox9")]
        private PictureBox _PictureBox9;
        [AccessedThroughProperty("PictureBox8")]
        private PictureBox _PictureBox8;
        [AccessedThroughProperty("PictureBox7")]
        private PictureBox _PictureBox7;
        [AccessedThroughProperty("GroupBox40")]
        private GroupBox _GroupBox40;
        [AccessedThroughProperty("Label99")]
        private Label _Label99;
        /// <summary>
        /// With SizeMode left at Normal, the image is drawn at its own size from the top-left
        /// corner and clipped at the box edges. Zoom scales it to fit while keeping its aspect
        /// ratio, and StretchImage fills the box even if that distorts it.
        /// </summary>
        [AccessedThroughProperty("ClutchPB")]
        private PictureBox _ClutchPB;
        [AccessedThroughProperty("CutOffPB")]
        private PictureBox _CutOffPB;
        [AccessedThroughProperty("Label91")]
        private Label _Label91;
        [AccessedThroughProperty("KillSWPB")]
        private PictureBox _KillSWPB;
        [AccessedThroughProperty("Label93")]
        private Label _Label93;
        [AccessedThroughProperty("TrallingThrottlePB")]
        private PictureBox _TrallingThrottlePB;
        [AccessedThroughProperty("Label98")]
        private Label _Label98;
        [AccessedThroughProperty("GroupBox41")]
        private GroupBox _GroupBox41;
        [AccessedThroughProperty("Label78")]
        private Label _Label78;
        [AccessedThroughProperty("TextBox75")]
        private TextBox _TextBox75;
        [AccessedThroughProperty("Label85")]
        private Label _Label85;
        [AccessedThroughProperty("Label87")]
        private Label _Label87;
        [AccessedThroughProperty("Label88")]
        private Label _Label88;
        [AccessedThroughProperty("EnginePB")]
        private PictureBox _EnginePB;
        [AccessedThroughProperty("IddlingPB")]
        private PictureBox _IddlingPB;
        [AccessedThroughProperty("SideSTANDPB")]
        private PictureBox _SideSTANDPB;
        [AccessedThroughProperty("Label100")]
        private Label _Label100;
        /// <summary>
        /// With AutoCheck on, a click flips Checked and raises CheckedChanged before Click is
        /// raised, so a Click handler already sees the new value. With AutoCheck off, the box
        /// changes only when code sets Checked.
        /// </summary>
        [AccessedThroughProperty("SideStandCB")]
        private CheckBox _SideStandCB;
        [AccessedThroughProperty("GearCB")]
        private CheckBox _GearCB;
        [AccessedThroughProperty("CheckBox27")]
        private CheckBox _CheckBox27;
        [AccessedThroughProperty("TrallingThrottleCB")]
        private CheckBox _TrallingThrottleCB;
        [AccessedThroughProperty("IddlingCB")]
        private CheckBox _IddlingCB;
        [AccessedThroughProperty("EngineCB")]
        private CheckBox _EngineCB;
        [AccessedThroughProperty("ClutchCB")]
        private CheckBox _ClutchCB;
        [AccessedThroughProperty("KillSWCB")]
        private CheckBox _KillSWCB;
        [AccessedThroughProperty("ScramblerCB")]
        private CheckBox _ScramblerCB;
        [AccessedThroughProperty("Button77")]
        private Button _Button77;
        [AccessedThroughProperty("TextBox74")]
        private TextBox _TextBox74;
        [AccessedThroughProperty("GroupBox43")]
        private GroupBox _GroupBox43;
        /// <summary>
        /// Each On and Off button holds its own Checked value. Only a shared parent with AutoCheck
        /// on keeps both from being true, and in that case code that sets Checked on one also
        /// clears the other.
        /// </summary>
        [AccessedThroughProperty("FAN2Off")]
        private RadioButton _FAN2Off;
        [AccessedThroughProperty("FAN2ON")]
        private RadioButton _FAN2ON;
        [AccessedThroughProperty("GroupBox42")]
        private GroupBox _GroupBox42;
        [AccessedThroughProperty("Fan1Off")]
        private RadioButton _Fan1Off;
        [AccessedThroughProperty("Fan1On")]
        private RadioButton _Fan1On;
        [AccessedThroughProperty("GroupBox46")]
        private GroupBox _GroupBox46;
        [AccessedThroughProperty("LampOff")]
        private RadioButton _LampOff;
        [AccessedThroughProperty("LampOn")]
        private RadioButton _LampOn;
        [AccessedThroughProperty("GroupBox45")]
        private GroupBox _GroupBox45;
        [AccessedThroughProperty("TempOff")]
        private RadioButton _TempOff;
        [AccessedThroughProperty("TempOn")]
        private RadioButton _TempOn;
        [AccessedThroughProperty("GroupBox44")]
        private GroupBox _GroupBox44;
        [AccessedThroughProperty("CanisterOff")]
        private RadioButton _CanisterOff;
        [AccessedThroughProperty("CanisterOn")]
        private RadioButton _CanisterOn;
        [AccessedThroughProperty("Label80")]
        private Label _Label80;
        [AccessedThroughProperty("Label79")]
        private Label _Label79;
        [AccessedThroughProperty("OilOff")]
        private RadioButton _OilOff;
        [AccessedThroughProperty("OilOn")]
        private RadioButton _OilOn;
        [AccessedThroughProperty("GroupBox47")]
        private GroupBox _GroupBox47;
        [AccessedThroughProperty("RadioButton6")]
        private RadioButton _RadioButton6;
        [AccessedThroughProperty("RadioButton7")]
        private RadioButton _RadioButton7;
        /// <summary>
        /// If RBErreur, RbDown, RBUP and RBOff share one parent, checking any of them clears the
        /// other three, so only one state can show at a time once one is chosen. Any further radio
        /// button placed in the same parent joins that exclusive set.
        /// </summary>
        [AccessedThroughProperty("RBErreur")]
        private RadioButton _RBErreur;
        [AccessedThroughProperty("RbDown")]
        private RadioButton _RbDown;
        [AccessedThroughProperty("RBUP")]
        private RadioButton _RBUP;
        [AccessedThroughProperty("RBOff")]
        private RadioButton _RBOff;
        /// <summary>
        /// Setting Enabled to false greys the button and blocks Click from both the mouse and the
        /// keyboard until it is enabled again.
        /// </summary>
        [AccessedThroughProperty("Button78")]
        private Button _Button78;
        [AccessedThroughProperty("Button79")]
        private Button _Button79;
        [AccessedThroughProperty("GroupBox48")]
        private GroupBox _GroupBox48;
        [AccessedThroughProperty("Superlistbox2")]
        private Superlistbox _Superlistbox2;
        [AccessedThroughProperty("Label81")]
        private Label _Label81;
        [AccessedThroughProperty("GroupBox49")]
        private GroupBox _GroupBox49;
        [AccessedThroughProperty("CheckBox28")]
        private CheckBox _CheckBox28;
        [AccessedThroughProperty("Label82")]
        private Label _Label82;
        [AccessedThroughProperty("GroupBox52")]
        private GroupBox _GroupBox52;
        [AccessedThroughProperty("Label83")]
        private Label _Label83;
        [AccessedThroughProperty("Superlistbox3")]
        private Superlistbox _Superlistbox3;
        [AccessedThroughProperty("Label84")]
        private Label _Label84;
        [AccessedThroughProperty("GroupBox54")]
        private GroupBox _GroupBox54;
        [AccessedThroughProperty("CheckBox31")]
        private CheckBox _CheckBox31;
        [AccessedThroughProperty("Label90")]
        private Label _Label90;
        [AccessedThroughProperty("Superlistbox5")]
        private Superlistbox _Superlistbox5;
        [AccessedThroughProperty("Label92")]
        private Label _Label92;
        [AccessedThroughProperty("GroupBox53")]
        private GroupBox _GroupBox53;
        [AccessedThroughProperty("CheckBox30")]
        private CheckBox _CheckBox30;
        [AccessedThroughProperty("Label86")]
        private Label _Label86;
        [AccessedThroughProperty("Superlistbox4")]
        private Superlistbox _Superlistbox4;
        [AccessedThroughProperty("Label89")]
        private Label _Label89;
        [AccessedThroughProperty("CheckBox29")]
        private CheckBox _CheckBox29;
        [AccessedThroughProperty("TextBox76")]
        private TextBox _TextBox76;
        [AccessedThroughProperty("Button80")]
        private Button _Button80;
        [AccessedThroughProperty("Button57")]
        private Button _Button57;
        [AccessedThroughProperty("Superlistbox6")]
        private Superlistbox _Superlistbox6;
        [AccessedThroughProperty("Superlistbox7")]
        private Superlistbox _Superlistbox7;
        [AccessedThroughProperty("Superlistbox10")]
        private Superlistbox _Superlistbox10;
        [AccessedThroughProperty("Superlistbox9")]
        private Superlistbox _Superlistbox9;
        [AccessedThroughProperty("Superlistbox8")]
        private Superlistbox _Superlistbox8;
        [AccessedThroughProperty("Button82")]
        private Button _Button82;
        /// <summary>
        /// Colouring text works through the selection: SelectionStart and SelectionLength pick a
        /// range, and SelectionColor applies to that range. Putting the selection at TextLength,
        /// setting SelectionColor and then appending gives the new text that colour without
        /// changing earlier text.
        /// </summary>
        [AccessedThroughProperty("RichTextBox2")]
        private RichTextBox _RichTextBox2;
        [AccessedThroughProperty("Button81")]
        private Button _Button81;
        [AccessedThroughProperty("Button83")]
        private Button _Button83;
        [AccessedThroughProperty("Button84")]
        private Button _Button84;
        [AccessedThroughProperty("Button85")]
        private Button _Button85;
        [AccessedThroughProperty("Button86")]
        private Button _Button86;
        [AccessedThroughProperty("Button87")]
        private Button _Button87;
        [AccessedThroughProperty("Button88")]
        private Button _Button88;
        [AccessedThroughProperty("Button89")]
        private Button _Button89;
        [AccessedThroughProperty("Button90")]
        private Button _Button90;
        [AccessedThroughProperty("CheckBox32")]
        private CheckBox _CheckBox32;
        [AccessedThroughProperty("TextBox77")]
        private TextBox _TextBox77;
        [AccessedThroughProperty("Button91")]
        private Button _Button91;
        [AccessedThroughProperty("TextBox78")]
        private TextBox _TextBox78;
        [AccessedThroughProperty("RBCustom")]
        private RadioButton _RBCustom;
        /// <summary>
        /// AliveTimer is a System.Windows.Forms.Timer like the others. It starts with Enabled false
        /// and Interval 100 ms, so it raises Tick only after Start is called or Enabled is set, and
        /// Stop halts further ticks without resetting Interval.
        /// </summary>
        [AccessedThroughProperty("AliveTimer")]
        private Timer _AliveTimer;
        [AccessedThroughProperty("Label94")]
        private Label _Label94;
        [AccessedThroughProperty("Button92")]
        private Button _Button92;
        [AccessedThroughProperty("Button94")]
        private Button _Button94;
        [AccessedThroughProperty("Button93")]
        private Button _Button93;
        [AccessedThroughProperty("Button96")]
        private Button _Button96;
        [AccessedThroughProperty("Button95")]
        private Button _Button95;
        [AccessedThroughProperty("GroupBox50")]
        private GroupBox _GroupBox50;
        [AccessedThroughProperty("RbliComm")]
        private TextBox _RbliComm;
        [AccessedThroughProperty("RbliButton")]
        private Button _RbliButton;
        [AccessedThroughProperty("rbliTxtCon")]
        private TextBox _rbliTxtCon;
        /// <summary>
        /// Assigning Text replaces the whole content and puts the caret at the start, while
        /// AppendText keeps the earlier text and scrolls to the end.
        /// </summary>
        [AccessedThroughProperty("rblitxt")]
        private TextBox _rblitxt;
        [AccessedThroughProperty("Label95")]
        private Label _Label95;
        /// <summary>
        /// RbliListBox is declared as Superlistbox, not as ListBox, despite its name.
        /// </summary>
        [AccessedThroughProperty("RbliListBox")]
        private Superlistbox _RbliListBox;
        [AccessedThroughProperty("Button97")]
        private Button _Button97;
        [AccessedThroughProperty("Button98")]
        private Button _Button98;
        [AccessedThroughProperty("Button99")]
        private Button _Button99;
        [AccessedThroughProperty("Button100")]
        private Button _Button100;
        [AccessedThroughProperty("Button101")]
        private Button _Button101;
        [AccessedThroughProperty("Button102")]
        private Button _Button102;
        [AccessedThroughProperty("Button103")]
        private Button _Button103;
        [AccessedThroughProperty("GroupBox51")]
        private GroupBox _GroupBox51;
        [AccessedThroughProperty("Button104")]
        private Button _Button104;
        /// <summary>
        /// Unlike radio buttons, check boxes never clear each other, so CHKBINIT, CHKB7E2 and
        /// CHKB7E3 can all be checked at once. Any rule that only one of them may be set has to be
        /// enforced in code.
        /// </summary>
        [AccessedThroughProperty("CHKBINIT")]
        private CheckBox _CHKBINIT;
        [AccessedThroughProperty("CHKB7E2")]
        private CheckBox _CHKB7E2;
        [AccessedThroughProperty("CHKB7E3")]
        private CheckBox _CHKB7E3;
        [AccessedThroughProperty("Button106")]
        private Button _Button106;
        [AccessedThroughProperty("Button105")]
        private Button _Button105;
        [AccessedThroughProperty("PictureBox28")]
        private PictureBox _PictureBox28;
        [AccessedThroughProperty("Label96")]
        private Label _Label96;
        /// <summary>
        /// Enter on the form clicks a button that lacks focus only if it is the form's
        /// AcceptButton, and Escape only if it is the CancelButton; otherwise only focus plus Space
        /// or Enter, or a mouse click, reaches it.
        /// </summary>
        [AccessedThroughProperty("Button107")]
        private Button _Button107;
        [AccessedThroughProperty("Button108")]
        private Button _Button108;
        /// <summary>
        /// A Microsoft.VisualBasic.Collection numbers its items from 1, not 0, so index 0 matches
        /// no item. Add with a key that is already present throws ArgumentException, and key
        /// matching ignores case, so the keys Abc and ABC collide. SpecialName only flags the
        /// member for special treatment by the runtime or tools and does not change how C# reads or
        /// writes it.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialName]
        private Microsoft.VisualBasic.Collection d;
    }
}
