/*
 * Reads the display DPI once, when the class is first used, and keeps both the exact scale factor
 * and a bucketed RowKind level. It also records frame metrics and the OS version, and builds an
 * ordered name table for keyboard shortcuts. The ToDevice family multiplies logical pixel values
 * by that factor with sign-aware rounding, so scaled sizes, thicknesses and rectangles share one
 * conversion. KeysToString and StringToKeys use the same name table, so a shortcut written by one
 * can be read back by the other. The remaining methods paint stretched image borders and glow text
 * through GDI and DWM, split captions across two text elements, query window state through Win32
 * calls and throw formatted argument errors.
 */
#pragma warning disable 436
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;
using C1.Framework;
using C1.Util.Win;
using C1.Win.C1Ribbon;

internal static class DpiHelper
{
    /// <summary>
    /// Real OS version, filled in the static constructor from RtlGetVersion or, if that call fails,
    /// from Environment.OSVersion; each IsWindows…OrLater property reads it.
    /// </summary>
    static private Version _osVersion;
    /// <summary>
    /// Exact display scale, not the bucketed level; it starts at 1 and is replaced in the static
    /// constructor before the ToDevice call there, so scaling inside the constructor already uses
    /// the measured factor.
    /// </summary>
    static private float _scaleFactor = 1f;
    /// <summary>
    /// Bucketed DPI level chosen from the measured factor; Row0 means the factor is below 1.125,
    /// and GetScaledWindowWidth uses that case to decide whether to infer the scale from the window
    /// itself.
    /// </summary>
    private static RowKind _scaledDpi;
    /// <summary>
    /// Converters are fetched once in the static constructor and reused by the string conversion
    /// helpers.
    /// </summary>
    private static TypeConverter _colorTC;
    private static TypeConverter _fontTC;
    /// <summary>
    /// Key names in insertion order. KeysToString walks this list, so its order decides how
    /// modifiers are written: Ctrl comes before Alt, and Alt before Shift.
    /// </summary>
    private static readonly List<string> _keyNames;
    /// <summary>
    /// Maps each key name to its Keys value; KeysToString and StringToKeys both look up here.
    /// </summary>
    private readonly static IDictionary _keyValues;
    /// <summary>
    /// Sum of the frame width and the padded border width from GetSystemMetrics, read once at
    /// startup.
    /// </summary>
    internal static readonly int ResizeBorderWidth;
    /// <summary>
    /// True when the padded border metric is positive.
    /// </summary>
    internal static readonly bool HasPaddedBorder;
    /// <summary>
    /// Characters that CanLineBreakBetweenCharacters refuses to place at the start of the second
    /// part of a split.
    /// </summary>
    static string _prohibitedNotToStartChars = @"!%),.:;>?]}¢¨°·ˇˉ―‖’”„‟†‡›∶、。〃〆〈《「『〕〗〞︵︹︽︿﹃﹘﹚﹜！＂％＇），．：；？］｀｜｝～" +
        "·–— ’”•‥„‧╴ 、。〆〈《「『〕〞︰︱︲︳︵︷︹︻︽︿﹁﹃﹏﹐﹑﹒\uFE53﹔﹕﹖﹘﹚﹜！），．：；？］｜｝､｝〕〉》」』】〙〗〟’”｠»ヽヾーァィ" +
        "ゥェォッャュョヮヵヶぁぃぅぇぉっゃゅょゎゕゖㇰㇱㇲㇳㇴㇵㇶㇷㇸㇹㇺㇻㇼㇽㇾㇿ々〻‐゠–〜 ?!‼⁇⁈⁉・、。°’”℃〆〈《「『〕！％），．：；？］｝";
    /// <summary>
    /// Characters after which CanLineBreakBetweenCharacters refuses a break; they are checked
    /// against the last character of the first part.
    /// </summary>
    static string _prohibitedNotToEndChars = "";
    static DpiHelper()
    {
        // An information context on the display is enough to read LOGPIXELSX and LOGPIXELSY; it is
        // deleted right after the two reads.
        IntPtr dc = Win32.CreateIC("DISPLAY", IntPtr.Zero, IntPtr.Zero, IntPtr.Zero);
        int dpiXActual = Win32.GetDeviceCaps(dc, 88 /*LOGPIXELSX*/);
        int dpiYActual = Win32.GetDeviceCaps(dc, 90 /*LOGPIXELSY*/);
        Win32.DeleteDC(dc);
        // Average of both axes divided by 96: 120 and 120 dpi give 240 / 192 = 1.25, and 96 and 96
        // give 1.0.
        float dpiFactor = (dpiXActual + dpiYActual) / 192f;

        // Buckets the factor at the midpoints between steps: 1.25 falls in 1.125..1.375 and
        // becomes Row1, 1.0 becomes Row0, and anything from 2.75 up becomes Row6.
        if (dpiFactor < 1.125f)
        {
            _scaledDpi = RowKind.Row0;
        }
        else if (dpiFactor < 1.375f)
        {
            _scaledDpi = RowKind.Row1;
        }
        else if (dpiFactor < 1.625f)
        {
            _scaledDpi = RowKind.Row2;
        }
        else if (dpiFactor < 1.875f)
        {
            _scaledDpi = RowKind.Row3;
        }
        else if (dpiFactor < 2.25f)
        {
            _scaledDpi = RowKind.Row4;
        }
        else if (dpiFactor < 2.75f)
        {
            _scaledDpi = RowKind.Row5;
        }
        else
        {
            _scaledDpi = RowKind.Row6;
        }

        // Must precede the block below, because ToDevice reads _scaleFactor.
        _scaleFactor = dpiFactor;

        // Only scaled displays touch the minimized-window metrics. The width is rewritten through
        // SPI_SETMINIMIZEDMETRICS only when it still holds exactly 154, so a width that differs is
        // left alone; at factor 1.5 it becomes ToDevice(154) = 231.
        if (_scaledDpi != RowKind.Row0)
        {
            Win32.MINIMIZEDMETRICS mmetrics = new Win32.MINIMIZEDMETRICS();
            // cbSize is set before the read because the same struct is passed to both the get call
            // and the set call.
            mmetrics.cbSize = Marshal.SizeOf(typeof(Win32.MINIMIZEDMETRICS));
            if (Win32.SystemParametersInfo(43 /*SPI_GETMINIMIZEDMETRICS*/, mmetrics.cbSize, ref mmetrics, 0))
                if (mmetrics.iWidth == 154)
                {
                    mmetrics.iWidth = ToDevice(154);
                    Win32.SystemParametersInfo(44 /*SPI_SETMINIMIZEDMETRICS*/, mmetrics.cbSize, ref mmetrics, 0);
                }
        }
        int focusBorderCX = Win32.GetSystemMetrics(32 /*SM_CXFRAME*/);
        int focusBorderCXNew = Win32.GetSystemMetrics(92 /*SM_CXPADDEDBORDER*/);
        ResizeBorderWidth = focusBorderCX + focusBorderCXNew;
        HasPaddedBorder = focusBorderCXNew > 0;
        Win32.OSVERSIONINFOEX vi = new Win32.OSVERSIONINFOEX();
        vi.dwOSVersionInfoSize = 276;
        // RtlGetVersion returns zero on success; any other status falls back to the managed
        // version.
        if (Win32.RtlGetVersion(ref vi) == 0)
            _osVersion = new Version((int)vi.dwMajorVersion, (int)vi.dwMinorVersion, (int)vi.dwBuildNumber, 0);
        else
            _osVersion = Environment.OSVersion.Version;
        _colorTC = TypeDescriptor.GetConverter(typeof(Color));
        _fontTC = TypeDescriptor.GetConverter(typeof(Font));
        // Both collections are filled only through SetKeyData, so they stay in step; 33 names are
        // registered.
        _keyValues = new Hashtable(34);
        _keyNames = new List<string>(34);
        SetKeyData("Enter", Keys.Return);
        SetKeyData("F12", Keys.F12);
        SetKeyData("F11", Keys.F11);
        SetKeyData("F10", Keys.F10);
        SetKeyData("End", Keys.End);
        SetKeyData("Ctrl", Keys.Control);
        SetKeyData("F8", Keys.F8);
        SetKeyData("F9", Keys.F9);
        SetKeyData("Alt", Keys.Alt);
        SetKeyData("F4", Keys.F4);
        SetKeyData("F5", Keys.F5);
        SetKeyData("F6", Keys.F6);
        SetKeyData("F7", Keys.F7);
        SetKeyData("F1", Keys.F1);
        SetKeyData("F2", Keys.F2);
        SetKeyData("F3", Keys.F3);
        SetKeyData("PgDn", Keys.Next);
        SetKeyData("Ins", Keys.Insert);
        SetKeyData("Home", Keys.Home);
        SetKeyData("Del", Keys.Delete);
        SetKeyData("Shift", Keys.Shift);
        SetKeyData("PgUp", Keys.Prior);
        SetKeyData("Back", Keys.Back);
        SetKeyData("0", Keys.D0);
        SetKeyData("1", Keys.D1);
        SetKeyData("2", Keys.D2);
        SetKeyData("3", Keys.D3);
        SetKeyData("4", Keys.D4);
        SetKeyData("5", Keys.D5);
        SetKeyData("6", Keys.D6);
        SetKeyData("7", Keys.D7);
        SetKeyData("8", Keys.D8);
        SetKeyData("9", Keys.D9);
    }
    /// <summary>
    /// Adding the same name twice would overwrite the table entry but add a second list entry, so
    /// KeysToString would see that name twice.
    /// </summary>
    private static void SetKeyData(string name, Keys key)
    {
        _keyValues[name] = key;
        _keyNames.Add(name);
    }

