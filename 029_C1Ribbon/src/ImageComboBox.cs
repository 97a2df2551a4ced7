/*
 * A combo box fixed in drop-down-list mode whose Value is an Image, edited through an ImageEditor.
 * LargeItems switches the row height between 22 and 38 DPI-scaled units and the drawn image box
 * between 16 and 32. Each drawn item fills the background, draws SelectedImage inside a framed box
 * and writes the image's type name beside it, centred vertically.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Design;
using System.ComponentModel;
using C1.Util.Design;
using System.Windows.Forms.Design;
using C1.Win.C1Ribbon;

/// <summary>
/// ImageList images editor.
/// </summary>
internal class ImageComboBox : UITypeEditorControl
{
	/// <summary>
	/// Shared by all instances; created once in the static constructor to centre text vertically.
	/// </summary>
	private static readonly StringFormat _sfDraw;
	private bool _bigImages = false;

	static ImageComboBox()
	{
		_sfDraw = new StringFormat();
		_sfDraw.LineAlignment = StringAlignment.Center;
	}

	/// <summary>
	/// Initializes a new instance of the <see cref="ImageComboBox"/> class.
	/// </summary>
	public ImageComboBox()
		: base(new ImageEditor(), true)
	{
		DropDownStyle = ComboBoxStyle.DropDownList;
		ItemHeight = DpiHelper.ToDevice(22);
	}

	#region public properties

	/// <summary>
	/// Always DropDownList; assigned values are ignored.
	/// </summary>
	[Browsable(false)]
	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
	public ComboBoxStyle FixedDropDownStyle
	{
		get { return ComboBoxStyle.DropDownList; }
		set
		{
			// ignored
		}
	}

	/// <summary>
	/// Image object or null.
	/// </summary>
	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
	public Image SelectedImage
	{
		get
		{
			return Value as Image;
		}
		set
		{
			Value = value;
		}
	}

	/// <summary>
	/// Gets or set if display small or big images.
	/// </summary>
	[DefaultValue(false)]
	public bool LargeItems
	{
		get { return _bigImages; }
		set
		{
			// Row height changes only when the flag actually flips.
			if (value != _bigImages)
			{
				_bigImages = value;
				ItemHeight = DpiHelper.ToDevice(value ? 38 : 22);
			}
		}
	}

	/// <summary>
	/// Gets the item height; assigned values are ignored.
	/// </summary>
	[Browsable(false)]
	[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
	public int ItemHeightHint
	{
		get { return ItemHeight; }
		set
		{
			// ignored
		}
	}

	#endregion

	#region overridden OnDrawItem
	protected override void OnDrawItem(DrawItemEventArgs e)
	{
		Image img = SelectedImage;
		// Text is the runtime type name of the image, or empty when there is none.
		String text = img == null ? String.Empty : img.GetType().Name;

		int imgXOffset = DpiHelper.ToDevice(2);
		int imgPading = DpiHelper.ToDevice(3);
		int imgRightPading = DpiHelper.ToDevice(5);
		int colPading = DpiHelper.ToDevice(8);
		int imgWidthS = DpiHelper.ToDevice(16);
		int imgWidthL = DpiHelper.ToDevice(32);
		// Example, with unscaled units and large images: the image box is 32×32 at (X+3, Y+3).
		// Text then starts at X+3+32+5 = X+40 and is Bounds.Width−40 wide.
		Rectangle iRect = _bigImages
			? new Rectangle(e.Bounds.X + imgPading, e.Bounds.Y + imgPading, imgWidthL, imgWidthL)
			: new Rectangle(e.Bounds.X + imgPading, e.Bounds.Y + imgPading, imgWidthS, imgWidthS);
		Rectangle tRect = new Rectangle(
			iRect.Right + imgRightPading,
			e.Bounds.Y,
			e.Bounds.Width - iRect.Width - colPading,
			e.Bounds.Height);
		
		Graphics g = e.Graphics;
		using (SolidBrush br = new SolidBrush(e.BackColor))
		{
			using (SolidBrush fbr = new SolidBrush(e.ForeColor))
			{
				using (Pen pbr = new Pen(e.ForeColor))
				{
					g.FillRectangle(br, e.Bounds);
					if (img != null)
					{
						g.DrawImage(img, iRect);
					}

					// The frame starts 2 units up and left of the image and is 3 units larger,
					// e.g. 35×35 around a 32×32 image.
					g.DrawRectangle(pbr, iRect.X - imgXOffset, iRect.Y - imgXOffset, iRect.Width + imgPading, iRect.Height + imgPading);

					g.DrawString(text, Font, fbr, tRect, _sfDraw);
				}
			}
		}
	}
	#endregion
}
