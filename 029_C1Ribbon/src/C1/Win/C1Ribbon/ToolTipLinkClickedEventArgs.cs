using System;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon {
    /// <summary>
    /// Provides data for the <see cref="RibbonToolTip.LinkClicked"/> event.
    /// </summary>
    public class ToolTipLinkClickedEventArgs : EventArgs {
        private MouseButtons _button;
        private string _hRef;
        private string _target;

        /// <summary>
        /// Initializes a new instance of the <see cref="ToolTipLinkClickedEventArgs"/> class.
        /// </summary>
        public ToolTipLinkClickedEventArgs(MouseButtons button, string hRef, string target) {
            // Values are stored exactly as passed without validation, so handlers should not
            // assume hRef or target are non-null or well-formed URLs.
            _button = button;
            _hRef = hRef;
            _target = target;
        }

        /// <summary>
        /// Gets mouse button been used to click a link.
        /// </summary>
        public MouseButtons Button {
            get {
                // MouseButtons is a flags enum, so a handler can test a specific button with
                // HasFlag as well as with equality.
                return _button;
            }
        }

        /// <summary>
        /// Gets NavigateUrl property of the <see cref="ToolTipLink"/> object.
        /// Equals to <c>href</c> attribute of the &lt;a&gt; element in tool tip content.
        /// </summary>
        public string HRef {
            get {
                // HRef and Target have no setters, so a handler cannot change the link address or
                // target through these args.
                return _hRef;
            }
        }

        /// <summary>
        /// Gets Target property of the <see cref="ToolTipLink"/> object.
        /// Equals to <c>target</c> attribute of the &lt;a&gt; element in tool tip content.
        /// </summary>
        public string Target {
            get {
                return _target;
            }
        }
    }
}
