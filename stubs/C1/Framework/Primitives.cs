// Stand-in for the ComponentOne C1.Framework value types (Thickness, Corners, alignments),
// written from how 013_Calendar and 029_C1Ribbon use them.
using System;
using System.ComponentModel;
using System.Drawing;

namespace C1.Framework
{
    /// <summary>Widths of the four sides of a border, padding or margin.</summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    public partial struct Thickness
    {
        public static readonly Thickness Empty = new Thickness(0);
        public int Left, Top, Right, Bottom;
        public Thickness(int all) { Left = Top = Right = Bottom = all; }
        public Thickness(int horizontal, int vertical) { Left = Right = horizontal; Top = Bottom = vertical; }
        public Thickness(int left, int top, int right, int bottom) { Left = left; Top = top; Right = right; Bottom = bottom; }
        public int Horizontal => Left + Right;
        public int Width => Left + Right;
        public int Height => Top + Bottom;
        public int Vertical => Top + Bottom;
        public bool IsEmpty => Left == 0 && Top == 0 && Right == 0 && Bottom == 0;
        public Thickness Inflate(int d) => new Thickness(Left + d, Top + d, Right + d, Bottom + d);
        public Rectangle Shrink(Rectangle r) => new Rectangle(r.X + Left, r.Y + Top, Math.Max(0, r.Width - Horizontal), Math.Max(0, r.Height - Vertical));
        public static bool operator ==(Thickness a, Thickness b) => a.Left == b.Left && a.Top == b.Top && a.Right == b.Right && a.Bottom == b.Bottom;
        public static bool operator !=(Thickness a, Thickness b) => !(a == b);
        public static Thickness operator +(Thickness a, Thickness b) => new Thickness(a.Left + b.Left, a.Top + b.Top, a.Right + b.Right, a.Bottom + b.Bottom);
        public override bool Equals(object obj) => obj is Thickness t && t == this;
        public override int GetHashCode() => Left ^ (Top << 8) ^ (Right << 16) ^ (Bottom << 24);
        public override string ToString() => $"{Left}, {Top}, {Right}, {Bottom}";
    }

    /// <summary>Radii of the four corners of a rounded border.</summary>
    public struct Corners
    {
        public static readonly Corners Empty = new Corners(0);
        public int LeftTop, RightTop, LeftBottom, RightBottom;
        public Corners(int all) { LeftTop = RightTop = LeftBottom = RightBottom = all; }
        public Corners(int leftTop, int rightTop, int leftBottom, int rightBottom) { LeftTop = leftTop; RightTop = rightTop; LeftBottom = leftBottom; RightBottom = rightBottom; }
        public bool IsEmpty => LeftTop == 0 && RightTop == 0 && LeftBottom == 0 && RightBottom == 0;
        public static bool operator ==(Corners a, Corners b) => a.Equals(b);
        public static bool operator !=(Corners a, Corners b) => !a.Equals(b);
        public override bool Equals(object obj) => obj is Corners c && c.LeftTop == LeftTop && c.RightTop == RightTop && c.LeftBottom == LeftBottom && c.RightBottom == RightBottom;
        public override int GetHashCode() => LeftTop ^ (RightTop << 8) ^ (LeftBottom << 16) ^ (RightBottom << 24);
    }

    /// <summary>How content is placed along one axis of its box.</summary>
    public enum Alignment { Near, Center, Far, Spread, Stretch = Spread, Left = Near, Right = Far }

    /// <summary>Where an image sits relative to the text or box.</summary>
    public enum ImageAlignment { Inside, Middle, LeftTop, LeftCenter, LeftBottom, CenterTop, CenterCenter, CenterBottom, RightTop, RightCenter, RightBottom, Left, Top, Right, Bottom, FarTop = RightTop }

    /// <summary>Which dimension of a control follows its element content.</summary>
    public enum AutoSizeElement { None, Width, Height, Both, Horizontal = Width, Vertical = Height }

    /// <summary>How an image is sized into its box.</summary>
    public enum ImageScaling { None, Clip, Stretch, Scale, Tile, TileStretch, Hide, AlwaysResizeFill, FitBestFit, ResizeStretch, TileStretchHorizontal, TileStretchVertical }
}
