using System.Reflection;
using System.Windows.Forms;

namespace TalneDex
{
    /// <summary>
    /// A ListBox that raises Scroll when the user scrolls it. Windows sends the list WM_VSCROLL;
    /// Mono's ListBox scrolls through a scroll bar of its own and sends none, so there the bar's
    /// ValueChanged is passed on instead.
    /// </summary>
    public class Superlistbox : ListBox
    {
        private const int WM_VSCROLL = 0x115;

        public event ScrollEventHandler Scroll;

        public Superlistbox()
        {
            // Mono keeps its vertical bar in this private field; the .NET ListBox has none.
            if (typeof(ListBox).GetField("vscrollbar", BindingFlags.NonPublic | BindingFlags.Instance)?.GetValue(this) is ScrollBar bar)
            {
                bar.ValueChanged += (sender, e) => OnScroll(new ScrollEventArgs(ScrollEventType.ThumbPosition, bar.Value, ScrollOrientation.VerticalScroll));
            }
        }

        protected virtual void OnScroll(ScrollEventArgs e)
        {
            Scroll?.Invoke(this, e);
        }

        protected override void WndProc(ref Message m)
        {
            base.WndProc(ref m);
            if (m.Msg == WM_VSCROLL)
            {
                OnScroll(new ScrollEventArgs((ScrollEventType)((int)m.WParam & 0xFFFF), TopIndex, ScrollOrientation.VerticalScroll));
            }
        }
    }
}
