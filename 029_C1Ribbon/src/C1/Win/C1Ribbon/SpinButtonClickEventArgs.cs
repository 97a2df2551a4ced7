using System;

namespace C1.Win.C1Ribbon {
    /// <summary>
    /// Provides data for <see cref="RibbonToggleBox.SpinUp"/> event.
    /// </summary>
    public class SpinButtonClickEventArgs : EventArgs {
        private int _delta;
        /// <summary>
        /// Handled starts false; a handler sets it to true to report that it dealt with the click
        /// itself.
        /// </summary>
        private bool _handled;

        /// <summary>
        /// Creates new instance of SpinButtonClickEventArgs object.
        /// </summary>
        public SpinButtonClickEventArgs(int delta) {
            // Delta is fixed here and has no setter, so a handler cannot rescale the step, only
            // claim the click through Handled.
            _delta = delta;
        }

        /// <summary>
        /// Value to change current value of <see cref="RibbonToggleBox"/> to if Handled is false.
        /// </summary>
        public int Delta {
            get {
                return _delta;
            }
        }

        /// <summary>
        /// Gets or sets value indicating whether event is handled.
        /// </summary>
        public bool Handled {
            get {
                return _handled;
            }
            set {
                _handled = value;
            }
        }
    }
}