    /// <summary>
    /// Bucketed DPI level from the static constructor; nothing else assigns it, so it stays fixed
    /// for the life of the process.
    /// </summary>
    internal static RowKind CurrentDpiLevel
    {
        get { return _scaledDpi; }
    }
    /// <summary>
    /// Divides by the scale factor and rounds away from zero to the nearer integer. At 1.25, 14
    /// gives 11.2 + 0.4995 → 11, and -14 gives -11.2 - 0.4995 → -11. The 0.4995 offset sends an
    /// exact half toward zero.
    /// </summary>
    internal static int ToLogical(int logical)
    {
        return (int)(logical / _scaleFactor + (logical > 0 ? 0.4995f : -0.4995f)); //fix int rounding
    }

    /// <summary>
    /// Multiplies by the scale factor with sign-aware rounding. At 1.25, 11 gives 13.75 + 0.4995 =
    /// 14.2495 → 14 and -11 gives -14, while 10 gives 12.5 + 0.4995 = 12.9995 → 12, so exact halves
    /// go toward zero.
    /// </summary>
    internal static int ToDevice(int physical)
    {
        return (int)(_scaleFactor * physical + (physical > 0 ? 0.4995f : -0.4995f)); //fix int rounding
    }

    /// <summary>
    /// Same rounding as ToDevice, for fractional inputs: at 1.5, 2.5 gives 3.75 + 0.4995 → 4.
    /// </summary>
    internal static int ToDeviceFloat(float value) => (int)(_scaleFactor * value + (value > 0f ? 0.4995f : -0.4995f));

    /// <summary>
    /// Each dimension is rounded on its own, so the aspect ratio can shift by a pixel.
    /// </summary>
    internal static Size ScaleSize(Size size)
    {
        return new Size(ToDevice(size.Width), ToDevice(size.Height));
    }

    /// <summary>
    /// The margin is scaled once and counted on both sides: at 1.5, a 16x16 size with margin 2
    /// gives 24 + 2 × 3 = 30 on each axis.
    /// </summary>
    internal static Size ScaleSizeWithMargin(Size size, int margin)
    {
        margin = ToDevice(margin) * 2;
        return new Size(ToDevice(size.Width) + margin, ToDevice(size.Height) + margin);
    }

    internal static Size ToDeviceSize(int width, int height)
    {
        return new Size(ToDevice(width), ToDevice(height));
    }

    internal static Thickness ToDeviceThickness(int thickness)
    {
        return new Thickness(ToDevice(thickness));
    }

    internal static Thickness ToDeviceThicknessHV(int horizThickness, int vertThickness)
    {
        return new Thickness(ToDevice(horizThickness), ToDevice(vertThickness));
    }

    internal static Thickness ToDeviceThicknessSides(int leftthickness, int topthickness, int rightthickness, int bottomthickness)
    {
        return new Thickness(ToDevice(leftthickness), ToDevice(topthickness), ToDevice(rightthickness), ToDevice(bottomthickness));
    }

    internal static Thickness ToDeviceThicknessSidesFloat(float leftthickness, float topthickness, float rightthickness, float bottomthickness)
    {
        return new Thickness(ToDeviceFloat(leftthickness), ToDeviceFloat(topthickness), ToDeviceFloat(rightthickness), ToDeviceFloat(bottomthickness));
    }

