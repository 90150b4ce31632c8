// PLACEHOLDERS until the Resets routines are written: delete this file then.
namespace TalneDex { public partial class Form1 {
private void ServiceDASHReset(bool f) {}
private void ServiceDASHReset2() {}
private void DesmoDASHReset(bool f = false) {}
private void EasyDown1() {}
private void EasyReset(string c) {}
private void EasyDown2() {}
private void E7sm(string c) {}
private void M3cReset(string c) {}
private void ScramblerPin() {}
private void easyPin() {}
private void Scramblerkeyreset() {}
private void Easykeyreset() {}
}}
