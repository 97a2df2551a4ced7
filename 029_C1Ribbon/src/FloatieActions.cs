/*
 * Provides the design-time floating toolbars (floaties) for ribbon elements. The abstract base
 * builds an actions drop-down with cut, copy, paste and delete items, and acts as the IFloatieHost
 * that the PopupFloatie queries for its control, position, selection state and owner form. Each
 * menu click passes a Can* check and then calls a virtual operation inside a try/catch, which
 * reports any failure in a message box. Copy serializes to a "ribbon" XML root under a private
 * clipboard format, and paste reads that root's "element" value to choose which factory builds the
 * first child element. Attach must run first, because every callback reads the behavior it stores.
 * ApplicationMenuActions disables all four actions and instead adds image, text and misc buttons
 * that open editor forms.
 */
using System;
using System.Drawing;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.IO;
using System.Xml;

using C1.Framework;
using C1.Win.C1Ribbon;
using C1.Util.Design.Floaties;
using Localization = C1.Win.C1Ribbon.Localization;

#region ** class FloatieActions
internal abstract class FloatieActions : IFloatieHost, IDisposable
{
    /// <summary>
    /// CopySelection writes and PasteSelection reads under this one format name. Clipboard data
    /// under any other format is ignored by paste.
    /// </summary>
    internal static readonly string ClipboardFormat = "C1Ribbon Format";

    /// <summary>
    /// Assigned in Attach and read by nearly every method below, so none of them may run before
    /// Attach.
    /// </summary>
    protected RibbonDesignBehavior behavior;
    protected ToolStripDropDownButton actionsButton;
    /// <summary>
    /// Created by the subclass in CreateFloatie. It is null again after Dispose.
    /// </summary>
    protected PopupFloatie floatie;
    /// <summary>
    /// These four items stay null until BuildContextMenu runs. Cut, copy and paste stay null when
    /// it is called with noActions set.
    /// </summary>
    internal System.Windows.Forms.ToolStripMenuItem cutItem;
    internal System.Windows.Forms.ToolStripMenuItem copyItem;
    internal System.Windows.Forms.ToolStripMenuItem pasteItem;
    internal System.Windows.Forms.ToolStripMenuItem deleteItem;

    /// <summary>
    /// Read by ControlSelected to decide whether the floatie counts as selected, based on the
    /// visibility of the element's parent container.
    /// </summary>
    internal abstract Element Element { get; }
    internal abstract bool IsInsideOwner();
    /// <summary>
    /// Backs IFloatieHost.Position. ApplicationMenuActions returns screen coordinates here.
    /// </summary>
    internal abstract Point GetPosition();
    /// <summary>
    /// Must assign the floatie field, because Attach dereferences it right after this call.
    /// </summary>
    internal abstract void CreateFloatie();

    public void Dispose()
    {
        // Setting the field to null makes a second Dispose do nothing and lets a later Attach
        // build a new floatie.
        if (this.floatie != null)
        {
            floatie.Dispose();
            floatie = null;
        }
    }

    internal virtual void Attach(RibbonDesignBehavior helper)
    {
        this.behavior = helper;
        // The floatie is built only once. Re-attaching to another behavior keeps the existing
        // floatie and its buttons.
        if (this.floatie == null)
        {
            CreateFloatie();
            floatie.AutoPopupDelay = TimeSpan.Zero;
        }
    }

    /// <summary>
    /// Handles the floatie's HelpVisibleChanged event. It mirrors help visibility into
    /// IsTextEditing, and while help is on it sets the caption to describe the selection. A null
    /// selection gives an empty caption, and turning help off leaves the caption text unchanged.
    /// </summary>
    internal void OnHelpVisibleChanged(object sender, EventArgs e)
    {
        behavior.IsTextEditing = ((PopupFloatie)sender).HelpVisible;
        if (behavior.IsTextEditing)
        {
            IRibbonElement selected = behavior.SelectedElement;
            string s = string.Empty;
            if (selected is C1StatusBar)
            {
                if (!behavior.FocusGlyph.ContainsLeftPane)
                {
                    s = Localization.DesignStrings.MiscStrings.SbLeftPaneItems;
                }
                else
                {
                    s = Localization.DesignStrings.MiscStrings.SbRightPaneItems;
                }
            }
            else if (selected is RibbonQatGroupButton)
            {
                // A QAT group button is described by its inner group's text rather than by its
                // own.
                s = ((RibbonQatGroupButton)selected).InnerGroup.ToString();
            }
            else if (selected != null)
            {
                s = selected.ToString();
            }
            behavior.SetCaptionText(s);
        }
    }