    internal static Rectangle ToDeviceRectangle(int left, int top, int width, int height)
    {
        return new Rectangle(ToDevice(left), ToDevice(top), ToDevice(width), ToDevice(height));
    }

    internal static bool IsWindowsXPOrLater
    {
        get
        {
            return _osVersion.Major > 5 || (_osVersion.Major == 5 && _osVersion.Minor >= 1 && _osVersion.MajorRevision >= 1);
        }
    }
    internal static bool IsWindowsVistaOrLater
    {
        get { return _osVersion.Major >= 6; }
    }
    internal static bool IsWindows7OrLater
    {
        get
        {
            return (_osVersion.Major > 6) || ((_osVersion.Major == 6) && (_osVersion.Minor >= 1));
        }
    }
    internal static bool IsWindows8OrLater
    {
        get
        {
            return (_osVersion.Major > 6) || ((_osVersion.Major == 6) && (_osVersion.Minor >= 2));
        }
    }
    /// <summary>
    /// True for any major version above 10, and for major 10 only when the build is at least 17134
    /// or the minor part is positive, so 10.0.10240 reads as false.
    /// </summary>
    internal static bool IsWindows10OrLater
    {
        get
        {
            return (_osVersion.Major == 10 && (_osVersion.Build >= 17134 || _osVersion.Minor > 0)) || _osVersion.Major > 10;
        }
    }

    /// <summary>
    /// Uses the invariant culture, so the text reads back the same way under any current culture;
    /// StringToColor is its inverse.
    /// </summary>
    internal static string ColorToString(Color color)
    {
        return _colorTC.ConvertToString(null, CultureInfo.InvariantCulture, color);
    }
    /// <summary>
    /// Parse errors surface as exceptions from the converter; the result is unboxed to Color.
    /// </summary>
    internal static Color StringToColor(string s)
    {
        return (Color)_colorTC.ConvertFromString(null, CultureInfo.InvariantCulture, s);
    }

    internal static string FontToString(Font font)
    {
        return _fontTC.ConvertToString(null, CultureInfo.InvariantCulture, font);
    }
    internal static Font StringToFont(string s)
    {
        return (Font)_fontTC.ConvertFromString(null, CultureInfo.InvariantCulture, s);
    }

    /// <summary>
    /// Builds text such as "Ctrl+Shift+F5". Each modifier bit is named first, in table order, with
    /// '+' between and after the names. The key code is then looked up in the table, so Keys.Return
    /// gives "Enter" and Keys.D1 gives "1".
    /// </summary>
    internal static string KeysToString(Keys keys)
    {
        StringBuilder buffer = new StringBuilder(32);
        Keys mods = keys & Keys.Modifiers;
        bool sep = false;
        for (int i = 0; i < _keyNames.Count; i++)
        {
            string name = _keyNames[i];
            // Only the Ctrl, Alt and Shift entries carry modifier bits, so only they can match
            // here.
            if (((Keys)_keyValues[name] & mods) != 0)
            {
                if (sep)
                    buffer.Append('+');
                buffer.Append(name);
                sep = true;
            }
        }
        if (sep)
            buffer.Append('+');
        Keys keyCode = keys & Keys.KeyCode;
        bool found = false;
        for (int i = 0; i < _keyNames.Count; i++)
        {
            string name = _keyNames[i];
            // Equals compares the boxed Keys values exactly; the first table entry with that code
            // wins.
            if (((Keys)_keyValues[name]).Equals(keyCode))
            {
                buffer.Append(name);
                found = true;
                break;
            }
        }
        // Codes absent from the table fall back to their enum name, so Keys.A gives "A".
        if (!found && Enum.IsDefined(typeof(Keys), (int)keyCode))
            buffer.Append(keyCode.ToString());
        return buffer.ToString();
    }

    /// <summary>
    /// Inverse of KeysToString. "Ctrl+Shift+F5" splits into three trimmed tokens; each is looked up
    /// in the table first and otherwise parsed as a Keys name, and the values are OR-ed into
    /// Control | Shift | F5.
    /// </summary>
    internal static Keys StringToKeys(string s)
    {
        // An empty string means no shortcut.
        if (s.Length == 0)
            return Keys.None;
        string[] tokens = s.Split('+');
        Keys res = Keys.None;
        bool hasKeyCode = false;
        for (int i = 0; i < tokens.Length; i++)
        {
            string key = tokens[i].Trim();
            object value = _keyValues[key];
            if (value == null)
                value = Enum.Parse(typeof(Keys), key);
            if (value == null)
                throw new FormatException("Key name is not valid.");
            Keys kval = (Keys)value;
            // Any value with key-code bits counts as the one allowed key, so "Ctrl+A+B" throws
            // here when it reaches B.
            if ((kval & Keys.KeyCode) != 0)
            {
                if (hasKeyCode)
                    throw new FormatException("Key combination is not valid.");
                hasKeyCode = true;
            }
            res |= kval;
        }
        return res;
    }

    /// <summary>
    /// Replaces only the alpha channel and keeps the red, green and blue components.
    /// </summary>
    static internal Color EnsureOpaque(Color color)
    {
        if (color.A < 255)
            color = Color.FromArgb(255, color);
        return color;
    }

    /// <summary>
    /// The date part is fixed to the calendar's earliest supported date, so only the time of day
    /// varies. For example, 14:05:33.789 becomes that date plus 14:05:33, with the milliseconds
    /// dropped.
    /// </summary>
    internal static DateTime CurrentTimeStamp
    {
        get
        {
            TimeSpan span = DateTime.Now.TimeOfDay;
            span = new TimeSpan(span.Hours, span.Minutes, span.Seconds);
            return GetMinCalendarDate().Add(span);
        }
    }

    internal static DateTime GetMinCalendarDate()
    {
        return CultureInfo.CurrentCulture.Calendar.MinSupportedDateTime;
    }

    /// <summary>
    /// Returns true as soon as one property is visible to designer serialization and reports a
    /// value worth serializing; an object whose properties are all hidden, or all report nothing to
    /// serialize, gives false.
    /// </summary>
    internal static bool HasSerializableProperties(object obj)
    {
        foreach (PropertyDescriptor prop in TypeDescriptor.GetProperties(obj))
        {
            if (prop.SerializationVisibility != DesignerSerializationVisibility.Hidden &&
                prop.ShouldSerializeValue(obj))
                return true;
        }
        return false;
    }

