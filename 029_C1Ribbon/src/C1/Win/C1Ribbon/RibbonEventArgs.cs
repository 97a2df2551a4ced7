/*
 * Carries data from the code that raises ribbon events to their handlers, with one small class per
 * kind of event. Each class stores its constructor arguments in private fields and returns them
 * through getters. Most of the classes are read-only. Two of them also take values back from
 * handlers through setters, and the raising code can read those values once the handlers return.
 * GalleryEventArgs and MeasureItemEventArgs have internal constructors, so only code in this
 * assembly can create them.
 */
using System;
using System.ComponentModel;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Event data naming the component involved and the kind of ribbon event.
	/// </summary>
	public class RibbonEventArgs : EventArgs
	{
		private RibbonEventType _type;
		private Component _item;

		/// <summary>
		/// Both arguments are stored as given with no check, so a null item is kept and later
		/// returned by Item.
		/// </summary>
		public RibbonEventArgs(Component item, RibbonEventType eventType)
		{
			_type = eventType;
			_item = item;
		}

		public RibbonEventType EventType
		{
			get{ return _type; }
		}

		public Component Item
		{
			get{ return _item; }
		}
	}

	/// <summary>
	/// Raised while loading a control host from XML. A handler sets ControlHost to supply the host
	/// built from the node; it stays null otherwise.
	/// </summary>
	public class ControlHostFromXmlNodeEventArgs : EventArgs
	{
		private System.Xml.XmlNode _node;
		private RibbonControlHost _host;

		public ControlHostFromXmlNodeEventArgs(System.Xml.XmlNode node)
		{
			_node = node;
		}

		/// <summary>
		/// The name is read from _node on every call. A node passed in as null therefore fails here
		/// with a NullReferenceException, not in the constructor.
		/// </summary>
		public string NodeName
		{
			get{ return _node.Name; }
		}

		public System.Xml.XmlNode XmlNode
		{
			get{ return _node; }
		}

		public RibbonControlHost ControlHost
		{
			get{ return _host; }
			set{ _host = value; }
		}
	}

	public class ItemDeserializedEventArgs : EventArgs
	{
		private RibbonItem _item;

		public ItemDeserializedEventArgs(RibbonItem item)
		{
			_item = item;
		}

		public RibbonItem Item
		{
			get{ return _item; }
		}
	}

	public class GroupDeserializedEventArgs : EventArgs
	{
		private RibbonGroup _group;

		public GroupDeserializedEventArgs(RibbonGroup group)
		{
			_group = group;
		}

		public RibbonGroup Group
		{
			get{ return _group; }
		}
	}

	public class TabDeserializedEventArgs : EventArgs
	{
		private RibbonTab _tab;

		public TabDeserializedEventArgs(RibbonTab tab)
		{
			_tab = tab;
		}

		public RibbonTab Tab
		{
			get{ return _tab; }
		}
	}

	public class TabGroupDeserializedEventArgs : EventArgs
	{
		private RibbonContextualTabGroup _tabGroup;

		public TabGroupDeserializedEventArgs(RibbonContextualTabGroup tabGroup)
		{
			_tabGroup = tabGroup;
		}

		public RibbonContextualTabGroup TabGroup
		{
			get{ return _tabGroup; }
		}
	}

	public class GalleryEventArgs : EventArgs
	{
		private RibbonGalleryItem _item;

		internal GalleryEventArgs(RibbonGalleryItem item)
		{
			_item = item;
		}

		public RibbonGalleryItem GalleryItem
		{
			get { return _item; }
		}
	}

	/// <summary>
	/// A handler may change ItemHeight and ItemWidth to override the measured size of Item.
	/// </summary>
	public class MeasureItemEventArgs : EventArgs
	{
		/// <summary>
		/// The Graphics object is only passed through. This class neither creates nor disposes it.
		/// </summary>
		private System.Drawing.Graphics _graphics;
		private RibbonItem _item;
		private int _height, _width;

		/// <summary>
		/// Height comes before width in this argument list, while the properties are named
		/// ItemHeight and ItemWidth, so check the order at each call.
		/// </summary>
		internal MeasureItemEventArgs(System.Drawing.Graphics graphics, RibbonItem item, int height, int width)
		{
			_graphics = graphics;
			_item = item;
			_height = height;
			_width = width;
		}

		public System.Drawing.Graphics Graphics
		{
			get{ return _graphics; }
		}

		public RibbonItem Item
		{
			get{ return _item; }
		}

		/// <summary>
		/// Any int is accepted here, including zero or a negative number, because this class does
		/// no range check.
		/// </summary>
		public int ItemHeight
		{
			get{ return _height; }
			set{ _height = value; }
		}

		public int ItemWidth
		{
			get{ return _width; }
			set{ _width = value; }
		}
	}
}
