using Microsoft.VisualBasic.Devices;

namespace TalneDex.My
{
    /// <summary>
    /// The C# side of Visual Basic's My namespace: the members that the form uses.
    /// </summary>
    internal static class MyProject
    {
        private static Computer _computer;

        internal static Computer Computer
        {
            get { return _computer ??= new Computer(); }
        }
    }
}