    /// <summary>
    /// Chooses the cheapest path. Equal height and width draws the image unscaled, equal height
    /// alone stretches only horizontally, and equal width alone stretches only vertically.
    /// Otherwise a nine-slice draw keeps the corners unscaled while the edges and center stretch.
    /// </summary>
    internal static void DrawNineSliceImage(Graphics g, Image image, int x, int y, int width, int height)
    {
        int imageWidth = image.Width, imageHeight = image.Height;
        if (imageHeight == height)
        {
            if (imageWidth != width)
            {
                DrawHorizontalStretch(g, image, x, y, width, height);
            }
            else
            {
                g.DrawImage(image, x, y);
            }
        }
        else if (imageWidth == width)
        {
            DrawVerticalStretch(g, image, x, y, width, height);
        }
        else
        {
            // Each corner is a third of the smaller of image and target: a 30x30 image drawn into
            // 100x40 gives w = min(10, 33) = 10 and h = min(10, 13) = 10.
            int w = Math.Min(imageWidth / 3, width / 3);
            int h = Math.Min(imageHeight / 3, height / 3);

            int ww = w + w;
            int hh = h + h;

            // The center is drawn first in every case. For the example above it maps source
            // (10,10,10,10) onto target (x+10, y+10, 80, 20).
            Rectangle drawRect = new Rectangle(x + w, y + h, width - ww, height - hh);

            g.DrawImage(image, drawRect, w, h, imageWidth - ww, imageHeight - hh, GraphicsUnit.Pixel);

            // Corners and edges need both w and h. The two branches below handle targets so narrow
            // or short that one of them comes out as zero, and draw only side columns or only top
            // and bottom strips.
            if (w > 0 && h > 0)
            {
                // Left and right edges stretch vertically only.
                drawRect.X = x;
                drawRect.Width = w;
                g.DrawImage(image, drawRect, 0, h, w, imageHeight - hh, GraphicsUnit.Pixel);

                drawRect.X = x + width - w;
                g.DrawImage(image, drawRect, imageWidth - w, h, w, imageHeight - hh, GraphicsUnit.Pixel);

                // Top and bottom edges stretch horizontally only.
                drawRect.X = x + w;
                drawRect.Width = width - ww;
                drawRect.Y = y;
                drawRect.Height = h;
                g.DrawImage(image, drawRect, w, 0, imageWidth - ww, h, GraphicsUnit.Pixel);

                drawRect.Y = y + height - h;
                g.DrawImage(image, drawRect, w, imageHeight - h, imageWidth - ww, h, GraphicsUnit.Pixel);

                // The four corners are copied at their own size.
                drawRect.X = x;
                drawRect.Width = w;
                g.DrawImage(image, drawRect, 0, imageHeight - h, w, h, GraphicsUnit.Pixel);

                drawRect.X = x + width - w;
                g.DrawImage(image, drawRect, imageWidth - w, imageHeight - h, w, h, GraphicsUnit.Pixel);

                drawRect.Y = y;
                g.DrawImage(image, drawRect, imageWidth - w, 0, w, h, GraphicsUnit.Pixel);

                drawRect.X = x;
                g.DrawImage(image, drawRect, 0, 0, w, h, GraphicsUnit.Pixel);
            }
            else if (w > 0)
            {
                drawRect.X = x;
                drawRect.Width = w;
                g.DrawImage(image, drawRect, 0, 0, w, imageHeight, GraphicsUnit.Pixel);

                drawRect.X = x + width - w;
                g.DrawImage(image, drawRect, imageWidth - w, 0, w, imageHeight, GraphicsUnit.Pixel);
            }
            else if (h > 0)
            {
                drawRect.Y = y;
                drawRect.Height = h;
                g.DrawImage(image, drawRect, 0, 0, imageWidth, h, GraphicsUnit.Pixel);

                drawRect.Y = y + height - h;
                g.DrawImage(image, drawRect, 0, imageHeight - h, imageWidth, h, GraphicsUnit.Pixel);
            }
        }
    }

    /// <summary>
    /// Keeps the left and right thirds, capped at a third of the target width, unscaled and
    /// stretches the middle. A 30-wide image drawn into 100 gives caps of 10 and an 80-wide center
    /// taken from the 10-wide middle.
    /// </summary>
    internal static void DrawHorizontalStretch(Graphics g, Image image, int x, int y, int width, int height)
    {
        int imageWidth = image.Width, imageHeight = image.Height;
        int w = Math.Min(imageWidth / 3, width / 3);
        Rectangle drawRect = new Rectangle(x + w, y, width - w - w, height);
        g.DrawImage(image, drawRect, w, 0, imageWidth - w - w, imageHeight, GraphicsUnit.Pixel);

        if (w > 0)
        {
            drawRect.X = x;
            drawRect.Width = w;
            g.DrawImage(image, drawRect, 0, 0, w, imageHeight, GraphicsUnit.Pixel);

            drawRect.X = x + width - w;
            g.DrawImage(image, drawRect, imageWidth - w, 0, w, imageHeight, GraphicsUnit.Pixel);
        }
    }

    /// <summary>
    /// Vertical counterpart of DrawHorizontalStretch: the top and bottom caps keep their height and
    /// the middle band stretches.
    /// </summary>
    internal static void DrawVerticalStretch(Graphics g, Image image, int x, int y, int width, int height)
    {
        int imageWidth = image.Width, imageHeight = image.Height;
        int h = Math.Min(imageHeight / 3, height / 3);
        Rectangle drawRect = new Rectangle(x, y + h, width, height - h - h);
        g.DrawImage(image, drawRect, 0, h, imageWidth, imageHeight - h - h, GraphicsUnit.Pixel);

        if (h > 0)
        {
            drawRect.Y = y;
            drawRect.Height = h;
            g.DrawImage(image, drawRect, 0, 0, imageWidth, h, GraphicsUnit.Pixel);

            drawRect.Y = y + height - h;
            g.DrawImage(image, drawRect, 0, imageHeight - h, imageWidth, h, GraphicsUnit.Pixel);
        }
    }

