/*
 * Keeps numeric settings for a RibbonItemGroup whose items are RibbonTrackBarElement instances,
 * and pushes changes down to those items. The range-like properties store a field and mark every
 * item dirty. The three repeat properties copy their value onto each item's Delay, Interval or
 * TrackWidth only when the value actually changes. ApplySettings gives an item handed to it the
 * same repeat values before the base class runs. Five events are kept in private delegate fields
 * with lock-free add and remove, and matching Get methods hand out the current delegate so other
 * code can raise them.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Design;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

/// <summary>
/// Every entry in items is expected to be a RibbonTrackBarElement, because the setters below cast
/// each one with as and use the result directly.
/// </summary>
internal class ScrollBarControl : RibbonItemGroup
{
    // Properties
    internal int Offset { get { return _offset; } set { _offset = value; foreach (RibbonElement item in items) (item as RibbonTrackBarElement).SetDirty(); } }
    /// <summary>
    /// Offset, Maximum, Value and SmallImage call SetDirty on every item on each set, even when the
    /// new value equals the old one. Value reads and writes _minimum, and SmallImage reads and
    /// writes _value.
    /// </summary>
    internal int Maximum { get { return _maximum; } set { _maximum = value; foreach (RibbonElement item in items) (item as RibbonTrackBarElement).SetDirty(); } }
    internal int Value { get { return _minimum; } set { _minimum = value; foreach (RibbonElement item in items) (item as RibbonTrackBarElement).SetDirty(); } }
    /// <summary>
    /// LargeImage only stores _step, and no item is touched when it changes.
    /// </summary>
    internal int LargeImage { get { return _step; } set { _step = value; } }
    internal int SmallImage { get { return _value; } set { _value = value; foreach (RibbonElement item in items) (item as RibbonTrackBarElement).SetDirty(); } }
    /// <summary>
    /// The next three setters do nothing when the value is unchanged. Otherwise they store it and
    /// copy it to each item, which are the same values ApplySettings gives to newly added items.
    /// </summary>
    internal int LargeImageIndex { get { return _repeatDelay; } set { if (_repeatDelay != value) { _repeatDelay = value; foreach (RibbonElement item in this.items) (item as RibbonTrackBarElement).Delay = value; } } }
    internal int SmallImageIndex { get { return _repeatInterval; } set { if (_repeatInterval != value) { _repeatInterval = value; foreach (RibbonElement item in this.items) (item as RibbonTrackBarElement).Interval = value; } } }
    /// <summary>
    /// LargeImageKey keeps the raw value in _repeatRate and gives items the DpiHelper.ToDevice
    /// result, so reading the property back returns the unconverted number.
    /// </summary>
    internal int LargeImageKey { get { return _repeatRate; } set { if (_repeatRate != value) { _repeatRate = value; foreach (RibbonElement item in this.items) (item as RibbonTrackBarElement).TrackWidth = DpiHelper.ToDevice(value); } } }

    // Events
    private CancelEventHandler MinusClick;
    /// <summary>
    /// Add and remove use a compare-exchange loop instead of a lock. Each pass combines or removes
    /// value against a snapshot of MinusClick and publishes the result only if the field still
    /// holds that snapshot. If another thread changed it meanwhile, CompareExchange returns the
    /// newer delegate and the loop retries with it. The same pattern repeats for the other four
    /// events.
    /// </summary>
    internal event CancelEventHandler MouseEntered
    {
        add
        {
            CancelEventHandler handler2;
            CancelEventHandler minusClick = this.MinusClick;
            do
            {
                handler2 = minusClick;
                CancelEventHandler handler3 = (CancelEventHandler)Delegate.Combine(handler2, value);
                minusClick = System.Threading.Interlocked.CompareExchange<CancelEventHandler>(ref this.MinusClick, handler3, handler2);
            }
            while ((object)minusClick != (object)handler2);
        }
        remove
        {
            CancelEventHandler handler2;
            CancelEventHandler minusClick = this.MinusClick;
            do
            {
                handler2 = minusClick;
                CancelEventHandler handler3 = (CancelEventHandler)Delegate.Remove(handler2, value);
                minusClick = System.Threading.Interlocked.CompareExchange<CancelEventHandler>(ref this.MinusClick, handler3, handler2);
            }
            while ((object)minusClick != (object)handler2);
        }
    }
    /// <summary>
    /// Returns the current MinusClick delegate, or null when nothing is subscribed, so callers must
    /// check before invoking.
    /// </summary>
    internal CancelEventHandler GetDecreaseClickedHandler() { return MinusClick; }
    private CancelEventHandler PlusClick;
    internal event CancelEventHandler MouseLeft
    {
        add
        {
            CancelEventHandler handler2;
            CancelEventHandler plusClick = this.PlusClick;
            do
            {
                handler2 = plusClick;
                CancelEventHandler handler3 = (CancelEventHandler)Delegate.Combine(handler2, value);
                plusClick = System.Threading.Interlocked.CompareExchange<CancelEventHandler>(ref this.PlusClick, handler3, handler2);
            }
            while ((object)plusClick != (object)handler2);
        }
        remove
        {
            CancelEventHandler handler2;
            CancelEventHandler plusClick = this.PlusClick;
            do
            {
                handler2 = plusClick;
                CancelEventHandler handler3 = (CancelEventHandler)Delegate.Remove(handler2, value);
                plusClick = System.Threading.Interlocked.CompareExchange<CancelEventHandler>(ref this.PlusClick, handler3, handler2);
            }
            while ((object)plusClick != (object)handler2);
        }
    }
    /// <summary>
    /// Hands out PlusClick, the delegate behind MouseLeft, which is null when no handler is
    /// attached.
    /// </summary>
    internal CancelEventHandler GetIncreaseClickedHandler() { return PlusClick; }
    private MouseEventHandler MouseUp;
    internal event MouseEventHandler MouseReleased
    {
        add
        {
            MouseEventHandler handler2;
            MouseEventHandler mouseUp = this.MouseUp;
            do
            {
                handler2 = mouseUp;
                MouseEventHandler handler3 = (MouseEventHandler)Delegate.Combine(handler2, value);
                mouseUp = System.Threading.Interlocked.CompareExchange<MouseEventHandler>(ref this.MouseUp, handler3, handler2);
            }
            while ((object)mouseUp != (object)handler2);
        }
        remove
        {
            MouseEventHandler handler2;
            MouseEventHandler mouseUp = this.MouseUp;
            do
            {
                handler2 = mouseUp;
                MouseEventHandler handler3 = (MouseEventHandler)Delegate.Remove(handler2, value);
                mouseUp = System.Threading.Interlocked.CompareExchange<MouseEventHandler>(ref this.MouseUp, handler3, handler2);
            }
            while ((object)mouseUp != (object)handler2);
        }
    }
    /// <summary>
    /// Hands out MouseUp, the delegate behind MouseReleased.
    /// </summary>
    internal MouseEventHandler GetMouseReleasedHandler() { return MouseUp; }
    private EventHandler ValueChanged;
    internal event EventHandler ValueModified
    {
        add
        {
            EventHandler handler2;
            EventHandler valueChanged = this.ValueChanged;
            do
            {
                handler2 = valueChanged;
                EventHandler handler3 = (EventHandler)Delegate.Combine(handler2, value);
                valueChanged = System.Threading.Interlocked.CompareExchange<EventHandler>(ref this.ValueChanged, handler3, handler2);
            }
            while ((object)valueChanged != (object)handler2);
        }
        remove
        {
            EventHandler handler2;
            EventHandler valueChanged = this.ValueChanged;
            do
            {
                handler2 = valueChanged;
                EventHandler handler3 = (EventHandler)Delegate.Remove(handler2, value);
                valueChanged = System.Threading.Interlocked.CompareExchange<EventHandler>(ref this.ValueChanged, handler3, handler2);
            }
            while ((object)valueChanged != (object)handler2);
        }
    }
    /// <summary>
    /// Returns ValueChanged, the delegate behind ValueModified.
    /// </summary>
    internal EventHandler GetEnterHandler() { return ValueChanged; }
    private EventHandler Scroll;
    internal event EventHandler Scrolled
    {
        add
        {
            EventHandler handler2;
            EventHandler scroll = this.Scroll;
            do
            {
                handler2 = scroll;
                EventHandler handler3 = (EventHandler)Delegate.Combine(handler2, value);
                scroll = System.Threading.Interlocked.CompareExchange<System.EventHandler>(ref this.Scroll, handler3, handler2);
            }
            while ((object)scroll != (object)handler2);
        }
        remove
        {
            EventHandler handler2;
            EventHandler scroll = this.Scroll;
            do
            {
                handler2 = scroll;
                EventHandler handler3 = (EventHandler)Delegate.Remove(handler2, value);
                scroll = System.Threading.Interlocked.CompareExchange<System.EventHandler>(ref this.Scroll, handler3, handler2);
            }
            while ((object)scroll != (object)handler2);
        }
    }
    /// <summary>
    /// Returns Scroll, the delegate behind Scrolled.
    /// </summary>
    internal EventHandler GetLeaveHandler() { return Scroll; }

    // Fields
    private int _offset;
    /// <summary>
    /// The defaults are Maximum 100, LargeImage 5 and SmallImage 25, plus repeat values 500, 150
    /// and 120 that ApplySettings gives each item.
    /// </summary>
    private int _maximum = 100;
    private int _minimum;
    private int _step = 5;
    private int _value = 25;
    private int _repeatDelay = 500;
    private int _repeatInterval = 150;
    private int _repeatRate = 120;

    // Constructors
    internal ScrollBarControl(RibbonTrackBarElement element) : base(element)
    {
    }

    // Methods
    internal override void ApplySettings(RibbonElement item)
    {
        // This is a direct cast, so an item of another type raises InvalidCastException before any
        // setting is applied.
        RibbonTrackBarElement element = (RibbonTrackBarElement)item;
        element.Delay = this._repeatDelay;
        element.Interval = this._repeatInterval;
        // TrackWidth receives the DpiHelper.ToDevice result, matching what the LargeImageKey
        // setter gives existing items.
        element.TrackWidth = DpiHelper.ToDevice(this._repeatRate);
        base.ApplySettings(item);
    }
}
