// PLACEHOLDERS until the Vin routines are written: delete this file then.
namespace TalneDex { public partial class Form1 {
private string GetDriveSerialNumber() { return ""; }
}}
