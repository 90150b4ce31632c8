using System;
using System.ComponentModel;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// The serial number of the drive the program runs from (Application.StartupPath), in hex,
        /// for the registration report: on Windows the volume serial number of the drive's root
        /// (GetVolumeInformation), elsewhere the file system id (f_fsid) that statvfs gives for the
        /// program's folder, as Mono on Linux has no volume serial, its two words in the order
        /// `stat -f -c %i` prints them. Hex is this program's choice.
        /// A failed call throws, so the report shows the error instead of a serial.
        /// </summary>
        private string GetDriveSerialNumber()
        {
            string path = Application.StartupPath;
            if (Environment.OSVersion.Platform == PlatformID.Win32NT)
            {
                if (!GetVolumeInformation(Path.GetPathRoot(path), null, 0, out uint serial, out _, out _, null, 0))
                {
                    throw new Win32Exception(Marshal.GetLastWin32Error());
                }
                return serial.ToString("X8");
            }
            // struct statvfs of glibc on x86_64: eleven 8-byte fields, f_fsid the ninth, then
            // six ints (112 bytes).
            ulong[] buf = new ulong[14];
            if (statvfs(path, buf) != 0)
            {
                throw new Win32Exception(Marshal.GetLastWin32Error());
            }
            return (buf[8] << 32 | buf[8] >> 32).ToString("X");
        }

        [DllImport("kernel32", CharSet = CharSet.Unicode, SetLastError = true)]
        private static extern bool GetVolumeInformation(string root, StringBuilder name, int nameSize, out uint serial,
            out uint maxComponent, out uint flags, StringBuilder fileSystem, int fileSystemSize);

        [DllImport("libc", SetLastError = true)]
        private static extern int statvfs(string path, [Out] ulong[] buf);
    }
}
