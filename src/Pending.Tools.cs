// PLACEHOLDERS until the Tools routines are written: delete this file then.
namespace TalneDex { public partial class Form1 {
private void Unsecure() {}
private void M3Cserial() {}
private void datedujour() {}
private void kMs() {}
private void M4dCmd(string a, string b) {}
}}
