/*
 * Holds settings for gallery item elements: two handler lists that are exposed through getters,
 * and a flag that is pushed into each owned GalleryItemElement's IsSelectable. The event accessors
 * update their delegate fields with lock-free compare-and-swap loops.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal class ButtonItem : TextItem {
    private EventHandler Click;
    private MouseEventHandler ShowContextMenu;
    /// <summary>
    /// These accessors add to and remove from the Click field, which GetActivatedHandler returns;
    /// each loop retries CompareExchange until no other thread replaced the field between the read
    /// and the write.
    /// </summary>
    internal event EventHandler MouseEntered {
        add { 
			EventHandler p;
			EventHandler q = Click;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref Click, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			EventHandler p;
			EventHandler q = Click;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref Click, qe, p);
			} while ((object)q != (object)p);
		}
    }
    /// <summary>
    /// These accessors update the ShowContextMenu field, which GetContextMenuHandler returns, using
    /// the same retry loop.
    /// </summary>
    internal event MouseEventHandler MouseLeft {
        add { 
			MouseEventHandler p;
			MouseEventHandler q = ShowContextMenu;
			do {
				p = q;
				MouseEventHandler qe = p;
				qe = (MouseEventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<MouseEventHandler>(ref ShowContextMenu, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			MouseEventHandler p;
			MouseEventHandler q = ShowContextMenu;
			do {
				p = q;
				MouseEventHandler qe = p;
				qe = (MouseEventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<MouseEventHandler>(ref ShowContextMenu, qe, p);
			} while ((object)q != (object)p);
		}
    }
    internal ButtonItem(GalleryItemElement owner) : base(owner) {}
    private bool _allowMoveOnClick = true;
    /// <summary>
    /// Sets the properties.
    /// </summary>
    /// <param name="newRibbonButton">The element whose properties should be set.</param>
    internal override void ApplySettings(RibbonElement newRibbonButton) {
        ((GalleryItemElement)newRibbonButton).IsSelectable = _allowMoveOnClick;
        // The flag is written before the base settings are applied.
        base.ApplySettings(newRibbonButton);
    }
    internal bool ShowDescription {
        get { return _allowMoveOnClick; }
        // The setter touches elements only when the value changes, and it writes IsSelectable on
        // every element in items; any element that is not a GalleryItemElement makes the cast
        // throw.
        set {
            if ( _allowMoveOnClick != value) {
                _allowMoveOnClick = value;
                foreach (RibbonElement c in items)
                    (( GalleryItemElement) c).IsSelectable = value;
            }
        }
    }
    internal EventHandler GetActivatedHandler() {
        return Click;
    }
    internal MouseEventHandler GetContextMenuHandler() {
        return ShowContextMenu;
    }
}