    /// <summary>
    /// Cuts the image into parts equal columns and copies column part into a new 32bpp
    /// premultiplied bitmap that the caller owns; a 90-wide image with 3 parts and part 2 copies x
    /// 60..89. Returns null for a null image or when part is not below parts. Any remainder columns
    /// left by the integer division are never included.
    /// </summary>
    internal static Image GetHorizontalSlice(Image image, int part, int parts)
    {
        Bitmap bitmap = null;

        if (image != null && part < parts)
        {
            int height = image.Height;
            int width = image.Width / parts;

            bitmap = new Bitmap(width, height, System.Drawing.Imaging.PixelFormat.Format32bppPArgb);
            Graphics g = Graphics.FromImage(bitmap);

            g.DrawImage(
                image,
                new Rectangle(0, 0, width, height),
                width * part,
                0,
                width,
                height,
                GraphicsUnit.Pixel,
                null, null,
                IntPtr.Zero);

            g.Dispose();
        }

        return bitmap;
    }

    /// <summary>
    /// Row counterpart of GetHorizontalSlice: the height is divided by parts, and the source y is
    /// height × part.
    /// </summary>
    internal static Image GetVerticalSlice(Image image, int part, int parts)
    {
        Bitmap bitmap = null;

        if (image != null && part < parts)
        {
            int height = image.Height / parts;
            int width = image.Width;

            bitmap = new Bitmap(width, height, System.Drawing.Imaging.PixelFormat.Format32bppPArgb);
            Graphics g = Graphics.FromImage(bitmap);

            g.DrawImage(
                image,
                new Rectangle(0, 0, width, height),
                0,
                height * part,
                width,
                height,
                GraphicsUnit.Pixel,
                null, null,
                IntPtr.Zero);

            g.Dispose();
        }

        return bitmap;
    }

    /// <summary>
    /// Combines both slicing directions to copy one cell of an equal grid: a 64x32 image with 4 by
    /// 2 parts and cell (1,1) copies (16,16,16,16).
    /// </summary>
    internal static Image GetGridCell(Image image, int xPart, int xParts, int yPart, int yParts)
    {
        Bitmap bitmap = null;

        if (image != null && xPart < xParts && yPart < yParts)
        {
            int width = image.Width / xParts;
            int height = image.Height / yParts;

            bitmap = new Bitmap(width, height, System.Drawing.Imaging.PixelFormat.Format32bppPArgb);
            Graphics g = Graphics.FromImage(bitmap);

            g.DrawImage(
                image,
                new Rectangle(0, 0, width, height),
                xPart * width,
                yPart * height,
                width,
                height,
                GraphicsUnit.Pixel,
                null, null,
                IntPtr.Zero);

            g.Dispose();
        }

        return bitmap;
    }

    /// <summary>
    /// Returns null for a null name or one made only of whitespace.
    /// </summary>
    internal static string MakeUniqueName(IContainer container, string sampleName)
    {
        if (sampleName == null)
            return null;

        //Trim
        StringBuilder sb = new StringBuilder(sampleName.Length);
        // Removes every whitespace character, not only leading and trailing ones, so "my button"
        // becomes "mybutton".
        for (int i = 0; i < sampleName.Length; i++)
        {
            char c = sampleName[i];
            if (!Char.IsWhiteSpace(c))
                sb.Append(c);
        }

        if (sb.Length == 0)
            return null;

        sampleName = sb.ToString();
        string localname = sampleName;

        int inx = 0;
        bool retry;
        // Compares names case-insensitively and restarts the scan after each clash with the next
        // number. With components "Button" and "button1", "button" becomes "button1" on the first
        // pass and "button2" on the second. Each component's Site is read directly, so every
        // component needs one.
        do
        {
            retry = false;
            foreach (object comp in container.Components)
            {
                if (String.Compare(((IComponent)comp).Site.Name, localname, true) == 0)
                {
                    inx++;
                    localname = sampleName + inx.ToString();
                    retry = true;
                    break;
                }
            }
        } while (retry);


        return localname;
    }

    /// <summary>
    /// Returns true only for characters in 0x1100–0x11FF, 0x2E80–0xD7FF, 0xF900–0xFAFF,
    /// 0xFE30–0xFE4F or 0xFF00–0xFFEF, and false for everything else, so 'A' gives false and 0x3042
    /// gives true. SplitTextAcrossElements allows breaks next to characters that return true.
    /// </summary>
    private static bool IsCharacterLatinOrAscii(char ch)
    {
        if ((ch < ((char)0x1100)) || (ch > ((char)0x11ff)))
        {
            if ((ch < ((char)0x2e80)) || (ch > ((char)0xd7ff)))
            {
                if ((ch < ((char)0xf900)) || (ch > ((char)0xfaff)))
                {
                    if ((ch < ((char)0xfe30)) || (ch > ((char)0xfe4f)))
                    {
                        return ((ch >= ((char)0xff00)) && (ch <= ((char)0xffef)));
                    }
                }
            }
        }
        return true;
    }

    /// <summary>
    /// A break between ch1 and ch2 is allowed only when neither lookup finds its character.
    /// </summary>
    private static bool CanLineBreakBetweenCharacters(char ch1, char ch2)
    {
        return ((_prohibitedNotToEndChars.IndexOf(ch1) < 0) && (_prohibitedNotToStartChars.IndexOf(ch2) < 0));
    }

    /// <summary>
    /// Puts the whole text into el1 when either style is null or the text has fewer than two
    /// characters. Otherwise it splits the text so that the wider of the two measured parts is as
    /// narrow as possible.
    /// </summary>
    internal static void SplitTextAcrossElements(Graphics gr, string text, TextElement el1, TextElement el2)
    {
        Style style1 = el1.Style, style2 = el2.Style;

        // When a space is present, only spaces and hyphens can split the text, because the
        // range-based breaks below are turned off.
        bool containsSpace = text.IndexOf(' ') >= 0;

        if (style1 == null || style2 == null || text.Length < 2)
        {
            el1.Text = text;
            el2.Text = string.Empty;
            return;
        }

        int minSize = int.MaxValue;
        int index = -1;
        bool removeSpace = false;

        char ch = text[0];
        bool chLatin = !containsSpace && IsCharacterLatinOrAscii(ch);

        for (int i = 1; i < text.Length; i++)
        {
            char ch1 = text[i];
            bool charLatin = !containsSpace && IsCharacterLatinOrAscii(ch1);

            // A break before position i is possible after a space or a hyphen, or when one of the
            // two neighbors lies in the ranges of IsCharacterLatinOrAscii and the pair passes the
            // prohibited-character check.
            bool breakBefore = (ch == ' ') || (ch == '-') || ((chLatin || charLatin) && CanLineBreakBetweenCharacters(ch, ch1));

            if (breakBefore)
            {
                // After a space, the first part drops that space: for "Paste Special" the
                // candidate at 6 measures "Paste" against "Special". A hyphen stays with the first
                // part.
                Size sz1 = el1.Measure(style1, gr, text.Substring(0, ch == ' ' ? i - 1 : i));
                Size sz2 = el2.Measure(style2, gr, text.Substring(i));

                int size = Math.Max(sz1.Width, sz2.Width);

                // The strict comparison keeps the earliest of equally wide candidates.
                if (size < minSize)
                {
                    removeSpace = ch == ' ';
                    minSize = size;
                    index = i;
                }
            }

            ch = ch1;
            chLatin = charLatin;
        }

        if (index >= 0)
        {
            el1.Text = text.Substring(0, removeSpace ? index - 1 : index);
            el2.Text = text.Substring(index);
        }
        else
        {
            // When there is no candidate, only a trailing space is removed, so "Hello " puts
            // "Hello" in el1 and leaves el2 empty.
            if (ch == ' ')
                text = text.Substring(0, text.Length - 1);

            el1.Text = text;
            el2.Text = string.Empty;
        }
    }

