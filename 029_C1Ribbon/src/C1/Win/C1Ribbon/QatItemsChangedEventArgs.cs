using System;
using System.ComponentModel;

namespace C1.Win.C1Ribbon
{
	/// <summary>
	/// Provides data for the <see cref="RibbonQat.QatItemsChanged"/> event.
	/// </summary>
	public class QatItemsChangedEventArgs : EventArgs
	{
		private QatItemAction _action;
		/// <summary>
		/// Item is typed as Component rather than a ribbon item type, so handlers must cast it to
		/// the concrete type they expect.
		/// </summary>
		private Component _item;

        /// <summary>
        /// Initializes a new instance of the <see cref="QatItemsChangedEventArgs"/> class.
        /// </summary>
        /// <param name="action">The action.</param>
        /// <param name="item">With item.</param>
        internal QatItemsChangedEventArgs(QatItemAction action, Component item)
		{
			// Neither value has a setter, so handlers can only observe the change, not alter it.
			_action = action;
			_item = item;
		}

        /// <summary>
        /// Gets action.
        /// </summary>
        public QatItemAction Action
        {
            get
            {
                return _action;
            }
        }

        /// <summary>
        /// Gets item.
        /// </summary>
        public Component Item
        {
            get
            {
                return _item;
            }
        }
	}
}
