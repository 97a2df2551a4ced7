/*
 * Holds one set of gallery settings (caption, item size and spacing, column count, expand flag,
 * selection-on-tooltip flag and selected index) and mirrors them onto each RibbonGalleryElement in
 * the inherited items collection. ApplySettings copies the whole set onto one new element before
 * the base class applies its own settings. Each setter forwards only a changed value to the
 * existing copies. Two private delegate fields back the MouseEntered and MouseLeft events, and
 * GetDropDownClosedHandler and GetHighlightedHandler return those delegates as they are.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;
using C1.Win.C1Ribbon;
using GalleryEventHandler = C1.Win.C1Ribbon.GalleryEventHandler;

internal partial class RibbonGallery2 : RibbonDropDownBase2 {
    private EventHandler SelectedIndexChanged;
    private GalleryEventHandler HighlightedItemChanged;
    /// <summary>
    /// MouseEntered stores its subscribers in SelectedIndexChanged, not in a field of its own name.
    /// Add and remove read the field, build the combined or reduced delegate, and publish it with
    /// CompareExchange only if the field still holds the value read. If another thread changed it
    /// in between, the returned value differs and the loop retries from that newer delegate, so no
    /// subscription is lost.
    /// </summary>
    internal event EventHandler MouseEntered {
        add { 
			EventHandler p;
			EventHandler q = SelectedIndexChanged;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref SelectedIndexChanged, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			EventHandler p;
			EventHandler q = SelectedIndexChanged;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref SelectedIndexChanged, qe, p);
			} while ((object)q != (object)p);
		}
    }
    /// <summary>
    /// MouseLeft uses the same retry loop on HighlightedItemChanged; GetHighlightedHandler returns
    /// its subscribers.
    /// </summary>
    internal event GalleryEventHandler MouseLeft {
        add { 
			GalleryEventHandler p;
			GalleryEventHandler q = HighlightedItemChanged;
			do {
				p = q;
				GalleryEventHandler qe = p;
				qe = (GalleryEventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<GalleryEventHandler>(ref HighlightedItemChanged, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			GalleryEventHandler p;
			GalleryEventHandler q = HighlightedItemChanged;
			do {
				p = q;
				GalleryEventHandler qe = p;
				qe = (GalleryEventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<GalleryEventHandler>(ref HighlightedItemChanged, qe, p);
			} while ((object)q != (object)p);
		}
    }
    internal RibbonGallery2(RibbonGalleryElement owner) : base(owner) {}
    /// <summary>
    /// These defaults stay in effect until set, and ApplySettings writes them to every new element.
    /// </summary>
    private string _text = String.Empty;
    private Size _dropDownItemSize = RibbonSizes.DefaultDropDownItemSize;
    private Size _dropDownItemSpacing = RibbonSizes.DefaultDropDownItemSpacing;
    /// <summary>
    /// Forwarded to the elements as ColumnCount, so this counts the columns of the expanded grid.
    /// </summary>
    private int _dropDownVisibleItems = 3;
    private bool _showSelectionOnToolTip = true;
    private bool _showExpandButton = true;
    /// <summary>
    /// Copies all properties from the data object to the control.
    /// </summary>
    /// <param name="newControl">The control that the properties should be copied to.</param>
    internal override void ApplySettings(RibbonElement newControl) {
        // The cast expects every element passed here to be a RibbonGalleryElement.
        // ShowSelectionOnToolTip is set through its RibbonElement view, and base.ApplySettings
        // runs only after all gallery values are in place.
        RibbonGalleryElement newRibbonGallery = (RibbonGalleryElement) newControl;
        newRibbonGallery.CanExpand = _showExpandButton;
        newRibbonGallery.Text = _text;
        newRibbonGallery.ItemSize  = _dropDownItemSize;
        newRibbonGallery.ItemSpacing  = _dropDownItemSpacing;
        newRibbonGallery.ColumnCount  = _dropDownVisibleItems;
        ((RibbonElement) newRibbonGallery).ShowSelectionOnToolTip = _showSelectionOnToolTip;
        base.ApplySettings(newControl);
    }
    /// <summary>
    /// Expanded reads and writes the expand-button flag, which is applied as CanExpand.
    /// </summary>
    internal bool Expanded {
        get { return _showExpandButton; }
        set {
            if (_showExpandButton != value) {
                _showExpandButton = value;
                // Each copy only stores the flag and repaints; it switches between expanded and
                // collapsed at its next style or layout request.
                foreach (RibbonElement c in items) {
                    ((RibbonGalleryElement) c).CanExpand = value;
                }
            }
        }
    }
    internal string Text {
        get { return _text; }
        set {
            if (_text != value) {
                _text = value;
                foreach (RibbonElement c in items) {
                    ((RibbonGalleryElement) c).Text = value;
                }
            }
        }
    }
    /// <summary>
    /// Each dimension must be within 1..1000 before anything is
    /// stored. For example, 0x20 fails on width and 1001x20 fails on the upper limit.
    /// </summary>
    internal Size ItemSize {
        get { return _dropDownItemSize; }
        set {
            // A size equal to the stored one passes the checks but is not forwarded, so the
            // elements recompute their scroll ranges only on a real change.
            if (value.Width < 1) DpiHelper.ThrowMustBeGreaterOrEqual("RibbonGallery.ItemSize.Width", value.Width, 1);
            if (value.Height < 1) DpiHelper.ThrowMustBeGreaterOrEqual("RibbonGallery.ItemSize.Height", value.Height, 1);
            if (value.Width > 1000) DpiHelper.ThrowMustBeLessOrEqual("RibbonGallery.ItemSize.Width", value.Width, 1000);
            if (value.Height > 1000) DpiHelper.ThrowMustBeLessOrEqual("RibbonGallery.ItemSize.Height", value.Height, 1000);
            if (_dropDownItemSize != value) {
                _dropDownItemSize = value;
                foreach (RibbonElement c in items) {
                    ((RibbonGalleryElement) c).ItemSize = value;
                }
            }
        }
    }
    internal Size ItemSpacing {
        get { return _dropDownItemSpacing; }
        set {
            // Unlike ItemSize, zero is within range here: 0x0 passes and packs items with no gap,
            // while -1 in either dimension fails the lower bound.
            if (value.Width < 0) DpiHelper.ThrowMustBeGreaterOrEqual("RibbonGallery.ItemSpacing.Width", value.Width, 0);
            if (value.Height < 0) DpiHelper.ThrowMustBeGreaterOrEqual("RibbonGallery.ItemSpacing.Height", value.Height, 0);
            if (value.Width > 1000) DpiHelper.ThrowMustBeLessOrEqual("RibbonGallery.ItemSpacing.Width", value.Width, 1000);
            if (value.Height > 1000) DpiHelper.ThrowMustBeLessOrEqual("RibbonGallery.ItemSpacing.Height", value.Height, 1000);
            if (_dropDownItemSpacing != value) {
                _dropDownItemSpacing = value;
                foreach (RibbonElement c in items) {
                    ((RibbonGalleryElement) c).ItemSpacing = value;
                }
            }
        }
    }
    internal int VisibleItems {
        get { return _dropDownVisibleItems; }
        set {
            // Zero or a negative count goes to ThrowValueMustBePositive; 1 is the smallest count
            // that passes.
            if (value <= 0) DpiHelper.ThrowValueMustBePositive("RibbonGallery.VisibleItems");
            if (_dropDownVisibleItems != value) {
                _dropDownVisibleItems = value;
                // Each copy re-lays out and re-scrolls when it is shown expanded.
                foreach (RibbonElement c in items) {
                    ((RibbonGalleryElement) c).ColumnCount = value;
                }
            }
        }
    }
    internal bool ShowLabels {
        get { return _showSelectionOnToolTip; }
        set {
            if (_showSelectionOnToolTip != value) {
                _showSelectionOnToolTip = value;
                foreach (RibbonElement c in items) {
                    // Set on the RibbonElement view directly, without a cast to
                    // RibbonGalleryElement.
                    c.ShowSelectionOnToolTip = value;
                }
            }
        }
    }

    /// <summary>
    /// -1 means no selection; RibbonGalleryElement.SelectItem treats -1 as clearing the selected
    /// item.
    /// </summary>
    private int _selectedIndex = -1;
    /// <summary>
    /// A new selected index is forwarded to SelectItem on every copy.
    /// Setting the same index again instead refreshes the expanded drop-downs.
    /// </summary>
    internal int SelectedIndex {
        get { return _selectedIndex; }
        set {
            if (_selectedIndex != value) {
                _selectedIndex = value;
                foreach (RibbonElement c in items) {
                    ((RibbonGalleryElement) c).SelectItem(value);
                }
            } else {
                // For an equal value no copy is reselected, but every expanded copy scrolls to its
                // current selected item again, or defers that scroll.
                GetDropDownHandler();
            }
        }
    }
    internal void GetDropDownHandler() {
        // Only copies shown expanded in the ribbon are touched. With a visible host control a copy
        // scrolls at once; otherwise NeedsScrollRefresh makes its next Layout do the scroll, the
        // same way SelectItem handles it.
        foreach (RibbonGalleryElement c in items) {
            if (c.IsExpanded2) {
                Control pctrl = ((C1.Framework.Element) c).HostControl;
                if (pctrl != null && pctrl.Visible) c.ActivateDropDown();
                else c.NeedsScrollRefresh = true;
            }
        }
    }
    internal EventHandler GetDropDownClosedHandler() {
        // Both getters return the current delegate, which is null when nothing is subscribed, so
        // callers invoke it themselves.
        return SelectedIndexChanged;
    }
    internal GalleryEventHandler GetHighlightedHandler() {
        return HighlightedItemChanged;
    }
}
