using System;
using System.Windows.Forms;
using System.Drawing;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Provides data for the <see cref="RibbonControl.DrawItem"/> event.
	/// </summary>
	public class DrawItemEventArgs : EventArgs
	{
		/// <summary>
		/// Fields are assigned only in the internal constructor and have no setters, so handlers
		/// read a fixed snapshot of the draw request.
		/// </summary>
		private Graphics _graphics;
		private Font _font;
		private Color _foreColor;
		private RibbonItem _item;
		private DrawItemState _state;
		private Rectangle _rect;

		/// <summary>
		/// Initializes a new instance of the <see cref="DrawItemEventArgs"/> class.
		/// </summary>
		/// <param name="graphics">The graphics.</param>
		/// <param name="rect">The rectangle.</param>
		/// <param name="font">The font.</param>
		/// <param name="foreColor">With color.</param>
		/// <param name="item">With item.</param>
		/// <param name="state">Current state.</param>
		internal DrawItemEventArgs(Graphics graphics, Rectangle rect, 
			Font font, Color foreColor, RibbonItem item, DrawItemState state)
		{
			// Graphics and Font are stored by reference, so a handler draws on the same Graphics
			// object the control supplied.
			_graphics = graphics;
			_rect =  rect;
			_font =  font;
			_foreColor =  foreColor;
			_item =  item;
			_state = state;
		}

		/// <summary>
		/// Gets rectangle of item to draw.
		/// </summary>
		public Rectangle Bounds
		{
			get 
			{
				// Rectangle is a value type, so callers get a copy and changing it does not move
				// the stored bounds.
				return _rect;
			}
		}
		
		/// <summary>
		/// Gets font of item to draw.
		/// </summary>
		public Font Font
		{
			get 
			{
				return _font;
			}
		}
		
		/// <summary>
		/// Gets foreground color of item to draw.
		/// </summary>
		public Color ForeColor
		{
			get 
			{
				return _foreColor;
			}
		}
		
		/// <summary>
		/// Gets graphics object.
		/// </summary>
		public Graphics Graphics
		{
			get 
			{
				return _graphics;
			}
		}
		
		/// <summary>
		/// Gets item.
		/// </summary>
		public RibbonItem Item
		{
			get 
			{
				return _item;
			}
		}
		
		/// <summary>
		/// Gets state.
		/// </summary>
		public DrawItemState State
		{
			get 
			{
				return _state;
			}
		}

		/// <summary>
		/// Forces the item to be drawn using default background.
		/// </summary>
		public virtual void DrawBackground()
		{
			((Framework.Element)_item.element).RenderContent(((Framework.Element)_item.element).Children[0].RenderStyle, _graphics, null, _rect);
		}
		
	}
}
