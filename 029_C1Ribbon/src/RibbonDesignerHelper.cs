/*
 * Glyphs drawn on the designer adorner layer over the ribbon view. CaptionGlyph paints a rounded
 * caption box below the view showing the current text, and the other three mark the toggle group,
 * toolbar or top toolbar that holds the selected element by drawing a grip image. Each constructor
 * stores the glyph in a property of the RibbonDesignBehavior, which is how the behavior finds it.
 * The marker glyphs work in two phases: Resolve picks a candidate into _display0 and calls
 * MarkActivity when the candidate changes, and Commit later promotes it to _display and
 * invalidates both the old and the new grip bounds. Every glyph returns null from GetHitTest.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Windows.Forms.Design.Behavior;

using C1.Framework;
using C1.Win.C1Ribbon;
using C1.Util.Design.Floaties;

#region ** Private Helper classes
#region ** class CaptionGlyph
internal class CaptionGlyph : Glyph
{
    RibbonDesignBehavior _designerHelper;
    string _text;
    Rectangle _rect, _bounds;
    /// <summary>
    /// Shared by all instances and set once in the static constructor, so text is centered both
    /// ways in measuring and drawing.
    /// </summary>
    static readonly StringFormat _StringFormat;

    static CaptionGlyph()
    {
        _StringFormat = new StringFormat();
        _StringFormat.Alignment = StringAlignment.Center;
        _StringFormat.LineAlignment = StringAlignment.Center;
    }

    /// <summary>
    /// Holds the text from the last measurement, so the rectangle is measured again only after Text
    /// changes.
    /// </summary>
    string _prevtext = string.Empty;

    public CaptionGlyph(RibbonDesignBehavior designerHelper)
        : base(null)
    {
        _designerHelper = designerHelper;
        _designerHelper.CaptionGlyph = this;
    }

    internal string Text
    {
        get { return _text; }
        set { _text = value; }
    }

    public override Rectangle Bounds
    {
        get { return _bounds; }
    }

    private void CalcRect(Graphics g)
    {
        // Measured with the message box font and padded by 2 px in each direction. The box sits 2
        // px in and 3 px below the view's bottom edge, shifted by the adorner origin.
        SizeF s = g.MeasureString(_text, SystemFonts.MessageBoxFont, PointF.Empty, _StringFormat);
        s.Width += 2;
        s.Height += 2;
        _rect = new Rectangle(2, ((Control)_designerHelper.View).Height + 3, (int)s.Width, (int)s.Height);
        Point p = _designerHelper.AdornerOrigin;
        _rect.X += p.X;
        _rect.Y += p.Y;
        if (_designerHelper.DesignView is C1StatusBar)
        {
            // For a status bar the 2 px inset is removed, so the box starts at the origin's X.
            _rect.X -= 2;
        }

        // The bounds never shrink, so an invalidation also covers the largest caption drawn
        // before. For example, if the bounds were 120 px wide and the new text is 80 px wide, the
        // bounds stay 120 px wide while _rect becomes 80 px.
        _bounds = new Rectangle(_rect.X, _rect.Y, Math.Max(_rect.Width, _bounds.Width), Math.Max(_rect.Height, _bounds.Height));
        _prevtext = _text;
    }

    internal Rectangle UpdateBounds()
    {
        // Measures with a short-lived Graphics from the view only when the text is non-null and
        // has changed. Otherwise it returns the cached bounds.
        if (_text != null && _text != _prevtext)
        {
            using (Graphics g = _designerHelper.View.CreateGraphics())
            {
                CalcRect(g);
            }
        }
        return _bounds;
    }

    public override void Paint(PaintEventArgs pe)
    {
        IFloatieManager floatie = _designerHelper.Floatie;
        // Nothing is drawn when the text is null, when neither text editing nor the cursor is in
        // the view, when the smart designer is off, or while a floatie form, the drop-down or an
        // in-place form is visible.
        if (_text == null || (!_designerHelper.IsTextEditing && !_designerHelper.IsCursorInView())
            || !RibbonDesignBehavior.SmartDesignerEnabled || floatie.FloatieFormShown
            || floatie.DropDownVisible || floatie.InplaceFormVisible)
            return;
        
        Graphics g = pe.Graphics;
        if (_text != _prevtext)
        {
            CalcRect(g);
        }
        // The fill and border are drawn first, and the text is drawn on top of them.
        DrawRoundRectangle(g, SystemBrushes.Info, SystemPens.Highlight, _rect, 2);

        g.DrawString(_text, SystemFonts.MessageBoxFont, SystemBrushes.ControlText, _rect, _StringFormat);
    }

    private static void DrawRoundRectangle(Graphics graphics, Brush background, Pen border, Rectangle rect, int radius)
    {
        // The path runs clockwise. Each corner is an arc of diameter 2 × radius, so radius 2 gives
        // 4 px arcs starting at 180°, 270°, 0° and 90°. Passing null for the brush or the pen
        // skips the fill or the border.
        using (GraphicsPath path = new GraphicsPath())
        {
            int r2 = radius * 2;
            path.AddArc(rect.Left, rect.Top, r2, r2, 180, 90);               // TL
            path.AddLine(rect.Left + radius, rect.Top, rect.Right - radius, rect.Top);
            path.AddArc(rect.Right - r2, rect.Top, r2, r2, 270, 90);         // TR
            path.AddLine(rect.Right, rect.Top + radius, rect.Right, rect.Bottom - radius);
            path.AddArc(rect.Right - r2, rect.Bottom - r2, r2, r2, 0, 90);   // BR
            path.AddLine(rect.Right - radius, rect.Bottom, rect.Left + radius, rect.Bottom);
            path.AddArc(rect.Left, rect.Bottom - r2, r2, r2, 90, 90);        // BL
            path.AddLine(rect.Left, rect.Bottom - radius, rect.Left, rect.Top + radius);
            // Antialiasing is switched on only for this path, and the caller's smoothing mode is
            // restored afterwards.
            SmoothingMode m = graphics.SmoothingMode;
            graphics.SmoothingMode = SmoothingMode.AntiAlias;
            if (background != null)
            {
                graphics.FillPath(background, path);
            }
            if (border != null)
            {
                graphics.DrawPath(border, path);
            }
            graphics.SmoothingMode = m;

        }
    }

    public override Cursor GetHitTest(Point p)
    {
        // Returns no cursor, so the glyph never claims the mouse and input reaches the elements
        // beneath it.
        return null;
    }
}
#endregion

#region ** class ToggleGroupGlyph
/// <summary>
/// Marks the toggle group that directly contains the selected element, and stores itself in the
/// behavior's InsertionGlyph property.
/// </summary>
internal class ToggleGroupGlyph : Glyph
{
    RibbonDesignBehavior _designerHelper;
    RibbonToggleGroup _display0, _display;
    Rectangle _bounds = Rectangle.Empty;

    public ToggleGroupGlyph(RibbonDesignBehavior designerHelper) : base(null)
    {
        this._designerHelper = designerHelper;
        this._designerHelper.InsertionGlyph = this;
    }

    internal RibbonToggleGroup ActiveGroup
    {
        get { return this._display; }
    }

    public override Rectangle Bounds
    {
        get { return this._bounds; }
    }

    internal void ResolveGroup()
    {
        RibbonToggleGroup newtg = null;
        // A candidate is taken only when GlyphKind is 0 and the selection's direct Parent2 is a
        // RibbonToggleGroup. Otherwise the candidate becomes null.
        if (_designerHelper.SelectedElement != null && _designerHelper.GlyphKind == 0)
        {
            newtg = _designerHelper.SelectedElement.Parent2 as RibbonToggleGroup;
        }
        // The casts to object force a reference comparison, so no overloaded equality is used.
        // MarkActivity is signalled only on a real change.
        if ((object)newtg != (object)_display0)
        {
            _display0 = newtg;
            _designerHelper.MarkActivity();
        }
    }

    internal void CommitGroup()
    {
        if ((object)_display0 != (object)_display)
        {
            // The old grip area is invalidated before the bounds are replaced, so the old image is
            // erased.
            RibbonToggleGroup oldToggleGroup = _display;
            _display = _display0;
            if (oldToggleGroup != null)
            {
                _designerHelper.InvalidateBounds(this._bounds);
            }
            if (_display == null)
            {
                this._bounds = Rectangle.Empty;
                return;
            }
            else
            {
                this._bounds = _designerHelper.GetToggleGroupGripBounds(_display, true);
                _designerHelper.InvalidateBounds(this._bounds);
            }
        }
    }

    public override void Paint(PaintEventArgs pe)
    {
        if (!_designerHelper.IsSuspended)
        {
            Rectangle rect = this._bounds;
            // Draws only when the behavior is not suspended, a group is active, and the grip
            // intersects the clip region.
            if (this._display != null && rect.IntersectsWith(pe.ClipRectangle))
            {
                pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, rect);
            }
        }
    }

    public override Cursor GetHitTest(Point p)
    {
        return null;
    }
}
#endregion

#region ** class ToolBarGlyph
/// <summary>
/// Marks the toolbar holding the selected element, and stores itself in the behavior's
/// SelectionGlyph property.
/// </summary>
internal class ToolBarGlyph : Glyph
{
    RibbonDesignBehavior _designerHelper;
    RibbonToolBar _display0, _display;
    Rectangle _bounds = Rectangle.Empty;

    public ToolBarGlyph(RibbonDesignBehavior designerHelper) : base(null)
    {
        this._designerHelper = designerHelper;
        this._designerHelper.SelectionGlyph = this;
    }

    internal RibbonToolBar ActiveToolBar
    {
        get { return this._display; }
    }

    public override Rectangle Bounds
    {
        get { return this._bounds; }
    }

    internal void ResolveToolBar()
    {
        IRibbonElement newtb = null;
        if (this._designerHelper.SelectedElement != null && this._designerHelper.GlyphKind == 0)
        {
            // Looks at the parent and then the grandparent. An item directly in a toolbar, or
            // inside a container that sits in a toolbar, finds that toolbar, while any deeper
            // nesting gives null.
            newtb = this._designerHelper.SelectedElement.Parent2;
            if (newtb != null && !(newtb is RibbonToolBar))
            {
                newtb = newtb.Parent2;
                if (!(newtb is RibbonToolBar))
                {
                    newtb = null;
                }
            }
        }
        if ((object)newtb != (object)_display0)
        {
            _display0 = (RibbonToolBar)newtb;
            _designerHelper.MarkActivity();
        }
    }

    internal void CommitToolBar()
    {
        // Same commit step as the toggle group glyph: the old grip is invalidated, then the new
        // bounds are taken from GetToolBarGripBounds and invalidated.
        if ((object)_display0 != (object)_display)
        {
            RibbonToolBar oldToolBar = _display;
            _display = _display0;
            if (oldToolBar != null)
            {
                _designerHelper.InvalidateBounds(this._bounds);
            }
            if (_display == null)
            {
                this._bounds = Rectangle.Empty;
                return;
            }
            else
            {
                this._bounds = _designerHelper.GetToolBarGripBounds(_display, true);
                _designerHelper.InvalidateBounds(this._bounds);
            }
        }
    }

    public override void Paint(PaintEventArgs pe)
    {
        if (!_designerHelper.IsSuspended)
        {
            Rectangle r1 = this._bounds;
            if (this._display != null && r1.IntersectsWith(pe.ClipRectangle))
            {
                pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, r1);
            }
        }
    }

    public override Cursor GetHitTest(Point p)
    {
        return null;
    }
}
#endregion

#region ** class TopToolBarGlyph
/// <summary>
/// Marks the top toolbar holding the selected element, and stores itself in the behavior's
/// ContextGlyph property. The lookup searches at most two levels up, as ToolBarGlyph does.
/// </summary>
internal class TopToolBarGlyph : Glyph
{
    RibbonDesignBehavior _designerHelper;
    RibbonTopToolBar _display0, _display;
    Rectangle _bounds = Rectangle.Empty;

    public TopToolBarGlyph(RibbonDesignBehavior designerHelper) : base(null)
    {
        this._designerHelper = designerHelper;
        this._designerHelper.ContextGlyph = this;
    }

    internal RibbonTopToolBar ActiveTopToolBar
    {
        get { return this._display; }
    }

    public override Rectangle Bounds
    {
        get { return this._bounds; }
    }

    internal void ResolveTopToolBar()
    {
        IRibbonElement newtb = null;
        if (this._designerHelper.SelectedElement != null && this._designerHelper.GlyphKind == 0)
        {
            newtb = this._designerHelper.SelectedElement.Parent2;
            if (newtb != null && !(newtb is RibbonTopToolBar))
            {
                newtb = newtb.Parent2;
                if (!(newtb is RibbonTopToolBar))
                {
                    newtb = null;
                }
            }
        }
        if ((object)newtb != (object)_display0)
        {
            _display0 = (RibbonTopToolBar)newtb;
            _designerHelper.MarkActivity();
        }
    }

    internal void CommitTopToolBar()
    {
        // When the committed top toolbar changes, the old grip area is repainted. The new bounds
        // come from GetTopToolBarGripBounds, or are empty when there is no top toolbar.
        if ((object)_display0 != (object)_display)
        {
            RibbonTopToolBar oldTopToolBar = _display;
            _display = _display0;
            if (oldTopToolBar != null)
            {
                _designerHelper.InvalidateBounds(this._bounds);
            }
            if (_display == null)
            {
                this._bounds = Rectangle.Empty;
                return;
            }
            else
            {
                this._bounds = _designerHelper.GetTopToolBarGripBounds(_display, true);
                _designerHelper.InvalidateBounds(this._bounds);
            }
        }
    }

    public override void Paint(PaintEventArgs pe)
    {
        if (!_designerHelper.IsSuspended)
        {
            Rectangle r1 = this._bounds;
            // Uses the same grip image as the other two marker glyphs, drawn only inside the clip
            // region.
            if (this._display != null && r1.IntersectsWith(pe.ClipRectangle))
            {
                pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, r1);
            }
        }
    }

    public override Cursor GetHitTest(Point p)
    {
        return null;
    }
}
#endregion
#endregion
