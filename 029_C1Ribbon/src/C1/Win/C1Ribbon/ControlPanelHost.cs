/*
 * Gives a hosting element a Panel of its own, created on first request, and links that element to
 * the control it hosts. The element's enabled state is pushed onto the control, and the control's
 * fore and back colors are copied into the element's Style. Disposing the element disposes the
 * panel it created.
 */
using System;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
    internal class ControlPanelHost : ControlHostElement, IDisposable
    {
        #region ** fields

        /// <summary>
        /// Null until HostPanel is first read, and null again after Dispose(true).
        /// </summary>
        Control _hostControl = null;

        #endregion

        #region ** object life
        public ControlPanelHost()
        {
            Style = new Style();
        }

        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Only a disposing call releases the panel, because the panel is a managed object.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (_hostControl != null)
                {
                    _hostControl.Dispose();
                    _hostControl = null;
                }
            }
        }

        #endregion

        #region ** overrides

        /// <summary>
        /// Builds the panel lazily and caches it, so every read returns the same instance until
        /// disposal. Tag points back to this element so code that holds the panel can find its
        /// owner.
        /// </summary>
        protected override Control HostPanel
        {
            get
            {
                // we only create a panel to host the actual control
                if (_hostControl == null)
                {
                    _hostControl = new Panel() { Tag = this, Margin = Padding.Empty };
                }
                return _hostControl;
            }
        }

        /// <summary>
        /// Enabled flows from the element to the control, while the colors flow from the control
        /// into Style. When Control is null nothing is changed.
        /// </summary>
        public override void ApplyStyle()
        {
            // we sync with the control
            if (Control != null) // syncable
            {
                Control.Enabled = this.IsEnabled;
                Style.ForeColor = Control.ForeColor;
                Style.BackColor = Control.BackColor;
            }
        }

        #endregion
    };
}
