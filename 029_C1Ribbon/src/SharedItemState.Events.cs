/*
 * Declares three events shared by the elements in Items, each stored in a private delegate field
 * and updated with a compare-and-swap retry loop. Getters expose the raw delegates so other code
 * can raise them.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal partial class SharedItemState
{
  
    private EventHandler DialogLauncherClick;
    private EventHandler MouseEnter;
    private EventHandler MouseLeave;

    /// <summary>
    /// Each accessor snapshots the field and builds a new delegate with Delegate.Combine or
    /// Delegate.Remove. It writes that delegate with Interlocked.CompareExchange only if the field
    /// still equals the snapshot, and otherwise retries with the value CompareExchange returned, so
    /// concurrent subscriptions are not lost. Removing the last handler leaves the field null.
    /// </summary>
    internal event EventHandler LauncherClicked {
        add { 
			EventHandler p;
			EventHandler q = DialogLauncherClick;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref DialogLauncherClick, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			EventHandler p;
			EventHandler q = DialogLauncherClick;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref DialogLauncherClick, qe, p);
			} while ((object)q != (object)p);
		}
    }
    internal event EventHandler HoverEntered {
        add { 
			EventHandler p;
			EventHandler q = MouseEnter;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref MouseEnter, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			EventHandler p;
			EventHandler q = MouseEnter;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref MouseEnter, qe, p);
			} while ((object)q != (object)p);
		}
    }
    internal event EventHandler HoverLeft {
        add { 
			EventHandler p;
			EventHandler q = MouseLeave;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Combine(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref MouseLeave, qe, p);
			} while ((object)q != (object)p);
		}
        remove { 
			EventHandler p;
			EventHandler q = MouseLeave;
			do {
				p = q;
				EventHandler qe = p;
				qe = (EventHandler)Delegate.Remove(qe, value);
				q = System.Threading.Interlocked.CompareExchange<EventHandler>(ref MouseLeave, qe, p);
			} while ((object)q != (object)p);
		}
    }
    /// <summary>
    /// These getters return null when nothing is subscribed, so callers must check before invoking.
    /// </summary>
    internal EventHandler GetLauncherClickHandler() {
        return DialogLauncherClick;
    }
    internal EventHandler GetHoverEnterHandler() {
        return MouseEnter;
    }
    internal EventHandler GetHoverLeaveHandler() {
        return MouseLeave;
    }
}
