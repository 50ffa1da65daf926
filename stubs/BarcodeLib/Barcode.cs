// Stands in for BarcodeLib's Barcode, TYPE, AlignmentPositions and LabelPositions (the members 009
// ElvoVan's picking lists call): Encode draws the bars with ZXing.Net and writes the encoded text as
// the label where LabelPosition puts it.
using System.Drawing;
using ZXing;
using ZXing.Common;

namespace BarcodeLib
{
    /// <summary>The symbologies the program encodes.</summary>
    public enum TYPE { CODE128 }

    /// <summary>Where the bars sit when the image is wider than they need.</summary>
    public enum AlignmentPositions { CENTER, LEFT, RIGHT }

    /// <summary>Where the label (the encoded text) is written.</summary>
    public enum LabelPositions { TOPLEFT, TOPCENTER, TOPRIGHT, BOTTOMLEFT, BOTTOMCENTER, BOTTOMRIGHT }

    public class Barcode
    {
        public bool IncludeLabel { get; set; }
        public AlignmentPositions Alignment { get; set; } = AlignmentPositions.CENTER;
        public LabelPositions LabelPosition { get; set; } = LabelPositions.BOTTOMCENTER;

        /// <summary>An image Width x Height of Data in the given symbology, bars in ForeColor on BackColor.</summary>
        public Image Encode(TYPE iType, string StringToEncode, Color ForeColor, Color BackColor, int Width, int Height)
        {
            using (var font = new Font(FontFamily.GenericMonospace, 10f, FontStyle.Bold))
            {
                int labelHeight = IncludeLabel ? font.Height : 0;
                var writer = new BarcodeWriter
                {
                    Format = BarcodeFormat.CODE_128,
                    Options = new EncodingOptions { Width = Width, Height = Height - labelHeight, Margin = 0, PureBarcode = true },
                };
                writer.Renderer = new ZXing.Rendering.BitmapRenderer { Foreground = ForeColor, Background = BackColor };
                using (Bitmap bars = writer.Write(StringToEncode))
                {
                    var image = new Bitmap(Width, Height);
                    using (var g = Graphics.FromImage(image))
                    {
                        g.Clear(BackColor);
                        bool top = LabelPosition == LabelPositions.TOPLEFT || LabelPosition == LabelPositions.TOPCENTER || LabelPosition == LabelPositions.TOPRIGHT;
                        int x = Alignment == AlignmentPositions.LEFT ? 0 : Alignment == AlignmentPositions.RIGHT ? Width - bars.Width : (Width - bars.Width) / 2;
                        g.DrawImage(bars, x, top ? labelHeight : 0, bars.Width, bars.Height);
                        if (IncludeLabel)
                        {
                            var format = new StringFormat
                            {
                                Alignment = LabelPosition == LabelPositions.TOPLEFT || LabelPosition == LabelPositions.BOTTOMLEFT ? StringAlignment.Near
                                          : LabelPosition == LabelPositions.TOPRIGHT || LabelPosition == LabelPositions.BOTTOMRIGHT ? StringAlignment.Far : StringAlignment.Center,
                            };
                            using (var brush = new SolidBrush(ForeColor))
                                g.DrawString(StringToEncode, font, brush, new RectangleF(0, top ? 0 : Height - labelHeight, Width, labelHeight), format);
                        }
                    }
                    return image;
                }
            }
        }
    }
}
