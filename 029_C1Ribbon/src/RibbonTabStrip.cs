/*
 * Lays out the ribbon's tab area and reports it to accessibility clients as a page tab list. The
 * constructor adds a RibbonTabRow as child 0, and every other member assumes that; all later
 * children are treated as ContextualTabRowPanel instances. The style methods push a theme to the
 * strip, to each tab in row 0 and to each contextual panel. A right-click is recorded on
 * mouse-down and consumed on mouse-up to open the QAT context menu.
 */
using System.Collections;
using System.Windows.Forms;

using C1.Framework;
using C1.Win.C1Ribbon;

internal partial class RibbonTabStrip : RowPanel, IAccessibleElement
{
	private C1Ribbon			_r;
	private TabAccessibleObject	_accRow;
	/// <summary>
	/// The tab row created in the constructor and always kept at Children[0]; TabRow and
	/// QatOverflow both return it.
	/// </summary>
	private RibbonTabRow		_qatOverflow;
	/// <summary>
	/// Set by a right mouse-down while hot and cleared by the next ShowContextMenu, so a menu needs
	/// a matching down and up.
	/// </summary>
	private bool				_rightClicked;

	internal RibbonTabStrip( C1Ribbon ribbon )
	{
		_r = ribbon;
		this.HitTestable = true;
		_qatOverflow = new RibbonTabRow( this );
		this.Children.Add( _qatOverflow );
	}

	Element IAccessibleElement.Element
	{
		get
		{
			return this;
		}
	}

	AccessibleObject IAccessibleElement.AccessibilityObject
	{
		get
		{
			if ( _accRow == null )
				_accRow = new TabAccessibleObject( this );
			return _accRow;
		}
	}

	AccessibleRole IAccessibleElement.Role
	{
		get
		{
			return AccessibleRole.PageTabList;
		}
	}

	string IAccessibleElement.Label2
	{
		get
		{
			return "Ribbon Tabs";
		}
	}

	string IAccessibleElement.Value
	{
		get
		{
			return string.Empty;
		}
		set
		{
			// nothing here
		}
	}

	AccessibleStates IAccessibleElement.AccessibilityState
	{
		get
		{
			return AccessibleStates.None;
		}
	}

	ArrayList IAccessibleElement.AccessibleChildren
	{
		get
		{
			ArrayList elmtList = new ArrayList();
			ElementList ec = this.Children;
			// Child 0 is the tab row; only its visible tabs are listed, in child order.
			foreach ( RibbonTabElement elmt in ((RibbonTabRow)ec[0]).Children )
			{
				if ( elmt.Visible )
					elmtList.Add( elmt );
			}

			// Children after index 0 are cast to ContextualTabRowPanel; a hidden panel drops all
			// of its tabs, whatever their own visibility.
			for ( int i = 1; i < ec.Count; i ++ )
			{
				ContextualTabRowPanel qatPlace = (ContextualTabRowPanel)ec[i];
				if ( qatPlace.Visible )
				{
					foreach ( RibbonTabElement item in qatPlace.Children )
					{
						if ( item.Visible )
							elmtList.Add( item );
					}
				}
			}

			return elmtList;
		}
	}

	string IAccessibleElement.Description
	{
		get
		{
			return string.Empty;
		}
	}

	void IAccessibleElement.Activate()
	{
	}

	void IAccessibleElement.Deactivate()
	{
	}

	internal RibbonTabRow TabRow
	{
		get
		{
			return _qatOverflow;
		}
	}

	internal void ApplyStyle( RibbonStyler officeStyle )
	{
		this.Style = officeStyle[XRibbonStyles.TabArea];

		_qatOverflow.Style = officeStyle[XCommonStyles.SpreadContents];
		foreach ( RibbonTabElement item in _qatOverflow.Children )
			item.ApplyRibbonStyle( officeStyle, null );

		int i, cnt;
		for ( i = 1, cnt = this.Children.Count; i < cnt; i ++ )
			((ContextualTabRowPanel)this.Children[i]).ApplyStyle( officeStyle );
	}

	internal void ApplyCompactStyle( RibbonThemeSet defStyle )
	{
		this.Style = defStyle[RibbonStyles.TabArea];

		Style st = defStyle[RibbonStyles.OuterElement];
		// The classic layout gets a cloned style with one device pixel of top padding, so the
		// shared OuterElement style is left untouched.
		if ( defStyle.IsClassicLayout )
		{
			st = st.Clone();
			st.Padding = new Thickness( 0, DpiHelper.ToDevice( 1 ), 0, 0 );
		}
		_qatOverflow.Style = st;
		foreach ( RibbonTabElement item in _qatOverflow.Children )
			item.ApplyTabStyleWithColor( defStyle, null, RibbonTabColor.Default );

		int i, cnt;
		for ( i = 1, cnt = this.Children.Count; i < cnt; i ++ )
			((ContextualTabRowPanel)this.Children[i]).ApplyCompactStyle( defStyle );
	}

	// Mouse Event
	public override void OnMouseDown( MouseEventArgs e )
	{
		if ( this.IsHot )
		{
			base.OnMouseDown( e );
			if ( e.Button == MouseButtons.Right )
				MarkRightClick( e );
		}
	}

	public override void OnMouseUp( MouseEventArgs e )
	{
		// A mouse-up that arrives while not hot only makes the strip hot; base handling and the
		// context menu wait for a later up.
		if ( !this.IsHot )
			this.IsHot = true;
		else
		{
			base.OnMouseUp( e );
			if ( e.Button == MouseButtons.Right )
				ShowContextMenu( e );
		}
	}

	internal void MarkRightClick( MouseEventArgs e )
	{
		_rightClicked = true;
	}

	internal void ShowContextMenu( MouseEventArgs e )
	{
		// The flag is cleared before the AllowContextMenu check, so a refused menu does not carry
		// over to the next click.
		if ( _rightClicked )
		{
			_rightClicked = false;
			if ( _r.AllowContextMenu )
				_r.RootElementLazy.QatContextMenu.Show( _r, false, true, _r.PointToScreen( e.Location ), _r );
		}
	}
}
