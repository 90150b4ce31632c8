using System;
using System.Windows.Forms;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// The local ids of GroupBox29's components for I/O control (30). Fan 1's 02 is the one
        /// Fan() sends; the others are this program's choice.
        /// </summary>
        private const string Fan1Id = "02", Fan2Id = "03", PumpId = "04", VInjId = "05", HInjId = "06",
            VBobId = "07", HBobId = "08", LampId = "09", TempId = "0A", OilId = "0B", CanisterId = "0C",
            StepperId = "0D", RpmId = "0E", SpeedId = "0F";

        /// <summary>
        /// Starts the I/O control of local id `id` with a short-term adjustment (07) to `state` on
        /// the module GlobalVariables.pid names (500/510, else 7E2/7EA), shows the outcome, records
        /// the id in Cmd1 and starts AliveTimer, which hands control back on its fifth tick.
        /// </summary>
        private void StartControl(string id, string state)
        {
            Request(GlobalVariables.pid, PidRx(), "30", id + "07" + state, false, false, "I/O control " + id);
            KeepControl(id);
        }

        /// <summary>
        /// Records the local id under control in Cmd1 and starts AliveTimer, which keeps the
        /// session alive and hands control back on its fifth tick.
        /// </summary>
        private void KeepControl(string id)
        {
            GlobalVariables.Cmd1 = id;
            GlobalVariables.Alivecount = 0;
            AliveTimer.Enabled = true;
        }

        /// <summary>
        /// The reply id of the module GlobalVariables.pid names: 510 for 500, else 7EA.
        /// </summary>
        private static string PidRx()
        {
            return GlobalVariables.pid == "500" ? "510" : "7EA";
        }

        /// <summary>
        /// Stops AliveTimer and hands the control of local id `id` back to the module
        /// GlobalVariables.pid names at once (0330 id 00), showing the outcome.
        /// </summary>
        private void HandBack(string id)
        {
            AliveTimer.Enabled = false;
            Request(GlobalVariables.pid, PidRx(), "30", id + "00", false, false, "Control of " + id + " handed back");
        }

        /// <summary>
        /// Runs the fan through Fan() and keeps it under control with KeepControl.
        /// </summary>
        private void Fan1On_CheckedChanged(object sender, EventArgs e)
        {
            if (Fan1On.Checked)
            {
                Fan();
                KeepControl(Fan1Id);
            }
        }

        /// <summary>
        /// Hands fan 1 back to the module.
        /// </summary>
        private void Fan1Off_CheckedChanged(object sender, EventArgs e)
        {
            if (Fan1Off.Checked)
            {
                HandBack(Fan1Id);
            }
        }

        /// <summary>
        /// Turns fan 2 on.
        /// </summary>
        private void FAN2ON_CheckedChanged(object sender, EventArgs e)
        {
            if (FAN2ON.Checked)
            {
                StartControl(Fan2Id, "01");
            }
        }

        /// <summary>
        /// Hands fan 2 back to the module.
        /// </summary>
        private void FAN2Off_CheckedChanged(object sender, EventArgs e)
        {
            if (FAN2Off.Checked)
            {
                HandBack(Fan2Id);
            }
        }

        /// <summary>
        /// Turns the fuel pump on.
        /// </summary>
        private void PumpOn_CheckedChanged(object sender, EventArgs e)
        {
            if (PumpOn.Checked)
            {
                StartControl(PumpId, "01");
            }
        }

        /// <summary>
        /// Hands the fuel pump back to the module.
        /// </summary>
        private void PumpOff_CheckedChanged(object sender, EventArgs e)
        {
            if (PumpOff.Checked)
            {
                HandBack(PumpId);
            }
        }

        /// <summary>
        /// Turns the vertical injector on.
        /// </summary>
        private void VInjOn_CheckedChanged(object sender, EventArgs e)
        {
            if (VInjOn.Checked)
            {
                StartControl(VInjId, "01");
            }
        }

        /// <summary>
        /// Hands the vertical injector back to the module.
        /// </summary>
        private void VInjOff_CheckedChanged(object sender, EventArgs e)
        {
            if (VInjOff.Checked)
            {
                HandBack(VInjId);
            }
        }

        /// <summary>
        /// Turns the horizontal injector on.
        /// </summary>
        private void HInjON_CheckedChanged(object sender, EventArgs e)
        {
            if (HInjON.Checked)
            {
                StartControl(HInjId, "01");
            }
        }

        /// <summary>
        /// Hands the horizontal injector back to the module.
        /// </summary>
        private void HInjOff_CheckedChanged(object sender, EventArgs e)
        {
            if (HInjOff.Checked)
            {
                HandBack(HInjId);
            }
        }

        /// <summary>
        /// Turns the vertical coil on.
        /// </summary>
        private void VBobON_CheckedChanged(object sender, EventArgs e)
        {
            if (VBobON.Checked)
            {
                StartControl(VBobId, "01");
            }
        }

        /// <summary>
        /// Hands the vertical coil back to the module.
        /// </summary>
        private void VBobOff_CheckedChanged(object sender, EventArgs e)
        {
            if (VBobOff.Checked)
            {
                HandBack(VBobId);
            }
        }

        /// <summary>
        /// Turns the horizontal coil on.
        /// </summary>
        private void HBobOn_CheckedChanged(object sender, EventArgs e)
        {
            if (HBobOn.Checked)
            {
                StartControl(HBobId, "01");
            }
        }

        /// <summary>
        /// Hands the horizontal coil back to the module.
        /// </summary>
        private void HBobOff_CheckedChanged(object sender, EventArgs e)
        {
            if (HBobOff.Checked)
            {
                HandBack(HBobId);
            }
        }

        /// <summary>
        /// Lights the engine lamp.
        /// </summary>
        private void LampOn_CheckedChanged(object sender, EventArgs e)
        {
            if (LampOn.Checked)
            {
                StartControl(LampId, "01");
            }
        }

        /// <summary>
        /// Hands the engine lamp back to the module.
        /// </summary>
        private void LampOff_CheckedChanged(object sender, EventArgs e)
        {
            if (LampOff.Checked)
            {
                HandBack(LampId);
            }
        }

        /// <summary>
        /// Lights the temperature warning.
        /// </summary>
        private void TempOn_CheckedChanged(object sender, EventArgs e)
        {
            if (TempOn.Checked)
            {
                StartControl(TempId, "01");
            }
        }

        /// <summary>
        /// Hands the temperature warning back to the module.
        /// </summary>
        private void TempOff_CheckedChanged(object sender, EventArgs e)
        {
            if (TempOff.Checked)
            {
                HandBack(TempId);
            }
        }

        /// <summary>
        /// Lights the oil warning.
        /// </summary>
        private void OilOn_CheckedChanged(object sender, EventArgs e)
        {
            if (OilOn.Checked)
            {
                StartControl(OilId, "01");
            }
        }

        /// <summary>
        /// Hands the oil warning back to the module.
        /// </summary>
        private void OilOff_CheckedChanged(object sender, EventArgs e)
        {
            if (OilOff.Checked)
            {
                HandBack(OilId);
            }
        }

        /// <summary>
        /// Opens the canister valve.
        /// </summary>
        private void CanisterOn_CheckedChanged(object sender, EventArgs e)
        {
            if (CanisterOn.Checked)
            {
                StartControl(CanisterId, "01");
            }
        }

        /// <summary>
        /// Hands the canister valve back to the module.
        /// </summary>
        private void CanisterOff_CheckedChanged(object sender, EventArgs e)
        {
            if (CanisterOff.Checked)
            {
                HandBack(CanisterId);
            }
        }

        /// <summary>
        /// Runs the stepper motor.
        /// </summary>
        private void StepperOn_CheckedChanged(object sender, EventArgs e)
        {
            if (StepperOn.Checked)
            {
                StartControl(StepperId, "01");
            }
        }

        /// <summary>
        /// StepperOff's handler: hands the stepper motor back to the module.
        /// </summary>
        private void RadioButton7_CheckedChanged(object sender, EventArgs e)
        {
            if (StepperOff.Checked)
            {
                HandBack(StepperId);
            }
        }

        /// <summary>
        /// Sets the rev counter to TrackBarRpm's value (0-12000), sent as two bytes, high byte
        /// first: this program's choice of encoding.
        /// </summary>
        private void RpmOn_CheckedChanged(object sender, EventArgs e)
        {
            if (RpmOn.Checked)
            {
                StartControl(RpmId, TrackBarRpm.Value.ToString("X4"));
            }
        }

        /// <summary>
        /// Hands the rev counter back to the module.
        /// </summary>
        private void RpmOff_CheckedChanged(object sender, EventArgs e)
        {
            if (RpmOff.Checked)
            {
                HandBack(RpmId);
            }
        }

        /// <summary>
        /// Sets the speedometer to TrackBarSpeed's value (0-300), sent as two bytes, high byte
        /// first: this program's choice of encoding.
        /// </summary>
        private void SpeedON_CheckedChanged(object sender, EventArgs e)
        {
            if (SpeedON.Checked)
            {
                StartControl(SpeedId, TrackBarSpeed.Value.ToString("X4"));
            }
        }

        /// <summary>
        /// Hands the speedometer back to the module.
        /// </summary>
        private void SpeedOff_CheckedChanged(object sender, EventArgs e)
        {
            if (SpeedOff.Checked)
            {
                HandBack(SpeedId);
            }
        }

        private void Button19_Click_1(object sender, EventArgs e)
        {
        }

        private void Button20_Click_1(object sender, EventArgs e)
        {
        }

        private void Button23_Click_1(object sender, EventArgs e)
        {
        }

        private void Button24_Click_1(object sender, EventArgs e)
        {
        }

        private void Button25_Click_1(object sender, EventArgs e)
        {
        }

        private void Button36_Click_1(object sender, EventArgs e)
        {
        }

        private void Button77_Click_1(object sender, EventArgs e)
        {
        }

        private void TextBox30_TextChanged(object sender, EventArgs e)
        {
        }

        private void TextBox45_TextChanged(object sender, EventArgs e)
        {
        }

        private void TextBox46_TextChanged(object sender, EventArgs e)
        {
        }

        private void TextBox47_TextChanged(object sender, EventArgs e)
        {
        }

        private void TextBox57_TextChanged(object sender, EventArgs e)
        {
        }

        private void TextBox58_TextChanged(object sender, EventArgs e)
        {
        }

        private void GroupBox33_Enter(object sender, EventArgs e)
        {
        }
    }
}