    /// <summary>
    /// Requires the floatie to exist, because CreateActionsButton adds to its Items. Each call adds
    /// another actions button, so it should run once per floatie.
    /// </summary>
    internal void BuildContextMenu(bool noActions)
    {
        CreateActionsButton();
        if (!noActions)
        {
            cutItem = new ToolStripMenuItem();
            cutItem.Image = ImageResources.CutActionImage;
            cutItem.Click += new EventHandler(ApplyCut);
            cutItem.Text = Localization.DesignStrings.MiscStrings.Cut;
            cutItem.ShortcutKeys = (Keys.Control | Keys.X);
            actionsButton.DropDownItems.Add(cutItem);

            copyItem = new ToolStripMenuItem();
            copyItem.Image = ImageResources.CopyActionImage;
            copyItem.Click += new EventHandler(ApplyCopy);
            copyItem.Text = Localization.DesignStrings.MiscStrings.Copy;
            copyItem.ShortcutKeys = (Keys.Control | Keys.C);
            actionsButton.DropDownItems.Add(copyItem);

            pasteItem = new ToolStripMenuItem();
            pasteItem.Image = ImageResources.PasteActionImage;
            pasteItem.Click += new EventHandler(ApplyPaste);
            pasteItem.Text = Localization.DesignStrings.MiscStrings.Paste;
            pasteItem.ShortcutKeys = (Keys.Control | Keys.V);
            actionsButton.DropDownItems.Add(pasteItem);
        }

        // Delete is added even when noActions is true, so the menu always has at least this item.
        deleteItem = new ToolStripMenuItem();
        deleteItem.Image = ImageResources.DeleteActionImage;
        deleteItem.Click += new EventHandler(ApplyDelete);
        deleteItem.Text = Localization.DesignStrings.MiscStrings.Delete;
        deleteItem.ShortcutKeys = Keys.Delete;
        actionsButton.DropDownItems.Add(deleteItem);
    }

    protected void CreateActionsButton()
    {
        actionsButton = new ToolStripDropDownButton();
        actionsButton.Image = ImageResources.FloatieActionsImage;
        // Opening and closing the drop-down go through the virtual OpenDropDown and CloseDropDown,
        // which subclasses can override.
        actionsButton.DropDownOpening += new EventHandler(_actionBtn_DropDownOpening);
        actionsButton.DropDownClosed += new EventHandler(_actionBtn_DropDownClosed);
        actionsButton.ToolTipText = Localization.DesignStrings.MiscStrings.Actions;
        floatie.Items.Add(actionsButton);
    }

    private void _actionBtn_DropDownOpening(object sender, EventArgs e)
    {
        this.OpenDropDown();
    }

    private void _actionBtn_DropDownClosed(object sender, EventArgs e)
    {
        this.CloseDropDown();
    }

    #region ** show/hide drop
    protected virtual void OpenDropDown()
    {
        // Any open editor form is closed first. The DropDownVisible flag set next is what makes
        // CaptionGlyph.Paint hide the caption while the menu is open.
        behavior.Floatie.CloseFloatieForm();
        behavior.Floatie.DropDownVisible = true;
    }

    protected virtual void CloseDropDown()
    {
        behavior.Floatie.DropDownVisible = false;
    }
    #endregion ** show/hide drop

    /// <summary>
    /// Cut requires both the copy and the delete permission. Any exception is shown as a message
    /// made of the localized prefix plus the exception text, instead of propagating into the
    /// designer.
    /// </summary>
    private void ApplyCut(object sender, EventArgs e)
    {
        try
        {
            if (CanCopy() && CanDelete())
            {
                CutSelection();
            }
        }
        catch (Exception ex)
        {
            MessageBox.Show(Localization.DesignStrings.MiscStrings.CutFailed + ex.Message);
        }
    }

    private void ApplyCopy(object sender, EventArgs e)
    {
        try
        {
            if (CanCopy())
            {
                CopySelection();
            }
        }
        catch (Exception ex)
        {
            MessageBox.Show(Localization.DesignStrings.MiscStrings.CopyFailed + ex.Message);
        }
    }

    private void ApplyPaste(object sender, EventArgs e)
    {
        try
        {
            if (CanPaste())
            {
                PasteSelection();
            }
        }
        catch (Exception ex)
        {
            MessageBox.Show(Localization.DesignStrings.MiscStrings.PasteFailed + ex.Message);
        }
    }

    private void ApplyDelete(object sender, EventArgs e)
    {
        try
        {
            if (CanDelete())
            {
                DeleteSelection();
            }
        }
        catch (Exception ex)
        {
            MessageBox.Show(Localization.DesignStrings.MiscStrings.DeleteFailed + ex.Message);
        }
    }

    /// <summary>
    /// By default every action is allowed. ApplicationMenuActions overrides all three checks to
    /// false, so its menu items do nothing.
    /// </summary>
    protected virtual bool CanCopy()
    {
        return true;
    }

