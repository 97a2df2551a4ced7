/*
 * Three design-time glyphs each draw the grip image over the toolbar that holds the element
 * selected in the ribbon designer: the quick access toolbar, the configuration toolbar or the
 * bottom toolbar. Each glyph registers itself on the shared RibbonDesignBehavior when it is built.
 * Each works in two steps: the Find method stores a pending toolbar and calls MarkActivity, and
 * the Apply method commits it, computes the grip rectangle and invalidates the old and new areas.
 * GetHitTest returns null, so the glyphs take no mouse input.
 */
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Windows.Forms.Design.Behavior;
using C1.Win.C1Ribbon;

internal class QatGlyph : Glyph
{
	private RibbonDesignBehavior _htManager;
	private RibbonQat _curQat, _qat;

	/// <summary>
	/// The base Glyph gets no Behavior. Storing this glyph on the behavior object lets that object
	/// reach it later.
	/// </summary>
	public QatGlyph(RibbonDesignBehavior htManager)
		: base(null)
	{
		_htManager = htManager;
		_htManager.ResizeGlyph = this;
	}

	// returns the qat the glyph is shown for
	internal RibbonQat Qat{
		get{return _qat;}
	}

	public override Rectangle Bounds
	{
		get {return _rect;}
	}

	private Rectangle _rect = Rectangle.Empty;

	
	// calculates curQat
	internal void FindPendingQat()
	{
		IRibbonElement element = null;
		// Only the selected element's parent and grandparent are checked. For example, an item
		// whose parent's parent is a RibbonQat is found, but a RibbonQat three levels up is not. A
		// nonzero GlyphKind clears the pending toolbar.
		if (_htManager.SelectedElement != null && _htManager.GlyphKind == 0)
		{
			element = _htManager.SelectedElement.Parent2;
			if (element != null && !(element is RibbonQat))
			{
				element = element.Parent2;
				if (!(element is RibbonQat))
					element = null;
			}
		}

		// MarkActivity runs only when the pending toolbar changes, so repeated calls with the same
		// selection cost nothing.
		if (element != _curQat){
			_curQat = (RibbonQat)element;
			_htManager.MarkActivity();
		}
	}

	// calculates rect
	internal void ApplyQat()
	{
		// Apply acts only on what FindPendingQat stored. The old rectangle is invalidated before
		// it is replaced so the grip drawn there is erased.
		if (_curQat != _qat){
			RibbonQat tmp = _qat;
			_qat = _curQat;
			if (tmp != null)
				_htManager.InvalidateBounds(_rect);

			if (_qat == null) {
				_rect = Rectangle.Empty;
			} else {
				// The new area is invalidated so the grip is painted at the new spot.
				_rect = _htManager.GetQatGripBounds(_qat, true);
				_htManager.InvalidateBounds(_rect);
			}
		}
	}

	public override void Paint(PaintEventArgs pe)
	{
		// Nothing is drawn while the behavior is suspended. The image is drawn only when the
		// committed rectangle meets the area being repainted.
		if (!_htManager.IsSuspended)
		{
			Rectangle r = _rect;
			if (_qat != null && r.IntersectsWith(pe.ClipRectangle))
				pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, r);
		}
	}

	/// <summary>
	/// A null cursor means the point is not a hit, so mouse events pass to whatever is underneath.
	/// </summary>
	public override Cursor GetHitTest(Point p)
	{
		return null;
	}
}

/// <summary>
/// Works like QatGlyph, but for the configuration toolbar, and registers itself as the DragGlyph.
/// </summary>
internal class ConfigToolBarGlyph : Glyph
{
	private RibbonDesignBehavior _htManager;
	private RibbonConfigToolBar _curConfig, _config;

	public ConfigToolBarGlyph(RibbonDesignBehavior htManager)
		: base(null)
	{
		_htManager = htManager;
		_htManager.DragGlyph = this;
	}

	// returns the config toolbar the glyph is shown for
	internal RibbonConfigToolBar ConfigToolBar
	{
		get { return _config; }
	}

