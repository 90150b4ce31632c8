namespace TalneDex
{
    public partial class Form1 : global::System.Windows.Forms.Form
    {
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox18")]
        private global::System.Windows.Forms.GroupBox _GroupBox18;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox53")]
        private global::System.Windows.Forms.TextBox _TextBox53;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CheckBox15")]
        private global::System.Windows.Forms.CheckBox _CheckBox15;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("ListBox5")]
        private global::System.Windows.Forms.ListBox _ListBox5;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox17")]
        private global::System.Windows.Forms.GroupBox _GroupBox17;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox23")]
        private global::System.Windows.Forms.PictureBox _PictureBox23;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label66")]
        private global::System.Windows.Forms.Label _Label66;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox52")]
        private global::System.Windows.Forms.TextBox _TextBox52;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label65")]
        private global::System.Windows.Forms.Label _Label65;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox22")]
        private global::System.Windows.Forms.PictureBox _PictureBox22;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label64")]
        private global::System.Windows.Forms.Label _Label64;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox51")]
        private global::System.Windows.Forms.TextBox _TextBox51;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox50")]
        private global::System.Windows.Forms.TextBox _TextBox50;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox49")]
        private global::System.Windows.Forms.TextBox _TextBox49;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox48")]
        private global::System.Windows.Forms.TextBox _TextBox48;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox27")]
        private global::System.Windows.Forms.PictureBox _PictureBox27;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label51")]
        private global::System.Windows.Forms.Label _Label51;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label58")]
        private global::System.Windows.Forms.Label _Label58;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label59")]
        private global::System.Windows.Forms.Label _Label59;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label61")]
        private global::System.Windows.Forms.Label _Label61;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label62")]
        private global::System.Windows.Forms.Label _Label62;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox47")]
        private global::System.Windows.Forms.TextBox _TextBox47;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CheckBox14")]
        private global::System.Windows.Forms.CheckBox _CheckBox14;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox16")]
        private global::System.Windows.Forms.GroupBox _GroupBox16;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox21")]
        private global::System.Windows.Forms.PictureBox _PictureBox21;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label63")]
        private global::System.Windows.Forms.Label _Label63;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox24")]
        private global::System.Windows.Forms.PictureBox _PictureBox24;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox25")]
        private global::System.Windows.Forms.PictureBox _PictureBox25;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label57")]
        private global::System.Windows.Forms.Label _Label57;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label60")]
        private global::System.Windows.Forms.Label _Label60;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox46")]
        private global::System.Windows.Forms.TextBox _TextBox46;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CheckBox13")]
        private global::System.Windows.Forms.CheckBox _CheckBox13;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox15")]
        private global::System.Windows.Forms.GroupBox _GroupBox15;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox20")]
        private global::System.Windows.Forms.PictureBox _PictureBox20;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox19")]
        private global::System.Windows.Forms.PictureBox _PictureBox19;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox18")]
        private global::System.Windows.Forms.PictureBox _PictureBox18;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox17")]
        private global::System.Windows.Forms.PictureBox _PictureBox17;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox16")]
        private global::System.Windows.Forms.PictureBox _PictureBox16;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label52")]

        private global::System.Windows.Forms.Label _Label52;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label53")]
        private global::System.Windows.Forms.Label _Label53;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label54")]
        private global::System.Windows.Forms.Label _Label54;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label55")]
        private global::System.Windows.Forms.Label _Label55;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label56")]
        private global::System.Windows.Forms.Label _Label56;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox45")]
        private global::System.Windows.Forms.TextBox _TextBox45;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CheckBox12")]
        private global::System.Windows.Forms.CheckBox _CheckBox12;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox14")]
        private global::System.Windows.Forms.GroupBox _GroupBox14;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CheckBox11")]
        private global::System.Windows.Forms.CheckBox _CheckBox11;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox30")]

        private global::System.Windows.Forms.TextBox _TextBox30;


        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CheckBox9")]
        private global::System.Windows.Forms.CheckBox _CheckBox9;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label43")]
        private global::System.Windows.Forms.Label _Label43;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label44")]
        private global::System.Windows.Forms.Label _Label44;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label42")]
        private global::System.Windows.Forms.Label _Label42;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label41")]
        private global::System.Windows.Forms.Label _Label41;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label40")]
        private global::System.Windows.Forms.Label _Label40;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("TextBox33")]
        private global::System.Windows.Forms.TextBox _TextBox33;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("ProgressBar3")]
        private global::System.Windows.Forms.ProgressBar _ProgressBar3;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label38")]
        private global::System.Windows.Forms.Label _Label38;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label37")]
        private global::System.Windows.Forms.Label _Label37;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label36")]
        private global::System.Windows.Forms.Label _Label36;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label35")]
        private global::System.Windows.Forms.Label _Label35;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label34")]
        private global::System.Windows.Forms.Label _Label34;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label33")]
        private global::System.Windows.Forms.Label _Label33;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label32")]
        private global::System.Windows.Forms.Label _Label32;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label31")]
        private global::System.Windows.Forms.Label _Label31;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox10")]
        private global::System.Windows.Forms.PictureBox _PictureBox10;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox9")]
        private global::System.Windows.Forms.PictureBox _PictureBox9;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox8")]
        private global::System.Windows.Forms.PictureBox _PictureBox8;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("PictureBox7")]
        private global::System.Windows.Forms.PictureBox _PictureBox7;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox40")]
        private global::System.Windows.Forms.GroupBox _GroupBox40;

        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label99")]
        private global::System.Windows.Forms.Label _Label99;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("ClutchPB")]
        private global::System.Windows.Forms.PictureBox _ClutchPB;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("CutOffPB")]
        private global::System.Windows.Forms.PictureBox _CutOffPB;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty("Label91")]
        private global::System.Windows.Forms.Label _Label91;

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
                var temp = _CheckBox15;
                if (temp != null)
                {
                    temp.CheckedChanged -= handler;
                }

                _CheckBox15 = value;

                temp = _CheckBox15;
                if (temp != null)
                {
                    temp.CheckedChanged += handler;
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
                var temp = _TextBox47;
                if (temp != null)
                {
                    temp.TextChanged -= handler;
                }

                _TextBox47 = value;

                temp = _TextBox47;
                if (temp != null)
                {
                    temp.TextChanged += handler;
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
                var temp = _TextBox46;
                if (temp != null)
                {
                    temp.TextChanged -= handler;
                }

                _TextBox46 = value;

                temp = _TextBox46;
                if (temp != null)
                {
                    temp.TextChanged += handler;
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
                var temp = _TextBox45;
                if (temp != null)
                {
                    temp.TextChanged -= handler;
                }

                _TextBox45 = value;

                temp = _TextBox45;
                if (temp != null)
                {
                    temp.TextChanged += handler;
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
                var temp = _TextBox30;
                if (temp != null)
                {
                    temp.TextChanged -= handler;
                }
                _TextBox30 = value;

                temp = _TextBox30;
                if (temp != null)
                {
                    temp.TextChanged += handler;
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
    }
}
