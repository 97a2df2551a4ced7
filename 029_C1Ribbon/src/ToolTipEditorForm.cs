/*
 * Specializes the shared tooltip editing dialog for ribbon tooltips. It binds to the ribbon's
 * tooltip component and image list through the ToolTipEditor that opened it, and adds images the
 * user picks to the matching image collection. It also snapshots the ribbon's ToolTipSettings as
 * XML so they can be restored. SaveTooltipSettings must run before LoadTooltipSettings, since
 * loading reads the bytes that saving stored.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.ComponentModel.Design;
using C1.Win.C1SuperTooltip;
using C1.Win.C1SuperTooltip.Design;
using C1.Win.C1Ribbon.Design;
using System.IO;
using System.Xml;

internal class ToolTipEditorForm : TooltipBaseEditorForm
{
    ToolTipEditor _editor;
	byte[] _currentSettingsBytes;

	internal ToolTipEditorForm(ToolTipEditor editor)
	{
        _editor = editor;

        // The editor must already hold the ribbon and context, which ToolTipEditor sets just
        // before building this form.
        this.OwnerTip = _editor.RibbonControl.Tip;
        this.Context = _editor.Context;
        this.Images = this.OwnerTip.Images;

        this.InitializeTooltipForm();
    }

	public override ImageEntry GetNewImage()
    {
        ImageEntry _newImageEntry = ImageEntry.NewEntry();
		
		// if new entry, the key must be chosen
		// if user cancel the entry, null won't add.
        if (_newImageEntry != null)
        {
            // An entry without a key or an image is discarded and null returned, so nothing is
            // added.
            if (string.IsNullOrEmpty(_newImageEntry.Key) || 
               _newImageEntry.Image == null)
                _newImageEntry = null;
            // Check if ribbon has its own settings
            else if(!_editor.RibbonControl.IsUsingParentToolTipSettings)
            {
                C1.Win.C1Ribbon.ToolTipSettings _color = _editor.RibbonControl.ToolTipSettings;
                int _k = _color.Images.IndexOf(_newImageEntry.Key);
                // A key already present returns the existing entry and drops the new one; choosing
                // key "logo" twice yields the first entry both times.
                if (_k >= 0)
                    _newImageEntry = _color.Images[_k];
                else
                {
                    IComponentChangeService _iccs =
                        (IComponentChangeService)this.Context.GetService(
                        typeof(IComponentChangeService));

                    if (_iccs == null)
                        _color.Images.Add(_newImageEntry);
                    else
                    {
                        System.ComponentModel.PropertyDescriptor _propDesc =
                            TypeDescriptor.GetProperties(_color).Find("Images", false);

                        // The Changing and Changed notifications around the Add tell the designer
                        // that Images changed; without the service the image is added silently.
                        _iccs.OnComponentChanging(_color, _propDesc);
                        _color.Images.Add(_newImageEntry);
                        _iccs.OnComponentChanged(_color, _propDesc, null, null);
                    }
                }
            }
            else
            {
                // Ribbons using their parent's settings store new images in the owning tooltip's
                // list instead, with the same key lookup.
                C1SuperTooltipBase _tip = this.OwnerTip;
                int _k = _tip.Images.IndexOf(_newImageEntry.Key);
                if (_k >= 0)
                    _newImageEntry = _tip.Images[_k];
                else
                {
                    IComponentChangeService _iccs =
                        (IComponentChangeService)this.Context.GetService(
                        typeof(IComponentChangeService));

                    if (_iccs == null)
                        _tip.Images.Add(_newImageEntry);
                    else
                    {
                        System.ComponentModel.PropertyDescriptor _propDesc =
                            TypeDescriptor.GetProperties(_tip).Find("Images", false);

                        _iccs.OnComponentChanging(_tip, _propDesc);
                        _tip.Images.Add(_newImageEntry);
                        _iccs.OnComponentChanged(_tip, _propDesc, null, null);
                    }
                }
            }
        }

        return _newImageEntry;
    }

    // Save current settings in bytes (since MemoryStream will be disposed after using)
    protected override void SaveTooltipSettings()
    {
        MemoryStream _ms = new MemoryStream();
        XmlWriter _xmlWriter = XmlWriter.Create(_ms);

        _editor.RibbonControl.ToolTipSettings.SaveToXml(_xmlWriter);

        _xmlWriter.Close();
        // Bytes are copied only after the writer is closed, so the XML is flushed and the snapshot
        // outlives the stream.
        _currentSettingsBytes = _ms.ToArray();
        _ms.Dispose();
    }

    protected override void LoadTooltipSettings()
    {
        // Throws if no snapshot exists yet, because the MemoryStream constructor rejects a null
        // array.
        MemoryStream _ms = new MemoryStream(_currentSettingsBytes);
        XmlDocument _document = new XmlDocument();
        _document.Load(_ms);

        XmlNode _node = _document.SelectSingleNode("toolTipSettings");
        _editor.RibbonControl.ToolTipSettings.LoadFromXml(_node);

        _ms.Dispose();
    }
}
