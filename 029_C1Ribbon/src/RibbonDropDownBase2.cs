#pragma warning disable 1591

using System;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using C1.Win.C1Ribbon;

/// <summary>
/// Base ribbon item that has a drop-down section in it.
/// </summary>
internal class RibbonDropDownBase2 : RibbonItemGroup
{
	#region Events

	public event EventHandler MouseEntered;

	public event EventHandler MouseLeft;

	#endregion

	#region Private fields

	DropDownAlignment _alignment;
	string _menu = string.Empty;

	#endregion

	#region Constructor

	/// <summary>
	/// Constructs the <see cref="RibbonDropDownBase2"/>.
	/// </summary>
	internal RibbonDropDownBase2(DropDownElementBase a) : base(a)
	{
	}

	#endregion

	#region Protected Methods

	/// <summary>
	/// Copies the alignment and caption to a new copy before the base settings are applied.
	/// </summary>
	internal override void ApplySettings(RibbonElement impl)
	{
		DropDownElementBase a = (DropDownElementBase)impl;
		a.DropDownAlignment = _alignment;
		a.Caption = _menu;
		base.ApplySettings(impl);
	}

	#endregion

	#region Properties

	/// <summary>
	/// Gets or sets the alignment of the drop-down list portion of the control, 
	/// either left or right aligned. 
	/// </summary>
	internal DropDownAlignment Alignment
	{
		get { return _alignment; }
		set
		{
			if (_alignment != value)
			{
				_alignment = value;
				foreach(DropDownElementBase impl in items)
				{
					impl.DropDownAlignment = value;
				}
			}
		}
	}

	internal string KeyTip4
	{
		get { return _menu; }
		set
		{
			// The caption is upper-cased with the current thread culture, so the getter returns
			// the converted text, not the assigned one; null becomes empty.
			if (value != null)
				value = value.ToUpper(System.Threading.Thread.CurrentThread.CurrentCulture);
			else
				value = string.Empty;
			if (_menu != value)
			{
				_menu = value;
				foreach(DropDownElementBase impl in items)
				{
					impl.Caption = value ;
				}
			}
		}
	}

	#endregion

	#region Internal methods
	/// <summary>
	/// Return the delegate lists for the items to invoke; null when no handler is attached.
	/// </summary>
	internal EventHandler GetDropDownHandler()
	{
		return MouseEntered;
	}

	internal EventHandler GetDropDownClosedHandler()
	{
		return MouseLeft;
	}
	#endregion
}
