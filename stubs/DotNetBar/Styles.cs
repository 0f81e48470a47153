// Stand-in for the DotNetBar style objects that the Designer code fills in (ColorEx, ItemStyle,
// ElementStyle, ShapeDescriptor / RoundRectangleShapeDescriptor), with the Office 2007 blue colour
// scheme that the colour-scheme parts resolve to and the painting the panels and buttons share.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>The colours of the colour-scheme parts (Office 2007, blue).</summary>
    internal static class ColorScheme
    {
        public static Color Get(eColorSchemePart part)
        {
            switch (part)
            {
                case eColorSchemePart.BarBackground: return Color.FromArgb(227, 239, 255);
                case eColorSchemePart.BarBackground2: return Color.FromArgb(175, 210, 255);
                case eColorSchemePart.BarDockedBorder: return Color.FromArgb(101, 147, 207);
                case eColorSchemePart.ItemBackground2: return Color.FromArgb(255, 213, 141);
                case eColorSchemePart.ItemBorder: return Color.FromArgb(101, 147, 207);
                case eColorSchemePart.ItemSeparator: return Color.FromArgb(154, 198, 255);
                case eColorSchemePart.ItemText: return Color.FromArgb(21, 66, 139);
                case eColorSchemePart.PanelBackground: return Color.FromArgb(221, 236, 254);
                case eColorSchemePart.PanelBackground2: return Color.FromArgb(152, 190, 240);
                case eColorSchemePart.PanelBorder: return Color.FromArgb(101, 147, 207);
                case eColorSchemePart.PanelText: return Color.FromArgb(21, 66, 139);
                default: return Color.Empty;
            }
        }
    }

    /// <summary>A colour given either directly or as a part of the colour scheme.</summary>
    public class ColorEx
    {
        private Color color = Color.Empty;
        private eColorSchemePart part = eColorSchemePart.None;

        public Color Color
        {
            get { return color; }
            set { color = value; part = eColorSchemePart.None; }
        }

        public eColorSchemePart ColorSchemePart
        {
            get { return part; }
            set { part = value; color = Color.Empty; }
        }

        /// <summary>The colour to paint with; Empty when none is set.</summary>
        internal Color Resolved => part != eColorSchemePart.None ? ColorScheme.Get(part) : color;
    }

    /// <summary>How a panel (or a panel's title) paints its background, border and text.</summary>
    public class ItemStyle
    {
        public ColorEx BackColor1 { get; } = new ColorEx();
        public ColorEx BackColor2 { get; } = new ColorEx();
        public ColorEx BorderColor { get; } = new ColorEx();
        public ColorEx ForeColor { get; } = new ColorEx();
        public StringAlignment Alignment { get; set; } = StringAlignment.Near;
        public eBorderType Border { get; set; } = eBorderType.None;
        public eBorderSide BorderSide { get; set; } = eBorderSide.All;
        public int GradientAngle { get; set; }
        public int MarginLeft { get; set; }

        internal void PaintBackground(Graphics g, Rectangle r)
        {
            Painter.Fill(g, r, BackColor1.Resolved, BackColor2.Resolved, GradientAngle);
        }

        internal void PaintBorderAndText(Graphics g, Rectangle r, string text, Font font, Color defaultFore)
        {
            Painter.Border(g, r, Border, BorderSide, BorderColor.Resolved);
            PaintText(g, r, text, font, defaultFore);
        }

        internal void PaintText(Graphics g, Rectangle r, string text, Font font, Color defaultFore)
        {
            if (string.IsNullOrEmpty(text)) return;
            Color fore = ForeColor.Resolved.IsEmpty ? defaultFore : ForeColor.Resolved;
            var tr = Rectangle.FromLTRB(r.Left + 2 + MarginLeft, r.Top + 1, r.Right - 2, r.Bottom - 1);
            Painter.Text(g, text, font, fore, tr, Alignment, StringAlignment.Center, StringTrimming.EllipsisCharacter);
        }
    }

    /// <summary>The box style of a group panel, a text box border or an item container.</summary>
    public class ElementStyle
    {
        /// <summary>Names a predefined style of the suite; kept as given.</summary>
        public string Class { get; set; } = "";
        public Color BackColor { get; set; } = Color.Empty;
        public eColorSchemePart BackColor2SchemePart { get; set; } = eColorSchemePart.None;
        public int BackColorGradientAngle { get; set; }
        public eStyleBorderType BorderTop { get; set; }
        public eStyleBorderType BorderBottom { get; set; }
        public eStyleBorderType BorderLeft { get; set; }
        public eStyleBorderType BorderRight { get; set; }
        public int BorderTopWidth { get; set; }
        public int BorderBottomWidth { get; set; }
        public int BorderLeftWidth { get; set; }
        public int BorderRightWidth { get; set; }
        public eColorSchemePart BorderColorSchemePart { get; set; } = eColorSchemePart.None;
        public eColorSchemePart BorderBottomColorSchemePart { get; set; } = eColorSchemePart.None;
        public int CornerDiameter { get; set; }
        public eCornerType CornerType { get; set; }
        public eStyleTextAlignment TextAlignment { get; set; }
        public eStyleTextAlignment TextLineAlignment { get; set; }
        public eColorSchemePart TextColorSchemePart { get; set; } = eColorSchemePart.None;
        public Color TextShadowColor { get; set; } = Color.Empty;
        public eStyleTextTrimming TextTrimming { get; set; }
    }

    /// <summary>The outline of a button.</summary>
    public abstract class ShapeDescriptor
    {
        internal abstract GraphicsPath GetPath(Rectangle r);
    }

    /// <summary>A rectangle with its own corner radius at each corner.</summary>
    public class RoundRectangleShapeDescriptor : ShapeDescriptor
    {
        private readonly int topLeft, topRight, bottomLeft, bottomRight;

        public RoundRectangleShapeDescriptor(int topLeft, int topRight, int bottomLeft, int bottomRight)
        {
            this.topLeft = topLeft; this.topRight = topRight; this.bottomLeft = bottomLeft; this.bottomRight = bottomRight;
        }

        internal override GraphicsPath GetPath(Rectangle r)
        {
            return Painter.RoundRect(r, topLeft, topRight, bottomRight, bottomLeft);
        }
    }

    /// <summary>Painting shared by the panels and buttons.</summary>
    internal static class Painter
    {
        public static void Fill(Graphics g, Rectangle r, Color c1, Color c2, int angle)
        {
            if (r.Width <= 0 || r.Height <= 0 || c1.IsEmpty) return;
            if (c2.IsEmpty || c2 == c1)
                using (var b = new SolidBrush(c1)) g.FillRectangle(b, r);
            else
                using (var b = new LinearGradientBrush(r, c1, c2, angle)) g.FillRectangle(b, r);
        }

        public static void Border(Graphics g, Rectangle r, eBorderType type, eBorderSide sides, Color color)
        {
            if (type == eBorderType.None || r.Width <= 1 || r.Height <= 1) return;
            if (color.IsEmpty) color = SystemColors.ControlDark;
            int x1 = r.Left, y1 = r.Top, x2 = r.Right - 1, y2 = r.Bottom - 1;
            Color light = type == eBorderType.SingleLine ? color : ControlPaint.LightLight(color);
            using (var dark = new Pen(color))
            using (var lite = new Pen(light))
            {
                if ((sides & eBorderSide.Top) != 0 && type != eBorderType.RoundedWithBottomLine) g.DrawLine(lite, x1, y1, x2, y1);
                if ((sides & eBorderSide.Left) != 0 && type != eBorderType.RoundedWithBottomLine) g.DrawLine(lite, x1, y1, x1, y2);
                if ((sides & eBorderSide.Bottom) != 0) g.DrawLine(dark, x1, y2, x2, y2);
                if ((sides & eBorderSide.Right) != 0 && type != eBorderType.RoundedWithBottomLine) g.DrawLine(dark, x2, y1, x2, y2);
                if (type == eBorderType.Etched && (sides & eBorderSide.Bottom) != 0 && y2 > y1) g.DrawLine(lite, x1, y2 - 1, x2, y2 - 1);
            }
        }

        public static void Text(Graphics g, string text, Font font, Color color, Rectangle r,
            StringAlignment h, StringAlignment v, StringTrimming trimming)
        {
            using (var b = new SolidBrush(color))
            using (var f = new StringFormat { Alignment = h, LineAlignment = v, Trimming = trimming, HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show })
                g.DrawString(text, font, b, r, f);
        }

        public static GraphicsPath RoundRect(Rectangle r, int tl, int tr, int br, int bl)
        {
            int max = Math.Max(0, Math.Min(r.Width, r.Height) / 2);
            tl = Math.Min(tl, max); tr = Math.Min(tr, max); br = Math.Min(br, max); bl = Math.Min(bl, max);
            var p = new GraphicsPath();
            if (tl > 0) p.AddArc(r.Left, r.Top, tl * 2, tl * 2, 180, 90); else p.AddLine(r.Left, r.Top, r.Left, r.Top);
            if (tr > 0) p.AddArc(r.Right - tr * 2, r.Top, tr * 2, tr * 2, 270, 90); else p.AddLine(r.Right, r.Top, r.Right, r.Top);
            if (br > 0) p.AddArc(r.Right - br * 2, r.Bottom - br * 2, br * 2, br * 2, 0, 90); else p.AddLine(r.Right, r.Bottom, r.Right, r.Bottom);
            if (bl > 0) p.AddArc(r.Left, r.Bottom - bl * 2, bl * 2, bl * 2, 90, 90); else p.AddLine(r.Left, r.Bottom, r.Left, r.Bottom);
            p.CloseFigure();
            return p;
        }

        /// <summary>The image drawn at the given size (null size: as it is).</summary>
        public static Image Scaled(Image image, Size size)
        {
            if (image == null || size.IsEmpty || image.Size == size) return image;
            var bmp = new Bitmap(size.Width, size.Height);
            using (var g = Graphics.FromImage(bmp))
            {
                g.InterpolationMode = InterpolationMode.HighQualityBicubic;
                g.DrawImage(image, new Rectangle(Point.Empty, size));
            }
            return bmp;
        }
    }
}
