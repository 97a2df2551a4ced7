using System.ComponentModel;

using C1.Win.C1Ribbon.Localization;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Defines functionality common to all items that can be added to a RibbonGallery.
	/// </summary>
	public abstract partial class RibbonGalleryBaseItem: RibbonItem
	{
		#region Private

		/// <summary>
		/// The state is cast to TextItem, so the state a subclass creates must derive from it.
		/// </summary>
		private TextItem Impl
		{
			get
			{
				return (TextItem)state;
			}
		}

		#endregion

		/// <summary>
		/// Initializes a new instance of the <see cref="RibbonGalleryBaseItem"/> class.
		/// </summary>
		protected RibbonGalleryBaseItem()
		{
		}

		internal override string GetDisplayText()
		{
			return Text;
		}

		/// <summary>
		/// Gets or sets the text associated with the gallery Item.
		/// </summary>
		[Localizable(true)]
		[DefaultValue("")]
		[C1Category("Appearance")]
		[C1Description("RibbonGalleryBaseItem.Text", "Gets or sets the text associated with the gallery Item.")]
		public string Text
		{
			get
			{
				return Impl.Text;
			}
			set
			{
				Impl.Text = value;
			}
		}

		/// <summary>
		/// Gets or sets a value indicating the position and alignment of the image relative to the text of the item.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TextImageRelation TextImageRelation
		{
			// Fixed at Automatic. Setting it has no effect, and it is hidden from the designer and
			// editor.
			get { return TextImageRelation.Automatic; }
			set { }
		}

		/// <summary>
		/// Indicates which sizing options the RibbonGalleryBaseItem supports.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SupportedGroupSizing SupportedGroupSizing
		{
			// Fixed at Any. Setting it has no effect, and it is hidden from the designer and
			// editor.
			get { return SupportedGroupSizing.Any; }
			set { }
		}
	}
}
