using System;
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace TalneDex
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// Properties that wire no handler only store the control. Any event for it must be
		/// attached elsewhere, or it will not fire.
		/// </summary>
		internal virtual PictureBox KillSWPB
		{
			get
			{
				return _KillSWPB;
			}
			// Synchronized makes the setter lock on this form instance, so two threads assigning
			// controls at once cannot interleave. The getter takes no lock and may see either
			// value.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_KillSWPB = value;
			}
		}

		internal virtual Label Label93
		{
			get
			{
				return _Label93;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label93 = value;
			}
		}

		internal virtual PictureBox TrallingThrottlePB
		{
			get
			{
				return _TrallingThrottlePB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TrallingThrottlePB = value;
			}
		}

		internal virtual Label Label98
		{
			get
			{
				return _Label98;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label98 = value;
			}
		}

		internal virtual GroupBox GroupBox41
		{
			get
			{
				return _GroupBox41;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox41 = value;
			}
		}

		internal virtual Label Label78
		{
			get
			{
				return _Label78;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label78 = value;
			}
		}

		internal virtual TextBox TextBox75
		{
			get
			{
				return _TextBox75;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TextBox75 = value;
			}
		}

		internal virtual Label Label85
		{
			get
			{
				return _Label85;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label85 = value;
			}
		}

		internal virtual Label Label87
		{
			get
			{
				return _Label87;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label87 = value;
			}
		}

		internal virtual Label Label88
		{
			get
			{
				return _Label88;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label88 = value;
			}
		}

		internal virtual PictureBox EnginePB
		{
			get
			{
				return _EnginePB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_EnginePB = value;
			}
		}

		internal virtual PictureBox IddlingPB
		{
			get
			{
				return _IddlingPB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_IddlingPB = value;
			}
		}

		internal virtual PictureBox SideSTANDPB
		{
			get
			{
				return _SideSTANDPB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_SideSTANDPB = value;
			}
		}

		internal virtual Label Label100
		{
			get
			{
				return _Label100;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label100 = value;
			}
		}

		internal virtual CheckBox SideStandCB
		{
			get
			{
				return _SideStandCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The handler is detached from the old check box before the field is replaced, so
				// assigning a new control leaves no live handler on the old one, and assigning the
				// same control twice still leaves exactly one subscription.
				EventHandler handler = SideStandCB_CheckedChanged;
				CheckBox sideStandCB = _SideStandCB;
				if (sideStandCB != null)
				{
					sideStandCB.CheckedChanged -= handler;
				}
				// The field must be updated before the handler is attached, because the attach
				// step reads the field back; swapping these steps would wire the handler to the
				// previous control.
				_SideStandCB = value;
				sideStandCB = _SideStandCB;
				// Assigning null detaches the handler and leaves the property empty without
				// throwing; a later non-null assignment wires it again.
				if (sideStandCB != null)
				{
					sideStandCB.CheckedChanged += handler;
				}
			}
		}

		internal virtual CheckBox GearCB
		{
			get
			{
				return _GearCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Same detach-then-attach order as the side stand box: changing the gear check
				// box's Checked state runs GearCB_CheckedChanged only while this property holds
				// that control.
				EventHandler handler = GearCB_CheckedChanged;
				CheckBox gearCB = _GearCB;
				if (gearCB != null)
				{
					gearCB.CheckedChanged -= handler;
				}
				_GearCB = value;
				gearCB = _GearCB;
				if (gearCB != null)
				{
					gearCB.CheckedChanged += handler;
				}
			}
		}

		internal virtual CheckBox CheckBox27
		{
			get
			{
				return _CheckBox27;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CheckBox27 = value;
			}
		}

		/// <summary>
		/// The trailing throttle, idle, engine and clutch check boxes only store their control.
		/// Unlike side stand, gear and kill switch, they raise no handler from this class.
		/// </summary>
		internal virtual CheckBox TrallingThrottleCB
		{
			get
			{
				return _TrallingThrottleCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TrallingThrottleCB = value;
			}
		}

		internal virtual CheckBox IddlingCB
		{
			get
			{
				return _IddlingCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_IddlingCB = value;
			}
		}

		internal virtual CheckBox EngineCB
		{
			get
			{
				return _EngineCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_EngineCB = value;
			}
		}

		internal virtual CheckBox ClutchCB
		{
			get
			{
				return _ClutchCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ClutchCB = value;
			}
		}

		internal virtual CheckBox KillSWCB
		{
			get
			{
				return _KillSWCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The kill switch check box follows the same rule. Handlers are attached only
				// through this setter, so assigning the backing field directly would leave the box
				// without its CheckedChanged handler.
				EventHandler handler = KillSWCB_CheckedChanged;
				CheckBox killSWCB = _KillSWCB;
				if (killSWCB != null)
				{
					killSWCB.CheckedChanged -= handler;
				}
				_KillSWCB = value;
				killSWCB = _KillSWCB;
				if (killSWCB != null)
				{
					killSWCB.CheckedChanged += handler;
				}
			}
		}

		internal virtual CheckBox ScramblerCB
		{
			get
			{
				return _ScramblerCB;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ScramblerCB = value;
			}
		}

		internal virtual Button Button77
		{
			get
			{
				return _Button77;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Button77 is bound to Button77_Click_1, not a handler of the plain name. Renaming
				// either side breaks the binding at compile time rather than silently.
				EventHandler handler = Button77_Click_1;
				Button button = _Button77;
				if (button != null)
				{
					button.Click -= handler;
				}
				_Button77 = value;
				button = _Button77;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		internal virtual TextBox TextBox74
		{
			get
			{
				return _TextBox74;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TextBox74 = value;
			}
		}

		internal virtual GroupBox GroupBox43
		{
			get
			{
				return _GroupBox43;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox43 = value;
			}
		}

		internal virtual RadioButton FAN2Off
		{
			get
			{
				return _FAN2Off;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Each fan, lamp, temperature, canister and oil option is a pair of radio buttons,
				// and both buttons of a pair get their own CheckedChanged handler. Switching a
				// pair raises CheckedChanged on both buttons: the one turning off and the one
				// turning on. Each handler runs once per switch, so a handler that acts on every
				// call, not only when its button becomes checked, runs for both.
				EventHandler handler = FAN2Off_CheckedChanged;
				RadioButton fan2Off = _FAN2Off;
				if (fan2Off != null)
				{
					fan2Off.CheckedChanged -= handler;
				}
				_FAN2Off = value;
				fan2Off = _FAN2Off;
				if (fan2Off != null)
				{
					fan2Off.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton FAN2ON
		{
			get
			{
				return _FAN2ON;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The On button of the second fan pair is wired separately from its Off button.
				// Both must stay wired for either state change to be seen.
				EventHandler handler = FAN2ON_CheckedChanged;
				RadioButton fan2On = _FAN2ON;
				if (fan2On != null)
				{
					fan2On.CheckedChanged -= handler;
				}
				_FAN2ON = value;
				fan2On = _FAN2ON;
				if (fan2On != null)
				{
					fan2On.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox42
		{
			get
			{
				return _GroupBox42;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox42 = value;
			}
		}

		internal virtual RadioButton Fan1Off
		{
			get
			{
				return _Fan1Off;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Fan1Off and Fan1On follow the same pair rule as the second fan. Their handler
				// names use different casing from the FAN2 pair, so search for each name as
				// written.
				EventHandler handler = Fan1Off_CheckedChanged;
				RadioButton fan1Off = _Fan1Off;
				if (fan1Off != null)
				{
					fan1Off.CheckedChanged -= handler;
				}
				_Fan1Off = value;
				fan1Off = _Fan1Off;
				if (fan1Off != null)
				{
					fan1Off.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton Fan1On
		{
			get
			{
				return _Fan1On;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = Fan1On_CheckedChanged;
				RadioButton fan1On = _Fan1On;
				if (fan1On != null)
				{
					fan1On.CheckedChanged -= handler;
				}
				_Fan1On = value;
				fan1On = _Fan1On;
				if (fan1On != null)
				{
					fan1On.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox46
		{
			get
			{
				return _GroupBox46;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox46 = value;
			}
		}

		internal virtual RadioButton LampOff
		{
			get
			{
				return _LampOff;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The lamp pair is wired the same way as the fan pairs. Only the button whose
				// property was set through this setter raises the handler.
				EventHandler handler = LampOff_CheckedChanged;
				RadioButton lampOff = _LampOff;
				if (lampOff != null)
				{
					lampOff.CheckedChanged -= handler;
				}
				_LampOff = value;
				lampOff = _LampOff;
				if (lampOff != null)
				{
					lampOff.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton LampOn
		{
			get
			{
				return _LampOn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = LampOn_CheckedChanged;
				RadioButton lampOn = _LampOn;
				if (lampOn != null)
				{
					lampOn.CheckedChanged -= handler;
				}
				_LampOn = value;
				lampOn = _LampOn;
				if (lampOn != null)
				{
					lampOn.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox45
		{
			get
			{
				return _GroupBox45;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox45 = value;
			}
		}

		internal virtual RadioButton TempOff
		{
			get
			{
				return _TempOff;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The temperature warning pair is wired the same way. Removing one side of the
				// pair stops that command from being sent.
				EventHandler handler = TempOff_CheckedChanged;
				RadioButton tempOff = _TempOff;
				if (tempOff != null)
				{
					tempOff.CheckedChanged -= handler;
				}
				_TempOff = value;
				tempOff = _TempOff;
				if (tempOff != null)
				{
					tempOff.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton TempOn
		{
			get
			{
				return _TempOn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = TempOn_CheckedChanged;
				RadioButton tempOn = _TempOn;
				if (tempOn != null)
				{
					tempOn.CheckedChanged -= handler;
				}
				_TempOn = value;
				tempOn = _TempOn;
				if (tempOn != null)
				{
					tempOn.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox44
		{
			get
			{
				return _GroupBox44;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox44 = value;
			}
		}

		internal virtual RadioButton CanisterOff
		{
			get
			{
				return _CanisterOff;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The canister valve pair follows the same rule. The handler is detached from the
				// old control and the field updated before the handler is attached, as in every
				// wiring setter here.
				EventHandler handler = CanisterOff_CheckedChanged;
				RadioButton canisterOff = _CanisterOff;
				if (canisterOff != null)
				{
					canisterOff.CheckedChanged -= handler;
				}
				_CanisterOff = value;
				canisterOff = _CanisterOff;
				if (canisterOff != null)
				{
					canisterOff.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton CanisterOn
		{
			get
			{
				return _CanisterOn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = CanisterOn_CheckedChanged;
				RadioButton canisterOn = _CanisterOn;
				if (canisterOn != null)
				{
					canisterOn.CheckedChanged -= handler;
				}
				_CanisterOn = value;
				canisterOn = _CanisterOn;
				if (canisterOn != null)
				{
					canisterOn.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label80
		{
			get
			{
				return _Label80;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label80 = value;
			}
		}

		internal virtual Label Label79
		{
			get
			{
				return _Label79;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label79 = value;
			}
		}

		internal virtual RadioButton OilOff
		{
			get
			{
				return _OilOff;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The oil warning pair follows the same rule. OilOff and OilOn each have their own
				// handler.
				EventHandler handler = OilOff_CheckedChanged;
				RadioButton oilOff = _OilOff;
				if (oilOff != null)
				{
					oilOff.CheckedChanged -= handler;
				}
				_OilOff = value;
				oilOff = _OilOff;
				if (oilOff != null)
				{
					oilOff.CheckedChanged += handler;
				}
			}
		}

		internal virtual RadioButton OilOn
		{
			get
			{
				return _OilOn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = OilOn_CheckedChanged;
				RadioButton oilOn = _OilOn;
				if (oilOn != null)
				{
					oilOn.CheckedChanged -= handler;
				}
				_OilOn = value;
				oilOn = _OilOn;
				if (oilOn != null)
				{
					oilOn.CheckedChanged += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox47
		{
			get
			{
				return _GroupBox47;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox47 = value;
			}
		}

		/// <summary>
		/// These radio buttons get no handler here. Their Checked state is only read where other
		/// code asks for it, and no event fires from them through this class.
		/// </summary>
		internal virtual RadioButton RadioButton6
		{
			get
			{
				return _RadioButton6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RadioButton6 = value;
			}
		}

		internal virtual RadioButton RadioButton7
		{
			get
			{
				return _RadioButton7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RadioButton7 = value;
			}
		}

		internal virtual RadioButton RBErreur
		{
			get
			{
				return _RBErreur;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RBErreur = value;
			}
		}

		internal virtual RadioButton RbDown
		{
			get
			{
				return _RbDown;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RbDown = value;
			}
		}

		internal virtual RadioButton RBUP
		{
			get
			{
				return _RBUP;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RBUP = value;
			}
		}

		internal virtual RadioButton RBOff
		{
			get
			{
				return _RBOff;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RBOff = value;
			}
		}

		internal virtual Button Button78
		{
			get
			{
				return _Button78;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Button78 and Button79 are action buttons. Their Click handlers are attached only
				// when a control is assigned through these properties.
				EventHandler handler = Button78_Click;
				Button button = _Button78;
				if (button != null)
				{
					button.Click -= handler;
				}
				_Button78 = value;
				button = _Button78;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		internal virtual Button Button79
		{
			get
			{
				return _Button79;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = Button79_Click;
				Button button = _Button79;
				if (button != null)
				{
					button.Click -= handler;
				}
				_Button79 = value;
				button = _Button79;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox48
		{
			get
			{
				return _GroupBox48;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox48 = value;
			}
		}

		/// <summary>
		/// The two Superlistbox properties only store the control. No event of theirs is wired
		/// here.
		/// </summary>
		internal virtual Superlistbox Superlistbox2
		{
			get
			{
				return _Superlistbox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Superlistbox2 = value;
			}
		}

		internal virtual Label Label81
		{
			get
			{
				return _Label81;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label81 = value;
			}
		}

		internal virtual GroupBox GroupBox49
		{
			get
			{
				return _GroupBox49;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox49 = value;
			}
		}

		internal virtual CheckBox CheckBox28
		{
			get
			{
				return _CheckBox28;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CheckBox28 = value;
			}
		}

		internal virtual Label Label82
		{
			get
			{
				return _Label82;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label82 = value;
			}
		}

		internal virtual GroupBox GroupBox52
		{
			get
			{
				return _GroupBox52;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox52 = value;
			}
		}

		internal virtual Label Label83
		{
			get
			{
				return _Label83;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label83 = value;
			}
		}

		internal virtual Superlistbox Superlistbox3
		{
			get
			{
				return _Superlistbox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Superlistbox3 = value;
			}
		}

		internal virtual Label Label84
		{
			get
			{
				return _Label84;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label84 = value;
			}
		}

		internal virtual GroupBox GroupBox54
		{
			get
			{
				return _GroupBox54;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox54 = value;
			}
		}
	}
}
