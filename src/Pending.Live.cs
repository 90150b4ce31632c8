// PLACEHOLDERS until the Live routines are written: delete this file then.
namespace TalneDex { public partial class Form1 {
private void vbat() {}
private void PID100() {}
private void FA0() {}
private void M3CStatus() {}
private void SideStandCB_CheckedChanged(object sender, System.EventArgs e) {}
private void GearCB_CheckedChanged(object sender, System.EventArgs e) {}
private void KillSWCB_CheckedChanged(object sender, System.EventArgs e) {}
}}
