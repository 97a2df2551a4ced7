#pragma warning disable 1591
#pragma warning disable 1587

using System;
using System.Drawing;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Holds the settings of a two-state button and passes them on to all of its elements.
	/// </summary>
	internal partial class RibbonToggleButton2 : ButtonTemplate
	{
		private bool _pressed;
		private Image _imageLower;
		private Image _imageUpper;
		private string _buttonText = string.Empty;
		private bool _canSwitch = true;
		private int _textLower = -1;
		private int _textUpper = -1;
		private string _strTextLower = string.Empty;
		private string _strTextUpper = string.Empty;
		internal event EventHandler MouseEntered;
		internal event EventHandler MouseLeft;

		internal RibbonToggleButton2(CheckItemButton button) : base(button)
		{
		}

		/// <summary>
		/// Only the pressed state is applied here; the remaining settings come from the base class.
		/// </summary>
		internal override void ApplySettings(RibbonElement cockie)
		{
			((CheckItemButton)cockie).IsChecked = _pressed;
			base.ApplySettings(cockie);
		}

		internal bool ItemDrawn
		{
			get { return _pressed; }
			set
			{
				if (_pressed != value)
				{
					_pressed = value;
					foreach (RibbonElement cockie in items)
					{
						((CheckItemButton)cockie).IsChecked = value;
					}
					// Images for both states are refreshed after the state changes.
					RefreshItemImages(true, true);
					RefreshItemImages(false, true);
				}
			}
		}
		internal string ItemMeasured
		{
			get { return _buttonText; }
			// Null is stored as an empty string; nothing is passed on to the elements.
			set { _buttonText = value != null ? value : string.Empty; }
		}

		internal bool KeyTip3
		{
			get { return _canSwitch; }
			set { _canSwitch = value; }
		}
		internal Image ImageIndex
		{
			get { return _imageLower; }
			set
			{
				if (_imageLower != value)
				{
					_imageLower = value;
					RefreshItemImages(false, false);
				}
			}
		}
		internal Image Width
		{
			get { return _imageUpper; }
			set
			{
				if (_imageUpper != value)
				{
					_imageUpper = value;
					RefreshItemImages(true, false);
				}
			}
		}
		internal int ImageIndex2
		{
			get { return _textLower; }
			set
			{
				if (_textLower != value)
				{
					// An index of 0 or more clears the named image for the same state, so only one
					// of the two stays set; a negative index leaves the name in place.
					if (value >= 0)
						_strTextLower = string.Empty;
					_textLower = value;
					RefreshItemImages(false, false);
				}
			}
		}
		internal int LargeImage
		{
			get { return _textUpper; }
			set
			{
				if (_textUpper != value)
				{
					if (value >= 0)
						_strTextUpper = string.Empty;
					_textUpper = value;
					RefreshItemImages(true, false);
				}
			}
		}
		internal string SmallImage
		{
			get { return _strTextLower; }
			set
			{
				if (_strTextLower != value)
				{
					// A non-empty name resets the index to -1, the counterpart of the index
					// setter. A null value throws on the Length check.
					if (value.Length > 0)
						_textLower = -1;
					_strTextLower = value;
					RefreshItemImages(false, false);
				}
			}
		}
		internal string LargeImageIndex
		{
			get { return _strTextUpper; }
			set
			{
				if (_strTextUpper != value)
				{
					// Same rule as the lower state: a non-empty name discards the index for the
					// upper state.
					if (value.Length > 0)
						_textUpper = -1;
					_strTextUpper = value;
					RefreshItemImages(true, false);
				}
			}
		}

		internal EventHandler GetClickHandlers()
		{
			return MouseEntered;
		}
		internal EventHandler GetDoubleClickHandlers()
		{
			return MouseLeft;
		}
	}
}