    /// <summary>
    /// Removes each '&amp;' and skips the character after it, so "&amp;File" becomes "File" and a
    /// doubled "R&amp;&amp;D" becomes "R&amp;D". Null gives an empty string.
    /// </summary>
    internal static string RemoveAccessKeyMarkers(string text)
    {
        if (text == null)
            return string.Empty;

        int start = 0;
        while (start < text.Length)
        {
            int index = text.IndexOf('&', start);
            if (index < 0)
                break;
            text = text.Substring(0, index) + text.Substring(index + 1);
            start = index + 1;
        }
        return text;
    }

    /// <summary>
    /// Doubles every '&amp;' so it shows literally: "R&amp;D" becomes "R&amp;&amp;D". The next
    /// search starts past the inserted pair, so the loop never finds the same marker again.
    /// </summary>
    internal static string EscapeAccessKeyMarkers(string text)
    {
        if (text == null || text.Length == 0)
            return string.Empty;

        int start = 0;
        while (true)
        {
            int index = text.IndexOf('&', start);
            if (index < 0)
                break;
            text = text.Substring(0, index) + "&&" + text.Substring(index + 1);
            start = index + 2;
        }
        return text;
    }

    /// <summary>
    /// True when the window under the mouse is handle itself or has handle somewhere in its
    /// GetParent chain.
    /// </summary>
    internal static bool IsWindowUnderMouse(IntPtr handle)
    {
        IntPtr hWndHwnd = Win32.WindowFromPoint(new Win32.POINT(System.Windows.Forms.Control.MousePosition));
        while (hWndHwnd != IntPtr.Zero && hWndHwnd != handle)
        {
            hWndHwnd = Win32.GetParent(hWndHwnd);
        }
        return hWndHwnd != IntPtr.Zero;
    }

    /// <summary>
    /// PendingFocus is cleared whenever it was set, even when that control can no longer take
    /// focus; the method returns true only when Focus was called.
    /// </summary>
    internal static bool TakePendingFocus(RibbonHost host)
    {
        Control ctrl = host.PendingFocus;
        if (ctrl != null)
        {
            host.PendingFocus = null;
            if (!ctrl.IsDisposed && ctrl.Visible && ctrl.Enabled)
            {
                ctrl.Focus();
                return true;
            }
        }
        return false;
    }

    /// <summary>
    /// Follows ActiveControl down through nested containers. A form whose active control is a
    /// UserControl holding an active TextBox gives the TextBox, and a container with no active
    /// control returns itself.
    /// </summary>
    internal static Control GetDeepActiveControl(ContainerControl control)
    {
        Control activeControl = control.ActiveControl;
        ContainerControl subContainer = activeControl as ContainerControl;
        if (subContainer != null)
        {
            return GetDeepActiveControl(subContainer);
        }
        if (activeControl == null)
        {
            return control;
        }
        return activeControl;
    }

    /// <summary>
    /// True only while the left button is the only button pressed and the pointer lies inside the
    /// visible control's client area, with the edges at Width and Height included.
    /// </summary>
    internal static bool IsMouseDownInside(Control ctrl)
    {
        bool isMouseDownInside = false;
        if (Control.MouseButtons == MouseButtons.Left)
        {
            if (ctrl.Visible)
            {
                Point p = ctrl.PointToClient(Control.MousePosition); //p - in local coordinates
                if (p.X >= 0 && p.Y >= 0 &&
                   p.X <= ctrl.Width && p.Y <= ctrl.Height)
                {
                    isMouseDownInside = true;
                }
            }
        }
        return isMouseDownInside;
    }

    /// <summary>
    /// Compares processes rather than windows: returns true when the foreground window belongs to
    /// the same process as hWnd, or when there is no foreground window.
    /// </summary>
    internal static bool IsWindowActive(IntPtr hWnd)
    {
        bool flag = true;
        int processId = 0;
        Win32.GetWindowThreadProcessId(hWnd, ref processId);
        IntPtr foreGroundWindow = Win32.GetForegroundWindow();

        if (foreGroundWindow != IntPtr.Zero)
        {
            int activeWindowProcessId = 0;
            Win32.GetWindowThreadProcessId(foreGroundWindow, ref activeWindowProcessId);
            if (activeWindowProcessId != processId)
            {
                flag = false;
            }
        }
        return flag;
    }

    /// <summary>
    /// Reading Handle would create the handle, so before creation the managed WindowState answers;
    /// afterwards the native WS_MAXIMIZE style bit does.
    /// </summary>
    internal static bool IsWindowMaximized(Form form)
    {
        if (!form.IsHandleCreated)
            return form.WindowState == FormWindowState.Maximized;

        Win32.WINDOWINFO info = Win32.WINDOWINFO.CreateInitialized();
        Win32.GetWindowInfo(form.Handle, ref info);
        if ((info.dwStyle & 0x01000000) == 0x01000000) //WS_MAXIMIZE
            return true;

        return false;
    }

    /// <summary>
    /// Same approach as IsWindowMaximized, using the WS_MINIMIZE style bit.
    /// </summary>
    internal static bool IsWindowMinimized(Form form)
    {
        if (!form.IsHandleCreated)
            return form.WindowState == FormWindowState.Minimized;

        Win32.WINDOWINFO info = Win32.WINDOWINFO.CreateInitialized();
        Win32.GetWindowInfo(form.Handle, ref info);
        if ((info.dwStyle & 0x20000000) == 0x20000000) //WS_MINIMIZE
            return true;

        return false;
    }