    protected virtual bool CanPaste()
    {
        return true;
    }

    protected virtual bool CanDelete()
    {
        return true;
    }

    protected virtual void CutSelection()
    {
        // The copy runs before the delete so the clipboard is filled while the selection still
        // exists. If the copy throws, the delete never runs.
        CopySelection();
        DeleteSelection();
    }

    /// <summary>
    /// The base writes nothing, so a plain copy produces an empty "ribbon" element. Overrides
    /// supply the "element" value and the child node that PasteSelection reads.
    /// </summary>
    protected virtual void WriteClipboardContent(XmlTextWriter xw)
    {
    }

    protected virtual void CopySelection()
    {
        StringWriter sw = new StringWriter();
        XmlTextWriter xw = new XmlTextWriter(sw);
        xw.WriteStartElement("ribbon");
        WriteClipboardContent(xw);
        xw.WriteEndElement();
        // Closing the writer flushes its output before the StringWriter's text is read.
        xw.Close();
        Clipboard.SetData(ClipboardFormat, sw.ToString());
    }

    /// <summary>
    /// This factory and the next two build a fresh element whose Name comes from the node's "id"
    /// value, with an empty name when that value is absent.
    /// </summary>
    protected virtual RibbonContextualTabGroup CreateContextualTabGroup(XmlNode node)
    {
        return new RibbonContextualTabGroup()
        {
            Name = XmlUtil.Read(node, "id", string.Empty)
        };
    }

    protected virtual RibbonTab CreateTab(XmlNode node)
    {
        return new RibbonTab()
        {
            Name = XmlUtil.Read(node, "id", string.Empty)
        };
    }

    protected virtual RibbonGroup CreateGroup(XmlNode node)
    {
        return new RibbonGroup()
        {
            Name = XmlUtil.Read(node, "id", string.Empty)
        };
    }

    protected virtual RibbonItem CreateItem(XmlNode node)
    {
        return RibbonItem.CreateFromXml(node, behavior.DesignView);
    }

    protected virtual void PasteSelection()
    {
        // Returns quietly when the clipboard has no data in the private format, or when that data
        // is not a non-empty string.
        if (!Clipboard.ContainsData(ClipboardFormat))
        {
            return;
        }
        string xml = Clipboard.GetData(ClipboardFormat) as string;
        if (string.IsNullOrEmpty(xml))
        {
            return;
        }
        StringReader sr = new StringReader(xml);
        XmlDocument doc = new XmlDocument();
        // With no resolver set, loading does not fetch any external DTDs or entities that the XML
        // refers to.
        doc.XmlResolver = null;
        doc.Load(sr);
        XmlNode node = doc.SelectSingleNode("ribbon");
        string element = XmlUtil.Read(node, "element", string.Empty);
        // Non-element nodes such as whitespace are skipped. Every branch breaks, so only the first
        // element child is used, and an unknown element value creates nothing. For example, an
        // element value of Group with a first child whose id is g1 makes CreateGroup build a
        // RibbonGroup named g1.
        foreach (XmlNode subnode in node.ChildNodes)
        {
            if (subnode.NodeType == XmlNodeType.Element)
            {
                if (element == "Item")
                {
                    CreateItem(subnode);
                    break;
                }
                else if (element == "Group")
                {
                    CreateGroup(subnode);
                    break;
                }
                else if (element == "Tab")
                {
                    CreateTab(subnode);
                    break;
                }
                else if (element == "TabGroup")
                {
                    CreateContextualTabGroup(subnode);
                    break;
                }
                else
                {
                    break;
                }
            }
        }
        // The view is laid out again after any clipboard data that passed the checks, even when no
        // branch created anything.
        behavior.DesignView.PerformLayout(true, true);
    }

    protected virtual void DeleteSelection()
    {
    }

    internal void HideHelp()
    {
        // Both help toggles do nothing before the floatie exists or after Dispose.
        if (floatie != null)
        {
            floatie.ShowHelp = false;
        }
    }

    internal void ShowHelp()
    {
        if (floatie != null)
        {
            floatie.ShowHelp = true;
        }
    }

    protected virtual void HideMainFloatie()
    {
        // Called from OnFloatieShowing, so the behavior's main floatie is hidden while this
        // floatie appears.
        behavior.Floatie.HideMainFloatie();
    }

    protected virtual void HandleFloatieHidden()
    {
    }

    #region IFloatieHost
    Control IFloatieHost.Control
    {
        get { return behavior.View; }
    }

