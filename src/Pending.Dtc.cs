// PLACEHOLDERS until the Dtc routines are written: delete this file then.
namespace TalneDex { public partial class Form1 {
private void PaniDTC(string a, string b) {}
private void MultiDTC() {}
}}