	public override Rectangle Bounds
	{
		get { return _rect; }
	}

	private Rectangle _rect = Rectangle.Empty;


	// calculates curConfig
	internal void FindPendingConfigToolBar()
	{
		IRibbonElement element = null;
		if (_htManager.SelectedElement != null && _htManager.GlyphKind == 0)
		{
			element = _htManager.SelectedElement.Parent2;
			if (element != null && !(element is RibbonConfigToolBar))
			{
				element = element.Parent2;
				if (!(element is RibbonConfigToolBar))
					element = null;
			}
		}

		// The cast is safe because element is either null or a RibbonConfigToolBar at this point.
		if (element != _curConfig)
		{
			_curConfig = (RibbonConfigToolBar)element;
			_htManager.MarkActivity();
		}
	}

	// calculates rect
	internal void ApplyConfigToolBar()
	{
		if (_curConfig != _config)
		{
			RibbonConfigToolBar tmp = _config;
			_config = _curConfig;
			// The stale rectangle is erased before the new grip bounds are computed.
			if (tmp != null)
				_htManager.InvalidateBounds(_rect);

			if (_config == null)
			{
				_rect = Rectangle.Empty;
			}
			else
			{
				_rect = _htManager.GetConfigToolBarGripBounds(_config, true);
				_htManager.InvalidateBounds(_rect);
			}
		}
	}

	public override void Paint(PaintEventArgs pe)
	{
		if (!_htManager.IsSuspended)
		{
			Rectangle r = _rect;
			if (_config != null && r.IntersectsWith(pe.ClipRectangle))
				pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, r);
		}
	}

	public override Cursor GetHitTest(Point p)
	{
		return null;
	}
}

/// <summary>
/// Works like QatGlyph, but for the bottom toolbar, and registers itself as the MarkerGlyph.
/// </summary>
internal class BottomToolBarGlyph : Glyph
{
	private RibbonDesignBehavior _htManager;
	private RibbonBottomToolBar _curBottom, _bottom;

	public BottomToolBarGlyph(RibbonDesignBehavior htManager)
		: base(null)
	{
		_htManager = htManager;
		_htManager.MarkerGlyph = this;
	}

	// returns the bottom toolbar the glyph is shown for
	internal RibbonBottomToolBar BottomToolBar
	{
		get { return _bottom; }
	}

	public override Rectangle Bounds
	{
		get { return _rect; }
	}

	private Rectangle _rect = Rectangle.Empty;

	// calculates curBottom
	internal void FindPendingBottomToolBar()
	{
		IRibbonElement element = null;
		if (_htManager.SelectedElement != null && _htManager.GlyphKind == 0)
		{
			element = _htManager.SelectedElement.Parent2;
			if (element != null && !(element is RibbonBottomToolBar))
			{
				element = element.Parent2;
				if (!(element is RibbonBottomToolBar))
					element = null;
			}
		}

		if (element != _curBottom)
		{
			_curBottom = (RibbonBottomToolBar)element;
			_htManager.MarkActivity();
		}
	}

	// calculates rect
	internal void ApplyBottomToolBar()
	{
		// Nothing is invalidated when the pending toolbar equals the committed one.
		if (_curBottom != _bottom)
		{
			RibbonBottomToolBar oldBottom = _bottom;
			_bottom = _curBottom;
			if (oldBottom != null)
				_htManager.InvalidateBounds(_rect);

			if (_bottom == null)
			{
				_rect = Rectangle.Empty;
			}
			else
			{
				_rect = _htManager.GetBottomToolBarGripBounds(_bottom, true);
				_htManager.InvalidateBounds(_rect);
			}
		}
	}

	public override void Paint(PaintEventArgs pe)
	{
		if (!_htManager.IsSuspended)
		{
			Rectangle r = _rect;
			if (_bottom != null && r.IntersectsWith(pe.ClipRectangle))
				pe.Graphics.DrawImage(ImageResources.GroupGlyphImage, r);
		}
	}

	public override Cursor GetHitTest(Point p)
	{
		return null;
	}
}