    bool IFloatieHost.ControlSelected
    {
        get
        {
            bool selected = false;
            // Returns false whenever the smart designer is off, an in-place form is open, or the
            // behavior is suspended or transient. Otherwise it returns true, unless the element is
            // a RibbonElement with a parent container accessor, in which case that container's
            // Visible value decides.
            if (RibbonDesignBehavior.SmartDesignerEnabled && !behavior.Floatie.InplaceFormVisible
                && !behavior.IsSuspended && !behavior.IsTransient)
            {
                RibbonElement element = this.Element as RibbonElement;
                if (element != null && element.ParentContainerAccessor != null)
                {
                    selected = element.ParentContainerAccessor.Visible;
                }
                else
                {
                    selected = true;
                }
            }
            return selected;
        }
    }

    Form IFloatieHost.OwnerForm
    {
        // FindForm returns null when the view is not hosted on a form.
        get { return ((Control)behavior.View).FindForm(); }
    }

    IDesignerEventService IFloatieHost.DesignerEventService
    {
        get { return behavior.DesignerEventService; }
    }

    bool IFloatieHost.InsideOwner
    {
        get
        {
            return IsInsideOwner();
        }
    }

    Point IFloatieHost.Position
    {
        get
        {
            return GetPosition();
        }
    }

    double IFloatieHost.Opacity
    {
        get { return 1.0; }
    }

    void IFloatieHost.OnFloatieShowing()
    {
        HideMainFloatie();
    }

    void IFloatieHost.OnFloatieHidden()
    {
        HandleFloatieHidden();
    }
    #endregion // IFloatieHost
}
#endregion ** FloatieActions

#region ** class ApplicationMenuActions
/// <summary>
/// Serves the application menu. All clipboard and delete actions are refused, and the floatie
/// offers only the three editor buttons built in CreateFloatie.
/// </summary>
internal class ApplicationMenuActions : FloatieActions
{
    RibbonApplicationMenu _ribb;

    internal ApplicationMenuActions(RibbonApplicationMenu ribb)
    {
        this._ribb = ribb;
    }

    internal override Element Element
    {
        get { return _ribb.Elem; }
    }

    #region Actions
    protected override bool CanCopy()
    {
        return false;
    }
    protected override bool CanPaste()
    {
        return false;
    }
    protected override bool CanDelete()
    {
        return false;
    }
    #endregion Actions

    #region IFloatieHost override
    internal override bool IsInsideOwner()
    {
        // The floatie counts as inside its owner only while the cursor is over the menu element,
        // the behavior contains the menu, and the cursor is over no glyph.
        return behavior.IsCursorOverElement(_ribb.Elem) && behavior.ContainsElement(_ribb) && !behavior.IsCursorOverAnyGlyph();
    }

    internal override Point GetPosition()
    {
        // The bottom-left corner of the element's bounds is converted to screen coordinates. For
        // example, bounds (10, 5, 40, 20) give client point (10, 25) before PointToScreen.
        Rectangle r1 = behavior.View.GetBounds((Element)_ribb.Elem);
        return ((Control)behavior.View).PointToScreen(new Point(r1.X, r1.Y + r1.Height));
    }

    /// <summary>
    /// No actions button is added here. The floatie holds only the image, text and misc buttons.
    /// </summary>
    internal override void CreateFloatie()
    {
        floatie = new PopupFloatie(this);
        floatie.HelpVisibleChanged += new EventHandler(OnHelpVisibleChanged);
        ToolStripButton btn = new ToolStripButton();
        btn.Image = ImageResources.FloatieImageImage;
        btn.Click += new EventHandler(ChangeRibbonImage);
        btn.ToolTipText = Localization.DesignStrings.MiscStrings.ChangeImage;
        floatie.Items.Add(btn);

        ToolStripButton btn1 = new ToolStripButton();
        btn1.Image = ImageResources.FloatieTextImage;
        btn1.Click += new EventHandler(AppTextSettings);
        btn1.ToolTipText = Localization.DesignStrings.MiscStrings.TextSettings;
        floatie.Items.Add(btn1);

        ToolStripButton btn2 = new ToolStripButton();
        btn2.Image = ImageResources.FloatieMiscImage;
        btn2.Click += new EventHandler(AppMiscSettings);
        btn2.ToolTipText = Localization.DesignStrings.MiscStrings.MiscSettings;
        floatie.Items.Add(btn2);
    }
    #endregion IFloatieHost override

    private void ChangeRibbonImage(object sender, EventArgs e)
    {
        FloatieForm form = new ActionFloatie(_ribb);
        // Each of these handlers opens its editor form anchored to the clicked item. When the
        // sender is not a ToolStripItem, the cast yields null.
        behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, form);
    }

    private void AppTextSettings(object sender, EventArgs e)
    {
        behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new ItemFloatie(_ribb));
    }

    private void AppMiscSettings(object sender, EventArgs e)
    {
        behavior.Floatie.ShowFloatieForm(floatie, sender as ToolStripItem, new EnabledEditor(_ribb));
    }
}
#endregion ** ApplicationMenuActions
