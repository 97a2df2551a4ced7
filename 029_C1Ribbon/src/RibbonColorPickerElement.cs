/*
 * Hosts a color palette picker as the only child of a ribbon element, seeded with the highlight
 * palette. The picker is exposed to accessibility as a list whose entries are the first child of
 * each palette cell. Style requests pass the applied style to the picker before the base runs.
 * Layout requests clear the picker style and take the element style from the theme. A preview is
 * committed by raising the click and detaching the color item, or rolled back by resyncing the
 * item color from the palette.
 */
using C1.Win.C1Ribbon;
internal class RibbonColorPickerElement : RibbonElement {
	private ColorPalettePicker palettePicker;

	internal RibbonColorPickerElement(IRibbonElement owner) : base(owner) {
		this.palettePicker = new ColorPalettePicker(this);
		this.palettePicker.Palette = C1.Win.C1Ribbon.RibbonColorPalette.GetColorPalette(C1.Win.C1Ribbon.OfficeColorPalette.Highlight);
		((System.Collections.ArrayList)this.Children).Add(this.palettePicker);
	}

	internal override bool CanRespondToInput() {
		return false;
	}

	protected override System.Windows.Forms.AccessibleRole AccessibilityRole {
		get {
			return System.Windows.Forms.AccessibleRole.List;
		}
	}

	protected override string AccessibleValueText {
		get {
			return ((C1.Win.C1Ribbon.RibbonColorPickerItem)this.Element2).Color.ToString();
		}
		set {
		}
	}

	protected override System.Collections.ArrayList AccessibilityChildren {
		get {
			System.Collections.ArrayList children = new System.Collections.ArrayList();
			// Walks every row and column cell, but a cell with no element or no children is
			// skipped. The returned list can therefore be shorter than rows times columns.
			for (int i = 0; i < ((System.Collections.ArrayList)this.palettePicker.Rows).Count; i++) {
				for (int j = 0; j < ((System.Collections.ArrayList)this.palettePicker.Columns).Count; j++) {
					C1.Framework.Element element = this.palettePicker[i, j].Element;
					if (element != null && element.HasChildren) {
						children.Add(element.Children[0]);
					}
				}
			}
			return children;
		}
	}

	internal ColorPalettePicker Palette {
		get {
			return this.palettePicker;
		}
	}

	internal override void PropagateStyleRequest(RibbonStyler styler) {
		this.palettePicker.ApplyStyle(styler.AppliedStyle);
		base.PropagateStyleRequest(styler);
	}

	internal override void PropagateLayoutRequest(RibbonThemeSet theme) {
		this.palettePicker.ApplyStyle(null);
		base.Style = theme[C1.Win.C1Ribbon.DropDownStyles.ColorPickerItem];
		base.PropagateLayoutRequest(theme);
	}

	internal void CommitPreview() {
		this.InvokeClicked();
		C1.Win.C1Ribbon.RibbonColorPickerItem item = this.Element2 as C1.Win.C1Ribbon.RibbonColorPickerItem;
		if (item != null) {
			item.Detach();
		}
	}

	internal void RollbackPreview() {
		C1.Win.C1Ribbon.RibbonColorPickerItem item = this.Element2 as C1.Win.C1Ribbon.RibbonColorPickerItem;
		if (item != null) {
			item.SyncColorFromPalette();
		}
	}
}
