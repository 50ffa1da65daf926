// Stands in for MetroFramework (MetroFramework.Forms.MetroForm and MetroFramework.MetroColorStyle):
// a plain Form that carries the colour style and draws it as an accent line along its top edge.
using System.Drawing;
using System.Windows.Forms;

namespace MetroFramework
{
    public enum MetroColorStyle { Default, Black, White, Silver, Blue, Green, Lime, Teal, Orange, Brown, Pink, Magenta, Purple, Red, Yellow }

    namespace Forms
    {
        public class MetroForm : Form
        {
            private MetroColorStyle style = MetroColorStyle.Blue;

            public MetroColorStyle Style
            {
                get { return style; }
                set { style = value; Invalidate(); }
            }

            public static Color StyleColor(MetroColorStyle s)
            {
                switch (s)
                {
                    case MetroColorStyle.Black: return Color.Black;
                    case MetroColorStyle.White: return Color.White;
                    case MetroColorStyle.Silver: return Color.Silver;
                    case MetroColorStyle.Green: return Color.FromArgb(0, 177, 89);
                    case MetroColorStyle.Lime: return Color.FromArgb(142, 188, 0);
                    case MetroColorStyle.Teal: return Color.FromArgb(0, 170, 173);
                    case MetroColorStyle.Orange: return Color.FromArgb(243, 119, 53);
                    case MetroColorStyle.Brown: return Color.FromArgb(165, 81, 0);
                    case MetroColorStyle.Pink: return Color.FromArgb(231, 113, 189);
                    case MetroColorStyle.Magenta: return Color.FromArgb(255, 0, 148);
                    case MetroColorStyle.Purple: return Color.FromArgb(124, 65, 153);
                    case MetroColorStyle.Red: return Color.FromArgb(209, 17, 65);
                    case MetroColorStyle.Yellow: return Color.FromArgb(255, 196, 37);
                    default: return Color.FromArgb(0, 174, 219);
                }
            }

            protected override void OnPaint(PaintEventArgs e)
            {
                base.OnPaint(e);
                using (var b = new SolidBrush(StyleColor(style)))
                    e.Graphics.FillRectangle(b, 0, 0, ClientSize.Width, 5);
            }
        }
    }
}
