/*
 * Acts as the clickable part of a RibbonButtonElement parent and can fire that parent's click
 * repeatedly while held. With Delay at zero, a left press only arms the button, and the click is
 * raised on release if the pointer is still over it. With a nonzero Delay, the click is raised at
 * once on press, and a WinForms timer raises it again every RepeatInterval milliseconds once Delay
 * has passed, for as long as the button stays pressed. Pressed and hot changes are copied to the
 * parent, and becoming hot clears hot on the parent's siblings.
 */
using C1.Win.C1Ribbon;
internal class RepeatButtonElement2 : C1.Framework.ButtonElement {
	/// <summary>
	/// Created lazily on a repeating press and disposed whenever it is stopped, so each press
	/// starts with a fresh timer.
	/// </summary>
	private System.Windows.Forms.Timer repeatTimer;

	private System.DateTime repeatStart;

	private int delay;

	private bool singlePress;

	private bool tracking;

	/// <summary>
	/// Milliseconds between timer ticks; the setter also updates a running timer.
	/// </summary>
	private int repeatInterval = 150;

	internal int Delay {
		get {
			return this.delay;
		}
		set {
			this.delay = value;
		}
	}

	internal int RepeatInterval {
		get {
			return this.repeatInterval;
		}
		set {
			this.repeatInterval = value;
			if (this.repeatTimer != null) {
				this.repeatTimer.Interval = this.repeatInterval;
			}
		}
	}

	protected override void OnClick() {
		((RibbonButtonElement)this.Parent).RaiseClick();
	}

	public override void OnDoubleClick(System.EventArgs e) {
		// With Delay at zero, a double click following an armed press activates the parent through
		// OnActivated.
		if (this.singlePress && this.delay == 0) {
			((RibbonButtonElement)this.Parent).OnActivated();
		}
	}

	public override void OnMouseEnter(System.EventArgs e) {
		RibbonButtonElement button = (RibbonButtonElement)this.Parent;
		if (button.IsInComboBox) {
			RibbonDropDownPanel panel = (RibbonDropDownPanel)((C1.Framework.Element)button).GetParentOfType(typeof(RibbonDropDownPanel));
			if (panel != null) {
				// 1,500,000 ticks is 150 ms. A mouse enter arriving within that span of the
				// panel's recorded value returns without calling the base handler; the gallery
				// checks below work the same way.
				if (System.Math.Abs(System.DateTime.UtcNow.Ticks - panel.LastUpdateTicks) < (long)1500000) {
					return;
				}
			}
		} else if (button.ParentContainerAccessor is GalleryPopup2) {
			VerticalScrollStack stack = (VerticalScrollStack)((C1.Framework.Element)button).GetParentOfType(typeof(VerticalScrollStack));
			if (stack != null) {
				if (System.Math.Abs(System.DateTime.UtcNow.Ticks - stack.Timestamp) < (long)1500000) {
					return;
				}
			}
		} else if (button.ParentContainerAccessor is GalleryPopup) {
			GalleryScrollPanel scrollPanel = (GalleryScrollPanel)((C1.Framework.Element)button).GetParentOfType(typeof(GalleryScrollPanel));
			if (scrollPanel != null) {
				if (System.Math.Abs(System.DateTime.UtcNow.Ticks - scrollPanel.LayoutVersion) < (long)1500000) {
					return;
				}
			}
		}
		base.OnMouseEnter(e);
	}

	public override void OnMouseDown(System.Windows.Forms.MouseEventArgs e) {
		if (e.Button == System.Windows.Forms.MouseButtons.Right) {
			((RibbonElement)this.Parent).BeginPress(e);
		}
		this.singlePress = false;
		if (((C1.Framework.Element)this).IsEnabled) {
			// A press counts only if the button is already hot or sits inside FormWindowButtons.
			if (base.IsHot || this.Parent.Parent is FormWindowButtons) {
				base.IsHot = true;
				if (e.Button == System.Windows.Forms.MouseButtons.Left) {
					RibbonButtonElement button = (RibbonButtonElement)this.Parent;
					button.FocusHostControl();
					if (this.delay == 0) {
						this.singlePress = true;
					} else {
						button.RaiseClick();
						this.repeatStart = System.DateTime.UtcNow;
						// For example, Delay 400 with interval 150 gives one click at press; the
						// ticks at 150 and 300 are skipped, and clicks follow at about 450, 600,
						// 750 and so on.
						this.StartRepeatTimer();
					}
					this.tracking = true;
				}
				base.OnMouseDown(e);
			}
		}
	}

