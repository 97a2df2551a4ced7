/*
 * A ribbon element that acts as the tool bar along the bottom of the ribbon. It reports itself to
 * accessibility as a tool bar whose children are its visible elements, and it hit-tests its
 * children from the topmost one down. During the style and layout passes it takes its style and
 * height from the styler or theme set before passing the request on. It refreshes its hot state
 * whenever the hover flag flips.
 */
using System.Drawing;
using System.Collections;
using System.Windows.Forms;
using C1.Framework;

namespace C1.Win.C1Ribbon
{
    internal class BottomToolbar : RibbonElement
    {
        #region ** object model

        internal BottomToolbar(IRibbonElement container)
            : base(container)
        {
        }

        /// <summary>
        /// Returns false, so this tool bar is never counted as an always-in-QAT element.
        /// </summary>
        internal override bool IsAlwaysInQat
        {
            get { return (false); }
        }
        protected override AccessibleRole AccessibilityRole
        {
            get { return AccessibleRole.ToolBar; }
        }
        protected override string AccessibleNameText
        {
            get { return "Bottom Toolbar"; }
        }

        protected override ArrayList AccessibilityChildren
        {
            get
            {
                ArrayList both = new ArrayList();
                // A fresh list is built on each read, so callers see only the children that are
                // visible at that moment.
                RibbonUtilities.CollectVisibleElements(both, Children);
                return both;
            }
        }

        /// <summary>
        /// True only for a host that is always in the QAT and is not a RibbonToolBar2.
        /// </summary>
        internal override bool IsChildOf(RibbonElement host)
        {
            return host.IsAlwaysInQat && (!(host is RibbonToolBar2));
        }

        public override Element HitTest(Point p)
        {
            // Only ribbon-flagged tool bars use the custom walk below; the others fall back to the
            // base hit test.
            if (!IsRibbonFlagged())
            {
                return base.HitTest(p);
            }

            if (!Visible)
                return null;

            // offset to the ChildSpace
            p.Offset(-this.Bounds.X, -this.Bounds.Y);
            // The point is first shifted into child coordinates by the tool bar's own origin. The
            // walk runs from the last child to the first, so the child drawn on top wins, and it
            // skips children that are not RibbonElement.
            for (int i = Children.Count - 1; i >= 0; i--)
            {
                Element e = Children[i];
                if (e is RibbonElement)
                {
                    Element rs = e.HitTest(p);
                    if (rs != null)
                        return rs;
                }
            }

            return null;
        }
        #endregion

        #region ** overrides

        internal override void PropagateStyleRequest(RibbonStyler style)
        {
            Style = style[XRibbonStyles.BottomToolBar];
            Height = style.AppliedStyle.ConstSet[StyleConst.QatItemHeight];

            base.PropagateStyleRequest(style);
        }

        internal override void PropagateLayoutRequest(RibbonThemeSet style)
        {
            Style = style[RibbonStyles.BottomToolBar];
            if (HasVisibleChildren)
            {
                // The height is two DPI-scaled parts added together, 22 and 2, and it applies only
                // when the bar is visible and has children.
                Height = DpiHelper.ToDevice(22) + DpiHelper.ToDevice(2);
            }
            else
            {
                SetFlags(ElementFlags.Visible, true, false);
            }

            base.PropagateLayoutRequest(style);
        }

        protected override void OnStateChanged(ElementFlags oldstate)
        {
            base.OnStateChanged(oldstate);
            // The XOR is true only when the current hot state differs from the hot bit in the old
            // flags.
            if (IsHot ^ (oldstate & ElementFlags.Hot) == ElementFlags.Hot)
            {
                UpdateHotState();
            }
        }
        #endregion

        #region ** properties
        internal bool HasVisibleChildren
        {
            get { return Visible && (Children.Count > 0); }
        }
        #endregion
    };
}
