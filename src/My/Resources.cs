using System.Drawing;

namespace TalneDex.My.Resources
{
    /// <summary>
    /// The engine light images. The art is missing: both are blank placeholders, told apart by
    /// their Tag. Each is made once, so PictureBox6.Image can be compared with them.
    /// </summary>
    internal static class Resources
    {
        private static Bitmap _engine_on;
        private static Bitmap _engine_off;

        internal static Bitmap engine_on
        {
            get { return _engine_on ??= new Bitmap(48, 48) { Tag = "engine_on" }; }
        }

        internal static Bitmap engine_off
        {
            get { return _engine_off ??= new Bitmap(48, 48) { Tag = "engine_off" }; }
        }
    }
}