	public override void OnMouseMove(System.Windows.Forms.MouseEventArgs e) {
		base.OnMouseMove(e);
		if (this.tracking) {
			// Dragging off clears both hot and pressed, so releasing there raises no click;
			// dragging back sets them again.
			base.IsHot = (base.IsPressed = RibbonUtilities.IsPointerOverElement(this));
		}
	}

	public override void OnMouseUp(System.Windows.Forms.MouseEventArgs e) {
		if (e.Button == System.Windows.Forms.MouseButtons.Left) {
			this.StopRepeatTimer();
		}
		if (!((C1.Framework.Element)this).IsEnabled) {
			// On a disabled button, the hot state moves to the nearest enabled ancestor found by
			// RibbonUtilities.
			C1.Framework.Element ancestor = RibbonUtilities.FindEnabledAncestor(this);
			if (ancestor != null) {
				ancestor.IsHot = true;
			}
		} else if (base.IsPressed && e.Button == System.Windows.Forms.MouseButtons.Left) {
			if (this.tracking && this.delay == 0 && RibbonUtilities.IsPointerOverElement(this)) {
				this.OnClick();
			}
			base.IsPressed = false;
		}
		if (e.Button == System.Windows.Forms.MouseButtons.Left) {
			this.tracking = false;
		} else if (e.Button == System.Windows.Forms.MouseButtons.Right) {
			((RibbonElement)this.Parent).EndPressAndShowMenu(e);
		}
	}

	public override void OnMouseLostCapture(System.Windows.Forms.MouseEventArgs e) {
		this.StopRepeatTimer();
		base.IsPressed = false;
		this.tracking = false;
	}

	protected override void OnStateChanged(C1.Framework.Element.ElementFlags flags) {
		base.OnStateChanged(flags);
		RibbonButtonElement button = (RibbonButtonElement)this.Parent;
		if (button != null) {
			// Each check compares the current state with its bit in the previous flags, so the
			// parent is updated only on a real change.
			if (base.IsPressed ^ ((int)flags & 1024) == 1024) {
				((C1.Framework.Element)button).IsPressed = base.IsPressed;
				button.OnPressedChanged();
			}
			if (base.IsHot ^ ((int)flags & 512) == 512) {
				((C1.Framework.Element)button).IsHot = base.IsHot;
				button.UpdateHotState();
				if (base.IsHot) {
					// Clears hot on every other sibling button's click target, each drop-down's
					// check button and split part, and each RibbonGroup2 child.
					System.Collections.IEnumerator enumerator = ((C1.Framework.Element)button).Parent.Children.GetEnumerator();
					try {
						while (enumerator.MoveNext()) {
							C1.Framework.Element element = (C1.Framework.Element)enumerator.Current;
							if (element is RibbonButtonElement) {
								if (element != button) {
									((C1.Framework.Element)((RibbonButtonElement)element).ClickTarget).IsHot = false;
								}
							} else if (element is DropDownElementBase) {
								((C1.Framework.Element)((DropDownElementBase)element).CheckButton).IsHot = false;
								if (element is SplitButtonElement) {
									((C1.Framework.Element)((SplitButtonElement)element).SplitButton).IsHot = false;
								}
							} else if (element is RibbonGroup2) {
								foreach (CheckItemButton child in element.Children) {
									((C1.Framework.Element)((RibbonButtonElement)child).ClickTarget).IsHot = false;
								}
							}
						}
					} finally {
						System.IDisposable disposable = enumerator as System.IDisposable;
						if (disposable != null) {
							disposable.Dispose();
						}
					}
				}
			}
		}
	}

	private void OnRepeatTimerTick(object sender, System.EventArgs e) {
		if (!((C1.Framework.Element)this).IsEnabled || !base.IsVisible) {
			this.StopRepeatTimer();
		} else if (base.IsPressed) {
			// Ticks before Delay has elapsed do nothing, and a released button raises no clicks
			// even while the timer runs.
			if (System.DateTime.UtcNow.Subtract(this.repeatStart).TotalMilliseconds > (double)this.delay) {
				((RibbonButtonElement)this.Parent).RaiseClick();
			}
		}
	}

	private void StartRepeatTimer() {
		if (this.repeatTimer == null) {
			this.repeatTimer = new System.Windows.Forms.Timer();
			this.repeatTimer.Tick += new System.EventHandler(this.OnRepeatTimerTick);
			this.repeatTimer.Interval = this.repeatInterval;
		}
		// Toggling Enabled off and on restarts the interval count from this press.
		this.repeatTimer.Enabled = false;
		this.repeatTimer.Enabled = true;
	}

	private void StopRepeatTimer() {
		if (this.repeatTimer != null) {
			this.repeatTimer.Enabled = false;
			this.repeatTimer.Dispose();
			this.repeatTimer = null;
		}
	}
}