    internal static void RestackForms(Form[] forms)
    {
        //We create complex superform (RibbonForm) by combining separately created forms.
        //Each separate form has its own z-order so we need to rearrange them to prevent toolbars and minimized ribbon popup to be behind main menu.
        //Actually, after Form.Show() main menu goes on top of all super form's forms, but then comes back after some mouse operation. So we are arranging the desired z-order here.
        IntPtr firstShown = IntPtr.Zero;
        // Any visible form supplies a handle for reaching the sibling z-order chain; if no form is
        // visible, nothing is restacked.
        for (int i = 0; i < forms.Length; i++)
        {
            var form = forms[i];
            if (form.Visible)
            {
                firstShown = form.Handle;
                break;
            }
        }

        if (firstShown != IntPtr.Zero)
        {
            //get forms list in z order
            var reversedForms = new List<Form>();
            // GW_HWNDFIRST jumps to the topmost sibling and GW_HWNDNEXT then walks downward, so
            // reversedForms lists the known forms from top to bottom.
            firstShown = Win32.GetWindow(firstShown, 0u /*GW_HWNDFIRST*/);
            for (; firstShown != IntPtr.Zero; firstShown = Win32.GetWindow(firstShown, 2u /*GW_HWNDNEXT*/))
            {
                for (int i = 0; i < forms.Length; i++)
                {
                    var form = forms[i];
                    if (form.IsHandleCreated && form.Handle == firstShown)
                    {
                        reversedForms.Add(form);
                        break;
                    }
                }
            }

            //set forms posotion according to  their current z-order
            for (int i = reversedForms.Count - 1; i >= 0; i--)
            {
                // Each form is moved to the top of its band, working from the bottom of the list
                // upward, so the first listed form ends highest and the forms keep their relative
                // order. Topmost forms go to HWND_TOPMOST and the others to HWND_TOP.
                var frm = reversedForms[i];
                Win32.SetWindowPos(frm.Handle, frm.TopMost ? new IntPtr(-1 /*HWND_TOPMOST*/) : IntPtr.Zero, 0, 0, 0, 0,
                    0x0213u /*SWP_NOSIZE | SWP_NOMOVE | SWP_NOACTIVATE | SWP_NOOWNERZORDER*/);
            }
        }
    }

    /// <summary>
    /// Acts only when a tooltip is in tracking mode. The tooltip is hidden, and its owning form is
    /// redrawn as active, focused when it can take focus and invalidated when it allows
    /// transparency.
    /// </summary>
    internal static void HideTooltipAndActivateForm(Control ctrl, C1.Win.C1SuperTooltip.C1SuperTooltipBase tool)
    {
        if (tool != null)
        {
            if (tool.TrackingMode)
            {
                tool.Hide();
                Form frm = ctrl.FindForm();
                if (frm != null)
                {
                    if (!Object.ReferenceEquals(frm, Form.ActiveForm))
                    {
                        // WM_NCACTIVATE with wParam 1 repaints the non-client frame in its active
                        // look.
                        Win32.SendMessage(frm.Handle, 0x0086 /*WM_NCACTIVATE*/, new IntPtr(1), IntPtr.Zero);
                    }
                    if (frm.CanFocus)
                    {
                        frm.Focus();
                    }
                    if (frm.AllowTransparency)
                    {
                        frm.Invalidate();
                    }
                }
            }
        }
    }

    /// <summary>
    /// Extends the DWM frame into the client area, using glassHeight as the third value of MARGINS.
    /// </summary>
    internal static void ExtendFrameIntoClient(Form frm, int glassHeight)
    {
        Win32.MARGINS margins = new Win32.MARGINS(0, 0, glassHeight, 0);
        var hr = Win32.DwmExtendFrameIntoClientArea(frm.Handle, ref margins);
    }

    /// <summary>
    /// Ignores frm and scales a fixed logical height: at 1.5, 27 × 1.5 = 40.5, plus 0.4995, gives
    /// 40.
    /// </summary>
    internal static int GetTitleBarHeight(Form frm)
    {
        return ToDevice(27);
    }

    /// <summary>
    /// Returns the width of the caption-button area in logical pixels; before the handle exists, a
    /// fixed value is returned instead.
    /// </summary>
    internal static int GetScaledWindowWidth(Form frm)
    {
        if (!frm.IsHandleCreated)
            return 69;

        Win32.RECT rc = new Win32.RECT();
        // DWM reports the caption-button bounds in device pixels; their width is captured here
        // because rc is reused below.
        Win32.DwmGetWindowAttribute(frm.Handle, 5 /*DWMWA_CAPTION_BUTTON_BOUNDS*/, ref rc, Marshal.SizeOf<Win32.RECT>(rc));
        var rect = rc.ToRectangle();
        int rcWidth = rect.Width;

        float scaleFactor = 1;
        // At the Row0 level, the real scale is inferred from how much wider the DWM frame is than
        // Form.Width and is snapped to 1, 1.25, 1.5, 2 or 2.5; a ratio of 2.75 or more is used
        // unsnapped. At other levels the width is used as is.
        if (_scaledDpi == RowKind.Row0)
        {
            Win32.DwmGetWindowAttribute(frm.Handle, 9 /*DWMWA_EXTENDED_FRAME_BOUNDS*/, ref rc, Marshal.SizeOf<Win32.RECT>(rc));
            int winformsWidth = frm.Width;
            if (winformsWidth > 0)
            {
                scaleFactor = (float)rc.Width / winformsWidth;
                if (scaleFactor < 1.125f)
                    scaleFactor = 1;
                else if (scaleFactor < 1.375f)
                    scaleFactor = 1.25f;
                else if (scaleFactor < 1.75f)
                    scaleFactor = 1.5f;
                else if (scaleFactor < 2.25f)
                    scaleFactor = 2;
                else if (scaleFactor < 2.75f)
                    scaleFactor = 2.5f;
            }
        }
        // For example, a frame 1500 wide with a Form.Width of 1000 gives 1.5, and a caption width
        // of 207 gives 207 / 1.5 = 138, plus 0.5, truncated to 138.
        return (int)((rcWidth / scaleFactor) + 0.5f);
    }

