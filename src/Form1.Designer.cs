namespace TalneDex
{
    public partial class Form1 : global::System.Windows.Forms.Form
    {
        internal virtual global::System.Windows.Forms.GroupBox GroupBox18
        {
            get
            {
                return _GroupBox18;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox18 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox53
        {
            get
            {
                return _TextBox53;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox53 = value;
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox15
        {
            get
            {
                return _CheckBox15;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = CheckBox15_CheckedChanged;
                var checkBox = _CheckBox15;
                if (checkBox != null)
                {
                    checkBox.CheckedChanged -= handler;
                }

                _CheckBox15 = value;

                checkBox = _CheckBox15;
                if (checkBox != null)
                {
                    checkBox.CheckedChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.ListBox ListBox5
        {
            get
            {
                return _ListBox5;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ListBox5 = value;
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox17
        {
            get
            {
                return _GroupBox17;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox17 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox23
        {
            get
            {
                return _PictureBox23;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox23 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label66
        {
            get
            {
                return _Label66;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label66 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox52
        {
            get
            {
                return _TextBox52;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox52 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label65
        {
            get
            {
                return _Label65;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label65 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox22
        {
            get
            {
                return _PictureBox22;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox22 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label64
        {
            get
            {
                return _Label64;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label64 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox51
        {
            get
            {
                return _TextBox51;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox51 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox50
        {
            get
            {
                return _TextBox50;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox50 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox49
        {
            get
            {
                return _TextBox49;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox49 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox48
        {
            get
            {
                return _TextBox48;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox48 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox27
        {
            get
            {
                return _PictureBox27;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox27 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label51
        {
            get
            {
                return _Label51;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label51 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label58
        {
            get
            {
                return _Label58;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label58 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label59
        {
            get
            {
                return _Label59;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label59 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label61
        {
            get
            {
                return _Label61;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label61 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label62
        {
            get
            {
                return _Label62;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label62 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox47
        {
            get
            {
                return _TextBox47;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TextBox47_TextChanged;
                var textBox = _TextBox47;
                if (textBox != null)
                {
                    textBox.TextChanged -= handler;
                }

                _TextBox47 = value;

                textBox = _TextBox47;
                if (textBox != null)
                {
                    textBox.TextChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox14
        {
            get
            {
                return _CheckBox14;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _CheckBox14 = value;
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox16
        {
            get
            {
                return _GroupBox16;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox16 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox21
        {
            get
            {
                return _PictureBox21;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox21 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label63
        {
            get
            {
                return _Label63;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label63 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox24
        {
            get
            {
                return _PictureBox24;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox24 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox25
        {
            get
            {
                return _PictureBox25;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox25 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label57
        {
            get
            {
                return _Label57;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label57 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label60
        {
            get
            {
                return _Label60;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label60 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox46
        {
            get
            {
                return _TextBox46;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TextBox46_TextChanged;
                var textBox = _TextBox46;
                if (textBox != null)
                {
                    textBox.TextChanged -= handler;
                }

                _TextBox46 = value;

                textBox = _TextBox46;
                if (textBox != null)
                {
                    textBox.TextChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox13
        {
            get
            {
                return _CheckBox13;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _CheckBox13 = value;
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox15
        {
            get
            {
                return _GroupBox15;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox15 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox20
        {
            get
            {
                return _PictureBox20;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox20 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox19
        {
            get
            {
                return _PictureBox19;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox19 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox18
        {
            get
            {
                return _PictureBox18;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox18 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox17
        {
            get
            {
                return _PictureBox17;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox17 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox16
        {
            get
            {
                return _PictureBox16;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox16 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label52
        {
            get
            {
                return _Label52;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label52 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label53
        {
            get
            {
                return _Label53;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label53 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label54
        {
            get
            {
                return _Label54;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label54 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label55
        {
            get
            {
                return _Label55;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label55 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label56
        {
            get
            {
                return _Label56;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label56 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox45
        {
            get
            {
                return _TextBox45;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TextBox45_TextChanged;
                var textBox = _TextBox45;
                if (textBox != null)
                {
                    textBox.TextChanged -= handler;
                }

                _TextBox45 = value;

                textBox = _TextBox45;
                if (textBox != null)
                {
                    textBox.TextChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox12
        {
            get
            {
                return _CheckBox12;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _CheckBox12 = value;
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox14
        {
            get
            {
                return _GroupBox14;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox14 = value;
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox11
        {
            get
            {
                return _CheckBox11;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _CheckBox11 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox30
        {
            get
            {
                return _TextBox30;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler handler = TextBox30_TextChanged;
                var textBox = _TextBox30;
                if (textBox != null)
                {
                    textBox.TextChanged -= handler;
                }
                _TextBox30 = value;

                textBox = _TextBox30;
                if (textBox != null)
                {
                    textBox.TextChanged += handler;
                }
            }
        }

        internal virtual global::System.Windows.Forms.CheckBox CheckBox9
        {
            get
            {
                return _CheckBox9;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _CheckBox9 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label43
        {
            get
            {
                return _Label43;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label43 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label44
        {
            get
            {
                return _Label44;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label44 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label42
        {
            get
            {
                return _Label42;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label42 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label41
        {
            get
            {
                return _Label41;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label41 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label40
        {
            get
            {
                return _Label40;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label40 = value;
            }
        }

        internal virtual global::System.Windows.Forms.TextBox TextBox33
        {
            get
            {
                return _TextBox33;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox33 = value;
            }
        }

        internal virtual global::System.Windows.Forms.ProgressBar ProgressBar3
        {
            get
            {
                return _ProgressBar3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ProgressBar3 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label38
        {
            get
            {
                return _Label38;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label38 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label37
        {
            get
            {
                return _Label37;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label37 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label36
        {
            get
            {
                return _Label36;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label36 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label35
        {
            get
            {
                return _Label35;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label35 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label34
        {
            get
            {
                return _Label34;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label34 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label33
        {
            get
            {
                return _Label33;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label33 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label32
        {
            get
            {
                return _Label32;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label32 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label31
        {
            get
            {
                return _Label31;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label31 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox10
        {
            get
            {
                return _PictureBox10;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox10 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox9
        {
            get
            {
                return _PictureBox9;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox9 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox8
        {
            get
            {
                return _PictureBox8;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox8 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox PictureBox7
        {
            get
            {
                return _PictureBox7;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox7 = value;
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox40
        {
            get
            {
                return _GroupBox40;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox40 = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label99
        {
            get
            {
                return _Label99;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label99 = value;
            }
        }

        internal virtual global::System.Windows.Forms.PictureBox ClutchPB
        {
            get
            {
                return _ClutchPB;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ClutchPB = value;
            }
        }
        internal virtual global::System.Windows.Forms.PictureBox CutOffPB
        {
            get
            {
                return _CutOffPB;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _CutOffPB = value;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label91
        {
            get
            {
                return _Label91;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label91 = value;
            }
        }

        /// <summary>
        /// The form opens locked: myButtons sets the registration-gated controls from jpl, which
        /// nothing sets at start. ComboBox1 lists the machine's serial ports.
        /// </summary>
        public Form1()
        {
            Resize += Form1_Resize;
            InitializeComponent();
            ComboBox1.Items.AddRange(global::System.IO.Ports.SerialPort.GetPortNames());
            myButtons();
        }

        /// <summary>
        /// Builds the window: the six pages of TabControl1 with the controls that the code looks up
        /// or binds, the status strip, the serial port and the timers. Every control is assigned
        /// through its property, so the property wires its handlers.
        /// </summary>
        [global::System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            components = new global::System.ComponentModel.Container();
            Label1 = new global::System.Windows.Forms.Label();
            ComboBox1 = new global::System.Windows.Forms.ComboBox();
            TabControl1 = new global::System.Windows.Forms.TabControl();
            GroupBox11 = new global::System.Windows.Forms.GroupBox();
            CheckBox2 = new global::System.Windows.Forms.CheckBox();
            GroupBox8 = new global::System.Windows.Forms.GroupBox();
            TextBox24 = new global::System.Windows.Forms.TextBox();
            GroupBox1 = new global::System.Windows.Forms.GroupBox();
            CheckBox1 = new global::System.Windows.Forms.CheckBox();
            GroupBox2 = new global::System.Windows.Forms.GroupBox();
            TextBox17 = new global::System.Windows.Forms.TextBox();
            GroupBox3 = new global::System.Windows.Forms.GroupBox();
            TextBox18 = new global::System.Windows.Forms.TextBox();
            GroupBox4 = new global::System.Windows.Forms.GroupBox();
            TextBox19 = new global::System.Windows.Forms.TextBox();
            TextBox20 = new global::System.Windows.Forms.TextBox();
            CheckBox3 = new global::System.Windows.Forms.CheckBox();
            GroupBox9 = new global::System.Windows.Forms.GroupBox();
            TextBox23 = new global::System.Windows.Forms.TextBox();
            GroupBox10 = new global::System.Windows.Forms.GroupBox();
            TextBox25 = new global::System.Windows.Forms.TextBox();
            GroupBox49 = new global::System.Windows.Forms.GroupBox();
            CheckBox28 = new global::System.Windows.Forms.CheckBox();
            Superlistbox7 = new Superlistbox();
            Label82 = new global::System.Windows.Forms.Label();
            Label81 = new global::System.Windows.Forms.Label();
            GroupBox52 = new global::System.Windows.Forms.GroupBox();
            CheckBox29 = new global::System.Windows.Forms.CheckBox();
            Superlistbox8 = new Superlistbox();
            Label83 = new global::System.Windows.Forms.Label();
            Label84 = new global::System.Windows.Forms.Label();
            GroupBox53 = new global::System.Windows.Forms.GroupBox();
            CheckBox30 = new global::System.Windows.Forms.CheckBox();
            Superlistbox9 = new Superlistbox();
            Label86 = new global::System.Windows.Forms.Label();
            Label89 = new global::System.Windows.Forms.Label();
            GroupBox54 = new global::System.Windows.Forms.GroupBox();
            CheckBox31 = new global::System.Windows.Forms.CheckBox();
            Superlistbox10 = new Superlistbox();
            Label90 = new global::System.Windows.Forms.Label();
            Label92 = new global::System.Windows.Forms.Label();
            GroupBox5 = new global::System.Windows.Forms.GroupBox();
            Button34 = new global::System.Windows.Forms.Button();
            Button98 = new global::System.Windows.Forms.Button();
            Button99 = new global::System.Windows.Forms.Button();
            Button101 = new global::System.Windows.Forms.Button();
            Button102 = new global::System.Windows.Forms.Button();
            Button103 = new global::System.Windows.Forms.Button();
            Button92 = new global::System.Windows.Forms.Button();
            Button100 = new global::System.Windows.Forms.Button();
            Label29 = new global::System.Windows.Forms.Label();
            GroupBox6 = new global::System.Windows.Forms.GroupBox();
            Button31 = new global::System.Windows.Forms.Button();
            Button32 = new global::System.Windows.Forms.Button();
            Button35 = new global::System.Windows.Forms.Button();
            PictureBox6 = new global::System.Windows.Forms.PictureBox();
            ListBox1 = new global::System.Windows.Forms.ListBox();
            GroupBox7 = new global::System.Windows.Forms.GroupBox();
            CheckBox4 = new global::System.Windows.Forms.CheckBox();
            CheckBox6 = new global::System.Windows.Forms.CheckBox();
            CheckBox5 = new global::System.Windows.Forms.CheckBox();
            CheckBox7 = new global::System.Windows.Forms.CheckBox();
            Label18 = new global::System.Windows.Forms.Label();
            Label20 = new global::System.Windows.Forms.Label();
            Label22 = new global::System.Windows.Forms.Label();
            Label24 = new global::System.Windows.Forms.Label();
            Button28 = new global::System.Windows.Forms.Button();
            GroupBox24 = new global::System.Windows.Forms.GroupBox();
            Button13 = new global::System.Windows.Forms.Button();
            Button14 = new global::System.Windows.Forms.Button();
            Button15 = new global::System.Windows.Forms.Button();
            Button16 = new global::System.Windows.Forms.Button();
            Button22 = new global::System.Windows.Forms.Button();
            Button80 = new global::System.Windows.Forms.Button();
            Button81 = new global::System.Windows.Forms.Button();
            Button87 = new global::System.Windows.Forms.Button();
            PictureBox2 = new global::System.Windows.Forms.PictureBox();
            PictureBox5 = new global::System.Windows.Forms.PictureBox();
            PictureBox14 = new global::System.Windows.Forms.PictureBox();
            PictureBox15 = new global::System.Windows.Forms.PictureBox();
            GroupBox23 = new global::System.Windows.Forms.GroupBox();
            Button17 = new global::System.Windows.Forms.Button();
            Button18 = new global::System.Windows.Forms.Button();
            Button39 = new global::System.Windows.Forms.Button();
            Button40 = new global::System.Windows.Forms.Button();
            Button45 = new global::System.Windows.Forms.Button();
            Button46 = new global::System.Windows.Forms.Button();
            Button47 = new global::System.Windows.Forms.Button();
            Button49 = new global::System.Windows.Forms.Button();
            Button50 = new global::System.Windows.Forms.Button();
            Button51 = new global::System.Windows.Forms.Button();
            Button52 = new global::System.Windows.Forms.Button();
            Button53 = new global::System.Windows.Forms.Button();
            Button57 = new global::System.Windows.Forms.Button();
            Button61 = new global::System.Windows.Forms.Button();
            Button62 = new global::System.Windows.Forms.Button();
            Button63 = new global::System.Windows.Forms.Button();
            Button64 = new global::System.Windows.Forms.Button();
            Button65 = new global::System.Windows.Forms.Button();
            Button66 = new global::System.Windows.Forms.Button();
            Button67 = new global::System.Windows.Forms.Button();
            Button68 = new global::System.Windows.Forms.Button();
            Button69 = new global::System.Windows.Forms.Button();
            Button70 = new global::System.Windows.Forms.Button();
            Button71 = new global::System.Windows.Forms.Button();
            Button72 = new global::System.Windows.Forms.Button();
            Button73 = new global::System.Windows.Forms.Button();
            Button74 = new global::System.Windows.Forms.Button();
            Button75 = new global::System.Windows.Forms.Button();
            Button76 = new global::System.Windows.Forms.Button();
            Button85 = new global::System.Windows.Forms.Button();
            GroupBox29 = new global::System.Windows.Forms.GroupBox();
            GroupBox42 = new global::System.Windows.Forms.GroupBox();
            Fan1On = new global::System.Windows.Forms.RadioButton();
            Fan1Off = new global::System.Windows.Forms.RadioButton();
            GroupBox43 = new global::System.Windows.Forms.GroupBox();
            FAN2ON = new global::System.Windows.Forms.RadioButton();
            FAN2Off = new global::System.Windows.Forms.RadioButton();
            GroupBox36 = new global::System.Windows.Forms.GroupBox();
            PumpOn = new global::System.Windows.Forms.RadioButton();
            PumpOff = new global::System.Windows.Forms.RadioButton();
            GroupBox35 = new global::System.Windows.Forms.GroupBox();
            VInjOn = new global::System.Windows.Forms.RadioButton();
            VInjOff = new global::System.Windows.Forms.RadioButton();
            GroupBox32 = new global::System.Windows.Forms.GroupBox();
            HInjON = new global::System.Windows.Forms.RadioButton();
            HInjOff = new global::System.Windows.Forms.RadioButton();
            GroupBox34 = new global::System.Windows.Forms.GroupBox();
            VBobON = new global::System.Windows.Forms.RadioButton();
            VBobOff = new global::System.Windows.Forms.RadioButton();
            GroupBox31 = new global::System.Windows.Forms.GroupBox();
            HBobOn = new global::System.Windows.Forms.RadioButton();
            HBobOff = new global::System.Windows.Forms.RadioButton();
            GroupBox46 = new global::System.Windows.Forms.GroupBox();
            LampOn = new global::System.Windows.Forms.RadioButton();
            LampOff = new global::System.Windows.Forms.RadioButton();
            GroupBox45 = new global::System.Windows.Forms.GroupBox();
            TempOn = new global::System.Windows.Forms.RadioButton();
            TempOff = new global::System.Windows.Forms.RadioButton();
            GroupBox33 = new global::System.Windows.Forms.GroupBox();
            OilOn = new global::System.Windows.Forms.RadioButton();
            OilOff = new global::System.Windows.Forms.RadioButton();
            GroupBox44 = new global::System.Windows.Forms.GroupBox();
            CanisterOn = new global::System.Windows.Forms.RadioButton();
            CanisterOff = new global::System.Windows.Forms.RadioButton();
            GroupBox28 = new global::System.Windows.Forms.GroupBox();
            StepperOn = new global::System.Windows.Forms.RadioButton();
            StepperOff = new global::System.Windows.Forms.RadioButton();
            GroupBox37 = new global::System.Windows.Forms.GroupBox();
            RpmOn = new global::System.Windows.Forms.RadioButton();
            RpmOff = new global::System.Windows.Forms.RadioButton();
            TrackBarRpm = new global::System.Windows.Forms.TrackBar();
            GroupBox38 = new global::System.Windows.Forms.GroupBox();
            SpeedON = new global::System.Windows.Forms.RadioButton();
            SpeedOff = new global::System.Windows.Forms.RadioButton();
            TrackBarSpeed = new global::System.Windows.Forms.TrackBar();
            Label28 = new global::System.Windows.Forms.Label();
            Button19 = new global::System.Windows.Forms.Button();
            Button20 = new global::System.Windows.Forms.Button();
            Button23 = new global::System.Windows.Forms.Button();
            Button24 = new global::System.Windows.Forms.Button();
            Button25 = new global::System.Windows.Forms.Button();
            Button36 = new global::System.Windows.Forms.Button();
            GroupBox30 = new global::System.Windows.Forms.GroupBox();
            GroupBox47 = new global::System.Windows.Forms.GroupBox();
            RBUP = new global::System.Windows.Forms.RadioButton();
            RbDown = new global::System.Windows.Forms.RadioButton();
            RBErreur = new global::System.Windows.Forms.RadioButton();
            RBOff = new global::System.Windows.Forms.RadioButton();
            RBCustom = new global::System.Windows.Forms.RadioButton();
            TextBox78 = new global::System.Windows.Forms.TextBox();
            Button78 = new global::System.Windows.Forms.Button();
            Button79 = new global::System.Windows.Forms.Button();
            GroupBox39 = new global::System.Windows.Forms.GroupBox();
            GroupBox14 = new global::System.Windows.Forms.GroupBox();
            CheckBox11 = new global::System.Windows.Forms.CheckBox();
            TextBox30 = new global::System.Windows.Forms.TextBox();
            GroupBox15 = new global::System.Windows.Forms.GroupBox();
            CheckBox12 = new global::System.Windows.Forms.CheckBox();
            TextBox45 = new global::System.Windows.Forms.TextBox();
            GroupBox17 = new global::System.Windows.Forms.GroupBox();
            CheckBox13 = new global::System.Windows.Forms.CheckBox();
            TextBox46 = new global::System.Windows.Forms.TextBox();
            GroupBox16 = new global::System.Windows.Forms.GroupBox();
            CheckBox14 = new global::System.Windows.Forms.CheckBox();
            TextBox47 = new global::System.Windows.Forms.TextBox();
            GroupBox19 = new global::System.Windows.Forms.GroupBox();
            CheckBox16 = new global::System.Windows.Forms.CheckBox();
            TextBox57 = new global::System.Windows.Forms.TextBox();
            GroupBox20 = new global::System.Windows.Forms.GroupBox();
            CheckBox17 = new global::System.Windows.Forms.CheckBox();
            TextBox58 = new global::System.Windows.Forms.TextBox();
            GroupBox18 = new global::System.Windows.Forms.GroupBox();
            CheckBox15 = new global::System.Windows.Forms.CheckBox();
            ListBox5 = new global::System.Windows.Forms.ListBox();
            TextBox53 = new global::System.Windows.Forms.TextBox();
            Button83 = new global::System.Windows.Forms.Button();
            GroupBox40 = new global::System.Windows.Forms.GroupBox();
            GearCB = new global::System.Windows.Forms.CheckBox();
            SideStandCB = new global::System.Windows.Forms.CheckBox();
            SideSTANDPB = new global::System.Windows.Forms.PictureBox();
            KillSWCB = new global::System.Windows.Forms.CheckBox();
            KillSWPB = new global::System.Windows.Forms.PictureBox();
            ClutchCB = new global::System.Windows.Forms.CheckBox();
            ClutchPB = new global::System.Windows.Forms.PictureBox();
            EngineCB = new global::System.Windows.Forms.CheckBox();
            EnginePB = new global::System.Windows.Forms.PictureBox();
            IddlingCB = new global::System.Windows.Forms.CheckBox();
            IddlingPB = new global::System.Windows.Forms.PictureBox();
            TrallingThrottleCB = new global::System.Windows.Forms.CheckBox();
            TrallingThrottlePB = new global::System.Windows.Forms.PictureBox();
            CheckBox27 = new global::System.Windows.Forms.CheckBox();
            CutOffPB = new global::System.Windows.Forms.PictureBox();
            GroupBox12 = new global::System.Windows.Forms.GroupBox();
            TextBox77 = new global::System.Windows.Forms.TextBox();
            Button91 = new global::System.Windows.Forms.Button();
            GroupBox13 = new global::System.Windows.Forms.GroupBox();
            Button21 = new global::System.Windows.Forms.Button();
            Button90 = new global::System.Windows.Forms.Button();
            Button97 = new global::System.Windows.Forms.Button();
            Button88 = new global::System.Windows.Forms.Button();
            Button89 = new global::System.Windows.Forms.Button();
            Button95 = new global::System.Windows.Forms.Button();
            Button96 = new global::System.Windows.Forms.Button();
            GroupBox25 = new global::System.Windows.Forms.GroupBox();
            TextBox1 = new global::System.Windows.Forms.TextBox();
            Button33 = new global::System.Windows.Forms.Button();
            TextBox28 = new global::System.Windows.Forms.TextBox();
            Button30 = new global::System.Windows.Forms.Button();
            TextBox26 = new global::System.Windows.Forms.TextBox();
            Button27 = new global::System.Windows.Forms.Button();
            TextBox21 = new global::System.Windows.Forms.TextBox();
            TextBox16 = new global::System.Windows.Forms.TextBox();
            TextBox15 = new global::System.Windows.Forms.TextBox();
            TextBox59 = new global::System.Windows.Forms.TextBox();
            TextBox14 = new global::System.Windows.Forms.TextBox();
            Button12 = new global::System.Windows.Forms.Button();
            TextBox22 = new global::System.Windows.Forms.TextBox();
            Button26 = new global::System.Windows.Forms.Button();
            CheckBox8 = new global::System.Windows.Forms.CheckBox();
            TextBox29 = new global::System.Windows.Forms.TextBox();
            Button105 = new global::System.Windows.Forms.Button();
            Button106 = new global::System.Windows.Forms.Button();
            Button108 = new global::System.Windows.Forms.Button();
            RichTextBox1 = new global::System.Windows.Forms.RichTextBox();
            TabPage1 = new global::System.Windows.Forms.TabPage();
            TabPage2 = new global::System.Windows.Forms.TabPage();
            TabPage3 = new global::System.Windows.Forms.TabPage();
            TabPage4 = new global::System.Windows.Forms.TabPage();
            TabPage5 = new global::System.Windows.Forms.TabPage();
            TabPage6 = new global::System.Windows.Forms.TabPage();
            StatusStrip1 = new global::System.Windows.Forms.StatusStrip();
            Tslabel1 = new global::System.Windows.Forms.ToolStripStatusLabel();
            SerialPort1 = new global::System.IO.Ports.SerialPort(components);
            Timer1 = new global::System.Windows.Forms.Timer(components);
            Timer2 = new global::System.Windows.Forms.Timer(components);
            Timer3 = new global::System.Windows.Forms.Timer(components);
            Timer4 = new global::System.Windows.Forms.Timer(components);
            Timer5 = new global::System.Windows.Forms.Timer(components);
            Timer6 = new global::System.Windows.Forms.Timer(components);
            AliveTimer = new global::System.Windows.Forms.Timer(components);
            // Superlistbox1, Superlistbox6, GroupBox50, PictureBox1, Button82 and Button94 are bound
            // by the code but hold nothing it uses: made so that their handlers are wired, not shown.
            Superlistbox1 = new Superlistbox();
            Superlistbox6 = new Superlistbox();
            GroupBox50 = new global::System.Windows.Forms.GroupBox();
            PictureBox1 = new global::System.Windows.Forms.PictureBox();
            Button82 = new global::System.Windows.Forms.Button();
            Button94 = new global::System.Windows.Forms.Button();
            SuspendLayout();
            TabControl1.SuspendLayout();
            Put(this, Label1, 6, 6, 90, 23, "Adapter port:");
            Put(this, ComboBox1, 102, 6, 200, 23, "");
            Put(this, TabControl1, 6, 35, 1000, 640, "");
            Put(TabPage1, GroupBox11, 6, 6, 200, 54, "Polling");
            Put(GroupBox11, CheckBox2, 8, 20, 170, 24, "Poll live data");
            Put(TabPage1, GroupBox8, 212, 6, 130, 53, "Battery (V)");
            Put(GroupBox8, TextBox24, 8, 20, 100, 23, "");
            Put(TabPage1, GroupBox1, 348, 6, 620, 83, "Frame 100 / local id A0 (models 4, 5)");
            Put(GroupBox1, CheckBox1, 8, 20, 70, 24, "Read");
            Put(GroupBox1, GroupBox2, 84, 20, 125, 53, "Rpm");
            Put(GroupBox2, TextBox17, 8, 20, 100, 23, "");
            Put(GroupBox1, GroupBox3, 215, 20, 125, 53, "Throttle (%)");
            Put(GroupBox3, TextBox18, 8, 20, 100, 23, "");
            Put(GroupBox1, GroupBox4, 346, 20, 240, 53, "Engine / air temperature (°C)");
            Put(GroupBox4, TextBox19, 8, 20, 100, 23, "");
            Put(GroupBox4, TextBox20, 114, 20, 100, 23, "");
            Put(TabPage1, CheckBox3, 6, 95, 130, 24, "Read frame 080");
            Put(TabPage1, GroupBox9, 142, 95, 130, 53, "080: byte 1");
            Put(GroupBox9, TextBox23, 8, 20, 100, 23, "");
            Put(TabPage1, GroupBox10, 278, 95, 130, 53, "080: bytes 6-7");
            Put(GroupBox10, TextBox25, 8, 20, 100, 23, "");
            Put(TabPage1, GroupBox49, 6, 154, 225, 140, "Local id monitor");
            Put(GroupBox49, CheckBox28, 8, 20, 200, 24, "Read the top id");
            Put(GroupBox49, Superlistbox7, 8, 50, 110, 80, "");
            Put(GroupBox49, Label82, 124, 50, 50, 23, "");
            Put(GroupBox49, Label81, 180, 50, 40, 23, "");
            Put(TabPage1, GroupBox52, 237, 154, 225, 140, "Local id monitor");
            Put(GroupBox52, CheckBox29, 8, 20, 200, 24, "Read the top id");
            Put(GroupBox52, Superlistbox8, 8, 50, 110, 80, "");
            Put(GroupBox52, Label83, 124, 50, 50, 23, "");
            Put(GroupBox52, Label84, 180, 50, 40, 23, "");
            Put(TabPage1, GroupBox53, 468, 154, 225, 140, "Local id monitor");
            Put(GroupBox53, CheckBox30, 8, 20, 200, 24, "Read the top id");
            Put(GroupBox53, Superlistbox9, 8, 50, 110, 80, "");
            Put(GroupBox53, Label86, 124, 50, 50, 23, "");
            Put(GroupBox53, Label89, 180, 50, 40, 23, "");
            Put(TabPage1, GroupBox54, 699, 154, 225, 140, "Local id monitor");
            Put(GroupBox54, CheckBox31, 8, 20, 200, 24, "Read the top id");
            Put(GroupBox54, Superlistbox10, 8, 50, 110, 80, "");
            Put(GroupBox54, Label90, 124, 50, 50, 23, "");
            Put(GroupBox54, Label92, 180, 50, 40, 23, "");
            Put(TabPage2, GroupBox5, 6, 6, 960, 87, "VIN");
            Put(GroupBox5, Button34, 8, 20, 112, 28, "VIN 7E2");
            Put(GroupBox5, Button98, 126, 20, 112, 28, "VIN 7E2 (2)");
            Put(GroupBox5, Button99, 244, 20, 112, 28, "VIN 7B0 (A9)");
            Put(GroupBox5, Button101, 362, 20, 112, 28, "Dash VIN 7E3");
            Put(GroupBox5, Button102, 480, 20, 112, 28, "Dash VIN 7E3 (2)");
            Put(GroupBox5, Button103, 598, 20, 112, 28, "ECU VIN 7E0");
            Put(GroupBox5, Button92, 716, 20, 112, 28, "VIN 7E0 (1A 90)");
            Put(GroupBox5, Button100, 834, 20, 112, 28, "VIN 7E0 (1A 90) (2)");
            Put(GroupBox5, Label29, 8, 54, 400, 23, "");
            Put(TabPage2, GroupBox6, 6, 99, 600, 284, "Fault codes");
            Put(GroupBox6, Button31, 8, 20, 150, 28, "DTC on 7E2:7EA");
            Put(GroupBox6, Button32, 164, 20, 150, 28, "Erase on 7E2:7EA");
            Put(GroupBox6, Button35, 320, 20, 150, 28, "Engine light test");
            Put(GroupBox6, PictureBox6, 476, 20, 48, 48, "");
            Put(GroupBox6, ListBox1, 8, 74, 570, 200, "");
            Put(TabPage2, GroupBox7, 612, 99, 340, 176, "Registration report");
            Put(GroupBox7, CheckBox4, 8, 20, 150, 24, "Oil: yes");
            Put(GroupBox7, CheckBox6, 164, 20, 150, 24, "Oil: no");
            Put(GroupBox7, CheckBox5, 8, 50, 150, 24, "Desmo: yes");
            Put(GroupBox7, CheckBox7, 164, 50, 150, 24, "Desmo: no");
            Put(GroupBox7, Label18, 8, 80, 150, 23, "");
            Put(GroupBox7, Label20, 164, 80, 150, 23, "");
            Put(GroupBox7, Label22, 8, 109, 150, 23, "");
            Put(GroupBox7, Label24, 164, 109, 150, 23, "");
            Put(GroupBox7, Button28, 8, 138, 300, 28, "Send registration report");
            Put(TabPage3, GroupBox24, 6, 6, 960, 154, "Resets");
            Put(GroupBox24, Button13, 8, 20, 225, 32, "Service reset");
            Put(GroupBox24, Button14, 239, 20, 225, 32, "Dash reset");
            Put(GroupBox24, Button15, 470, 20, 225, 32, "Reset (model 1, 7) / throttle (model 3)");
            Put(GroupBox24, Button16, 701, 20, 225, 32, "Reset frame (models 1, 2, 3, 6, 7)");
            Put(GroupBox24, Button22, 8, 58, 225, 32, "PIN / immobiliser reset");
            Put(GroupBox24, Button80, 239, 58, 225, 32, "Service reset (dash)");
            Put(GroupBox24, Button81, 470, 58, 225, 32, "Key reset");
            Put(GroupBox24, Button87, 701, 58, 225, 32, "Reset frame on 500");
            Put(GroupBox24, PictureBox2, 8, 96, 48, 48, "");
            Put(GroupBox24, PictureBox5, 62, 96, 48, 48, "");
            Put(GroupBox24, PictureBox14, 116, 96, 48, 48, "");
            Put(GroupBox24, PictureBox15, 170, 96, 48, 48, "");
            Put(TabPage3, GroupBox23, 6, 166, 960, 126, "Spare (no function)");
            Put(GroupBox23, Button17, 8, 20, 88, 28, "Spare 17");
            Put(GroupBox23, Button18, 102, 20, 88, 28, "Spare 18");
            Put(GroupBox23, Button39, 196, 20, 88, 28, "Spare 39");
            Put(GroupBox23, Button40, 290, 20, 88, 28, "Spare 40");
            Put(GroupBox23, Button45, 384, 20, 88, 28, "Spare 45");
            Put(GroupBox23, Button46, 478, 20, 88, 28, "Spare 46");
            Put(GroupBox23, Button47, 572, 20, 88, 28, "Spare 47");
            Put(GroupBox23, Button49, 666, 20, 88, 28, "Spare 49");
            Put(GroupBox23, Button50, 760, 20, 88, 28, "Spare 50");
            Put(GroupBox23, Button51, 854, 20, 88, 28, "Spare 51");
            Put(GroupBox23, Button52, 8, 54, 88, 28, "Spare 52");
            Put(GroupBox23, Button53, 102, 54, 88, 28, "Spare 53");
            Put(GroupBox23, Button57, 196, 54, 88, 28, "Spare 57");
            Put(GroupBox23, Button61, 290, 54, 88, 28, "Spare 61");
            Put(GroupBox23, Button62, 384, 54, 88, 28, "Spare 62");
            Put(GroupBox23, Button63, 478, 54, 88, 28, "Spare 63");
            Put(GroupBox23, Button64, 572, 54, 88, 28, "Spare 64");
            Put(GroupBox23, Button65, 666, 54, 88, 28, "Spare 65");
            Put(GroupBox23, Button66, 760, 54, 88, 28, "Spare 66");
            Put(GroupBox23, Button67, 854, 54, 88, 28, "Spare 67");
            Put(GroupBox23, Button68, 8, 88, 88, 28, "Spare 68");
            Put(GroupBox23, Button69, 102, 88, 88, 28, "Spare 69");
            Put(GroupBox23, Button70, 196, 88, 88, 28, "Spare 70");
            Put(GroupBox23, Button71, 290, 88, 88, 28, "Spare 71");
            Put(GroupBox23, Button72, 384, 88, 88, 28, "Spare 72");
            Put(GroupBox23, Button73, 478, 88, 88, 28, "Spare 73");
            Put(GroupBox23, Button74, 572, 88, 88, 28, "Spare 74");
            Put(GroupBox23, Button75, 666, 88, 88, 28, "Spare 75");
            Put(GroupBox23, Button76, 760, 88, 88, 28, "Spare 76");
            Put(GroupBox23, Button85, 854, 88, 88, 28, "Spare 85");
            Put(TabPage4, GroupBox29, 6, 6, 960, 289, "Actuator tests");
            Put(GroupBox29, GroupBox42, 8, 20, 180, 54, "Fan 1");
            Put(GroupBox42, Fan1On, 8, 20, 60, 24, "On");
            Put(GroupBox42, Fan1Off, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox43, 194, 20, 180, 54, "Fan 2");
            Put(GroupBox43, FAN2ON, 8, 20, 60, 24, "On");
            Put(GroupBox43, FAN2Off, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox36, 380, 20, 180, 54, "Fuel pump");
            Put(GroupBox36, PumpOn, 8, 20, 60, 24, "On");
            Put(GroupBox36, PumpOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox35, 566, 20, 180, 54, "Vertical injector");
            Put(GroupBox35, VInjOn, 8, 20, 60, 24, "On");
            Put(GroupBox35, VInjOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox32, 752, 20, 180, 54, "Horizontal injector");
            Put(GroupBox32, HInjON, 8, 20, 60, 24, "On");
            Put(GroupBox32, HInjOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox34, 8, 80, 180, 54, "Vertical coil");
            Put(GroupBox34, VBobON, 8, 20, 60, 24, "On");
            Put(GroupBox34, VBobOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox31, 194, 80, 180, 54, "Horizontal coil");
            Put(GroupBox31, HBobOn, 8, 20, 60, 24, "On");
            Put(GroupBox31, HBobOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox46, 380, 80, 180, 54, "Engine lamp");
            Put(GroupBox46, LampOn, 8, 20, 60, 24, "On");
            Put(GroupBox46, LampOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox45, 566, 80, 180, 54, "Temperature warning");
            Put(GroupBox45, TempOn, 8, 20, 60, 24, "On");
            Put(GroupBox45, TempOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox33, 752, 80, 180, 54, "Oil warning");
            Put(GroupBox33, OilOn, 8, 20, 60, 24, "On");
            Put(GroupBox33, OilOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox44, 8, 140, 180, 54, "Canister valve");
            Put(GroupBox44, CanisterOn, 8, 20, 60, 24, "On");
            Put(GroupBox44, CanisterOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox28, 194, 140, 180, 54, "Stepper motor");
            Put(GroupBox28, StepperOn, 8, 20, 60, 24, "On");
            Put(GroupBox28, StepperOff, 74, 20, 60, 24, "Off");
            Put(GroupBox29, GroupBox37, 380, 140, 180, 105, "Rev counter");
            Put(GroupBox37, RpmOn, 8, 20, 60, 24, "On");
            Put(GroupBox37, RpmOff, 74, 20, 60, 24, "Off");
            Put(GroupBox37, TrackBarRpm, 8, 50, 160, 45, "");
            Put(GroupBox29, GroupBox38, 566, 140, 180, 105, "Speedometer");
            Put(GroupBox38, SpeedON, 8, 20, 60, 24, "On");
            Put(GroupBox38, SpeedOff, 74, 20, 60, 24, "Off");
            Put(GroupBox38, TrackBarSpeed, 8, 50, 160, 45, "");
            Put(GroupBox29, Label28, 8, 251, 200, 23, "");
            Put(GroupBox29, Button19, 214, 251, 88, 28, "Spare 19");
            Put(GroupBox29, Button20, 308, 251, 88, 28, "Spare 20");
            Put(GroupBox29, Button23, 402, 251, 88, 28, "Spare 23");
            Put(GroupBox29, Button24, 496, 251, 88, 28, "Spare 24");
            Put(GroupBox29, Button25, 590, 251, 88, 28, "Spare 25");
            Put(GroupBox29, Button36, 684, 251, 88, 28, "Spare 36");
            Put(TabPage4, GroupBox30, 6, 301, 960, 84, "Gear indicator and M3C (models 4, 5)");
            Put(GroupBox30, GroupBox47, 8, 20, 600, 54, "Gear indicator test");
            Put(GroupBox47, RBUP, 8, 20, 75, 24, "Up");
            Put(GroupBox47, RbDown, 89, 20, 75, 24, "Down");
            Put(GroupBox47, RBErreur, 170, 20, 75, 24, "Error");
            Put(GroupBox47, RBOff, 251, 20, 75, 24, "Off");
            Put(GroupBox47, RBCustom, 332, 20, 75, 24, "Custom:");
            Put(GroupBox47, TextBox78, 413, 20, 120, 23, "");
            Put(GroupBox30, Button78, 614, 20, 160, 32, "Run gear indicator test");
            Put(GroupBox30, Button79, 780, 20, 160, 32, "Security access");
            Put(TabPage5, GroupBox39, 6, 6, 960, 366, "CAN frames");
            Put(GroupBox39, GroupBox14, 8, 20, 300, 83, "");
            Put(GroupBox14, CheckBox11, 8, 20, 270, 24, "Frame 018");
            Put(GroupBox14, TextBox30, 8, 50, 270, 23, "");
            Put(GroupBox39, GroupBox15, 314, 20, 300, 83, "");
            Put(GroupBox15, CheckBox12, 8, 20, 270, 24, "Frame 020");
            Put(GroupBox15, TextBox45, 8, 50, 270, 23, "");
            Put(GroupBox39, GroupBox17, 620, 20, 300, 83, "");
            Put(GroupBox17, CheckBox13, 8, 20, 270, 24, "Frame 110");
            Put(GroupBox17, TextBox46, 8, 50, 270, 23, "");
            Put(GroupBox39, GroupBox16, 8, 109, 300, 83, "");
            Put(GroupBox16, CheckBox14, 8, 20, 270, 24, "Throttle (024 / 100)");
            Put(GroupBox16, TextBox47, 8, 50, 270, 23, "");
            Put(GroupBox39, GroupBox19, 314, 109, 300, 83, "");
            Put(GroupBox19, CheckBox16, 8, 20, 270, 24, "Throttle position (024 / 080)");
            Put(GroupBox19, TextBox57, 8, 50, 270, 23, "");
            Put(GroupBox39, GroupBox20, 620, 109, 300, 83, "");
            Put(GroupBox20, CheckBox17, 8, 20, 270, 24, "MAP (024)");
            Put(GroupBox20, TextBox58, 8, 50, 270, 23, "");
            Put(GroupBox39, GroupBox18, 8, 198, 300, 120, "");
            Put(GroupBox18, CheckBox15, 8, 20, 270, 24, "Frame chosen below");
            Put(GroupBox18, ListBox5, 8, 50, 100, 60, "");
            Put(GroupBox18, TextBox53, 114, 50, 160, 23, "");
            Put(GroupBox39, Button83, 8, 324, 200, 32, "Write pidfile.txt");
            Put(TabPage5, GroupBox40, 6, 378, 960, 114, "Switch states (models 4, 5)");
            Put(GroupBox40, GearCB, 8, 20, 200, 24, "Poll switch states");
            Put(GroupBox40, SideStandCB, 8, 50, 130, 24, "Side stand");
            Put(GroupBox40, SideSTANDPB, 144, 50, 24, 24, "");
            Put(GroupBox40, KillSWCB, 174, 50, 130, 24, "Kill switch");
            Put(GroupBox40, KillSWPB, 310, 50, 24, 24, "");
            Put(GroupBox40, ClutchCB, 340, 50, 130, 24, "Clutch");
            Put(GroupBox40, ClutchPB, 476, 50, 24, 24, "");
            Put(GroupBox40, EngineCB, 506, 50, 130, 24, "Engine running");
            Put(GroupBox40, EnginePB, 642, 50, 24, 24, "");
            Put(GroupBox40, IddlingCB, 672, 50, 130, 24, "Idling");
            Put(GroupBox40, IddlingPB, 808, 50, 24, 24, "");
            Put(GroupBox40, TrallingThrottleCB, 8, 80, 130, 24, "Closed throttle");
            Put(GroupBox40, TrallingThrottlePB, 144, 80, 24, 24, "");
            Put(GroupBox40, CheckBox27, 174, 80, 130, 24, "Injection cut-off");
            Put(GroupBox40, CutOffPB, 310, 80, 24, 24, "");
            Put(TabPage6, GroupBox12, 6, 6, 300, 58, "Model");
            Put(GroupBox12, TextBox77, 8, 20, 60, 23, "");
            Put(GroupBox12, Button91, 74, 20, 150, 28, "Set model (1-8)");
            Put(TabPage6, GroupBox13, 312, 6, 640, 126, "Model tools");
            Put(GroupBox13, Button21, 8, 20, 200, 28, "Read mileage");
            Put(GroupBox13, Button90, 214, 20, 200, 28, "Write today's date to dash");
            Put(GroupBox13, Button97, 420, 20, 200, 28, "Read M3C serial");
            Put(GroupBox13, Button88, 8, 54, 200, 28, "M4D I/O 24: 01 01");
            Put(GroupBox13, Button89, 214, 54, 200, 28, "M4D I/O 24: 01 00");
            Put(GroupBox13, Button95, 420, 54, 200, 28, "M4D I/O 16: 01 00");
            Put(GroupBox13, Button96, 8, 88, 200, 28, "M4D I/O 16: 01 01");
            Put(TabPage6, GroupBox25, 6, 138, 960, 382, "Adapter console");
            Put(GroupBox25, TextBox1, 8, 20, 200, 23, "");
            Put(GroupBox25, Button33, 214, 20, 120, 28, "Send on 7E2");
            Put(GroupBox25, TextBox28, 340, 20, 60, 23, "");
            Put(GroupBox25, Button30, 406, 20, 120, 28, "Set header");
            Put(GroupBox25, TextBox26, 532, 20, 150, 23, "");
            Put(GroupBox25, Button27, 688, 20, 160, 28, "Send raw frame twice");
            Put(GroupBox25, TextBox21, 8, 54, 80, 23, "");
            Put(GroupBox25, TextBox16, 94, 54, 40, 23, "");
            Put(GroupBox25, TextBox15, 140, 54, 40, 23, "");
            Put(GroupBox25, TextBox59, 186, 54, 80, 23, "");
            Put(GroupBox25, TextBox14, 272, 54, 40, 23, "");
            Put(GroupBox25, Button12, 318, 54, 280, 28, "Sweep prefix + byte (from, to) + suffix");
            Put(GroupBox25, TextBox22, 8, 88, 60, 23, "");
            Put(GroupBox25, Button26, 74, 88, 140, 28, "Read frame of id");
            Put(GroupBox25, CheckBox8, 220, 88, 80, 24, "Poll it");
            Put(GroupBox25, TextBox29, 306, 88, 160, 23, "");
            Put(GroupBox25, Button105, 472, 88, 100, 28, "Ident 7E2");
            Put(GroupBox25, Button106, 578, 88, 100, 28, "Ident 7E3");
            Put(GroupBox25, Button108, 684, 88, 100, 28, "Ident ABS");
            Put(GroupBox25, RichTextBox1, 8, 122, 930, 250, "");
            TabPage1.Text = "Live data";
            TabPage1.UseVisualStyleBackColor = true;
            TabControl1.TabPages.Add(TabPage1);
            TabPage2.Text = "Diagnosis";
            TabPage2.UseVisualStyleBackColor = true;
            TabControl1.TabPages.Add(TabPage2);
            TabPage3.Text = "Resets";
            TabPage3.UseVisualStyleBackColor = true;
            TabControl1.TabPages.Add(TabPage3);
            TabPage4.Text = "Actuator tests";
            TabPage4.UseVisualStyleBackColor = true;
            TabControl1.TabPages.Add(TabPage4);
            TabPage5.Text = "Monitor";
            TabPage5.UseVisualStyleBackColor = true;
            TabControl1.TabPages.Add(TabPage5);
            TabPage6.Text = "Model and adapter";
            TabPage6.UseVisualStyleBackColor = true;
            TabControl1.TabPages.Add(TabPage6);
            // The local identifiers that MesRBLIs2 to MesRBLIs5 read, in the order of their cases.
            string[] localIds =
            {
                "11 (Rpm)", "12 (KM/H)", "14 (°C)", "15 (V)", "16 (°C)", "17 (mb)", "19", "1A (mb)",
                "1B (mg/tdc)", "1F (%)", "21 (Rpm)", "26 (°CRK)", "27 (°CRK)", "28 (ms)", "29",
                "2A (mg/tdc)", "2B (%)", "2C (mg/tdc)", "2D (%)", "2E (V)", "2F (V)", "30", "32", "33", "34",
                "35", "37", "38", "40", "43", "44", "45 (%)", "46 (%)", "47 (km)", "48 (km)", "49 (V)",
                "4A (V)", "4F (°)", "62 (V)", "63 (V)", "64"
            };
            Superlistbox7.Items.AddRange(localIds);
            Superlistbox8.Items.AddRange(localIds);
            Superlistbox9.Items.AddRange(localIds);
            Superlistbox10.Items.AddRange(localIds);
            ListBox5.Items.AddRange(new object[] { "018", "020", "024", "080", "100", "110", "300" });
            ComboBox1.DropDownStyle = global::System.Windows.Forms.ComboBoxStyle.DropDownList;
            PictureBox6.SizeMode = global::System.Windows.Forms.PictureBoxSizeMode.Zoom;
            TrackBarRpm.Maximum = 12000;
            TrackBarRpm.TickFrequency = 1000;
            TrackBarSpeed.Maximum = 300;
            TrackBarSpeed.TickFrequency = 20;
            CheckBox6.Checked = true;
            CheckBox7.Checked = true;
            RichTextBox1.ScrollBars = global::System.Windows.Forms.RichTextBoxScrollBars.Vertical;
            SerialPort1.BaudRate = 38400;
            Tslabel1.Text = "";
            StatusStrip1.Items.Add(Tslabel1);
            Controls.Add(StatusStrip1);
            // Timer4 sleeps a second on each tick, so it runs seldom; the polling timers of tab 0
            // run from the start, as that page opens first.
            Timer1.Interval = 500;
            Timer2.Interval = 1000;
            Timer3.Interval = 500;
            Timer4.Interval = 4000;
            Timer5.Interval = 100;
            Timer6.Interval = 500;
            AliveTimer.Interval = 1000;
            Timer1.Enabled = true;
            Timer2.Enabled = true;
            Timer3.Enabled = true;
            ClientSize = new global::System.Drawing.Size(1012, 705);
            Text = "Motorcycle diagnosis";
            TabControl1.ResumeLayout(false);
            ResumeLayout(false);
            PerformLayout();
        }

        private static void Put(global::System.Windows.Forms.Control parent, global::System.Windows.Forms.Control control, int x, int y, int width, int height, string text)
        {
            control.Location = new global::System.Drawing.Point(x, y);
            control.Size = new global::System.Drawing.Size(width, height);
            if (text != "")
            {
                control.Text = text;
            }
            parent.Controls.Add(control);
        }
    }
}