    internal static void DrawGlowText(
        Graphics gr, string text, Font font, Rectangle rect,
        int flags, Color textColor, bool glowText, bool rtl)
    {
        // Only the part of rect inside the current clip is copied back at the end: rect
        // (10,5,100,20) clipped by (0,0,50,50) copies (10,5,40,20) from DIB offset (0,0).
        Rectangle tmpRect = Rectangle.Truncate(gr.ClipBounds);
        tmpRect.Intersect(rect);

        // While the HDC is held, the Graphics must not draw; it is released last.
        IntPtr hdc = gr.GetHdc();

        IntPtr memoryHdc = Win32.CreateCompatibleDC(hdc);

        Win32.BITMAPINFO bitmapInfo = new Win32.BITMAPINFO();

        ////BITMAPINFOHEADER
        bitmapInfo.bmiHeader.biSize = Marshal.SizeOf(bitmapInfo.bmiHeader);
        bitmapInfo.bmiHeader.biWidth = rect.Width;
        bitmapInfo.bmiHeader.biHeight = -rect.Height; // top-down DIB
        bitmapInfo.bmiHeader.biPlanes = 1;
        bitmapInfo.bmiHeader.biBitCount = 32;
        bitmapInfo.bmiHeader.biCompression = 0; // BI_RGB

        // The DIB matches rect in size, and its 32-bit pixels hold the alpha that composited theme
        // text draws with.
        IntPtr hBitmap = Win32.CreateDIBSection(
            hdc, ref bitmapInfo, 0,
            IntPtr.Zero, IntPtr.Zero, 0);

        IntPtr oldBitmap = Win32.SelectObject(memoryHdc, hBitmap);

        // copy current screen
        Win32.BitBlt(
            memoryHdc,
            0, 0,
            rect.Width, rect.Height,
            hdc,
            rect.Left, rect.Top,
            0x40CC0020u /*SRCCOPY | CAPTUREBLT*/);

        // ToHfont creates a GDI font, which is deleted during cleanup.
        IntPtr pFont = font.ToHfont();
        IntPtr pOldFont = Win32.SelectObject(memoryHdc, pFont);

        // The theme handle of the WINDOW class is what DrawThemeTextEx draws with.
        VisualStyleRenderer rend = new VisualStyleRenderer("WINDOW", 1, 1);

        const int TextFlags =
           0x0004 | // DT_VCENTER
           0x0020 | // DT_SINGLELINE
           0x0100 | // DT_NOCLIP
           0x0800 | // DT_NOPREFIX
           0x8000;  // DT_END_ELLIPSIS

        // Caller flags are OR-ed onto the fixed set, so they can add options but cannot clear any
        // fixed flag.
        int drawFlags = TextFlags;
        drawFlags |= flags;

        if (rtl)
        {
            drawFlags |= 0x20000; // DT_RTLREADING
        }

        Win32.RECT textRect = new Win32.RECT(0, 0, rect.Width, rect.Height);

        Win32.DTTOPTS dttopts = new Win32.DTTOPTS();
        dttopts.dwSize = Marshal.SizeOf(typeof(Win32.DTTOPTS));
        // Composited drawing renders the text over the screen pixels copied into the DIB; a glow
        // of size 10 is added when glowText is set.
        dttopts.dwFlags = 0x0001 | 0x2000; // DTT_TEXTCOLOR | DTT_COMPOSITED
        dttopts.crText = ColorTranslator.ToWin32(textColor);

        if (glowText)
        {
            dttopts.dwFlags |= 0x0800; // DTT_GLOWSIZE
            dttopts.iGlowSize = 10;
        }

        Win32.DrawThemeTextEx(
            rend.Handle, memoryHdc,
            0,          // iPartid
            1,          // iStateid
            text,       // strText
            -1,         // cchText(-1 for nul - terminated string)
            drawFlags,
            ref textRect, // pRect
            ref dttopts);             // pOptions

        // The source offset converts the clipped screen rectangle back into DIB coordinates.
        Win32.BitBlt(hdc, tmpRect.X, tmpRect.Y, tmpRect.Width, tmpRect.Height, memoryHdc, tmpRect.X - rect.X, tmpRect.Y - rect.Y, 0x40CC0020u /*SRCCOPY | CAPTUREBLT*/);

        // The old objects are selected back before the bitmap and font are deleted, since GDI
        // objects cannot be deleted while they are selected into a DC.
        Win32.SelectObject(memoryHdc, oldBitmap);
        Win32.SelectObject(memoryHdc, pOldFont);
        Win32.DeleteObject(hBitmap);
        Win32.DeleteObject(pFont);
        Win32.DeleteDC(memoryHdc);
        gr.ReleaseHdc(hdc);
    }

    /// <summary>
    /// Throws on every call: it formats the localized message with the limit, the argument name and
    /// the actual value, and passes the name as ParamName.
    /// </summary>
    internal static void ThrowMustBeGreaterOrEqual(string argumentName, int minValue, int actualValue)
    {
        throw new System.ArgumentException(
            string.Format(C1.Win.C1Ribbon.Localization.Strings.MiscStrings.MustBeGreaterOrEqual, minValue, argumentName, actualValue),
            argumentName);
    }

    /// <summary>
    /// Decimal overload that uses the same message and parameter order.
    /// </summary>
    internal static void ThrowMustBeGreaterOrEqual(string argumentName, decimal minValue, decimal actualValue)
    {
        throw new System.ArgumentException(
            string.Format(C1.Win.C1Ribbon.Localization.Strings.MiscStrings.MustBeGreaterOrEqual, minValue, argumentName, actualValue),
            argumentName);
    }

    /// <summary>
    /// Same pattern for upper limits.
    /// </summary>
    internal static void ThrowMustBeLessOrEqual(string argumentName, int maxValue, int actualValue)
    {
        throw new System.ArgumentException(
            string.Format(C1.Win.C1Ribbon.Localization.Strings.MiscStrings.MustBeLessOrEqual, maxValue, argumentName, actualValue),
            argumentName);
    }

    internal static void ThrowMustBeLessOrEqual(string argumentName, decimal maxValue, decimal actualValue)
    {
        throw new System.ArgumentException(
            string.Format(C1.Win.C1Ribbon.Localization.Strings.MiscStrings.MustBeLessOrEqual, maxValue, argumentName, actualValue),
            argumentName);
    }
    /// <summary>
    /// Throws with the localized positive-value message, naming the argument.
    /// </summary>
    internal static void ThrowValueMustBePositive(string argumentName)
    {
        throw new System.ArgumentException(
                            string.Format(C1.Win.C1Ribbon.Localization.Strings.MiscStrings.ValueMustBePositive, argumentName),
                            argumentName);
    }
}
