/*
 * Opens a modal ToolTipEditorForm for a tooltip value on a RibbonBase element that belongs to a
 * ribbon, returning the edited value on OK and the original otherwise. While the dialog is up, the
 * editor exposes the ribbon and descriptor context through its two properties, which the form's
 * constructor reads; both are cleared afterwards. With a designer host, the edit runs inside a
 * designer transaction that is committed on OK and cancelled on any other exit.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms.Design;

namespace C1.Win.C1Ribbon.Design
{
    class ToolTipEditor : System.Drawing.Design.UITypeEditor
    {
        /// <summary>
        /// Non-null only while EditValue is showing a dialog; ToolTipEditorForm's constructor reads
        /// it.
        /// </summary>
        ITypeDescriptorContext _context;
        RibbonHost _ribbonControl;
        internal ITypeDescriptorContext Context
        {
            get { return _context; }
        }
        internal RibbonHost RibbonControl
        {
            get { return _ribbonControl; }
        }
        
        public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
        {
            return System.Drawing.Design.UITypeEditorEditStyle.Modal;
        }

        public override object EditValue(ITypeDescriptorContext context,
            IServiceProvider provider, object value)
        {
            if (context == null || provider == null)
                return value;

            RibbonBase _ts = context.Instance as RibbonBase;
            
            if(_ts == null || _ts.Ribbon == null)
                return value;

            System.ComponentModel.Component _component = _ts as System.ComponentModel.Component;

            IWindowsFormsEditorService _wfes =
                (IWindowsFormsEditorService)
                provider.GetService(typeof(IWindowsFormsEditorService));

            System.ComponentModel.Design.IDesignerHost _host =
                (System.ComponentModel.Design.IDesignerHost)provider.GetService(
                typeof(System.ComponentModel.Design.IDesignerHost));

            // Falls back to the component's own site when the provider offers no designer host.
            if(_host == null && _component.Site != null)
                _host = (System.ComponentModel.Design.IDesignerHost)
                    _component.Site.GetService(typeof(System.ComponentModel.Design.IDesignerHost));            

            // Without a host no transaction can be made, so the dialog is shown directly and the
            // value is applied only on OK.
            if (_host == null && _wfes != null)
            {
                _ribbonControl = _ts.Ribbon;
				_context = context;
                using(ToolTipEditorForm _form = new ToolTipEditorForm(this))
                {
                    _form.EditValue = value;

                    if (_wfes.ShowDialog(_form) == System.Windows.Forms.DialogResult.OK)
                        value = _form.EditValue;
					
					// Clearing EditValue before disposal drops the form's reference to the edited
					// value.
					_form.EditValue = null;
				}
				
				_ribbonControl = null;
				_context = null;
                return value;
            }

            if (_wfes == null)
                return value;

            // With a host in debug mode, editing is refused with a message and the value is left
            // unchanged.
            if (C1.Win.Design.DesignUtil.InDebugMode(_host))
            {
                System.Windows.Forms.MessageBox.Show(Localization.DesignStrings.MiscStrings.UnableToModifyToolTip, Localization.DesignStrings.MiscStrings.ToolTipEditor);
                return value;
            }
            System.ComponentModel.Design.DesignerTransaction designerTransaction = null;
            try
            {
                designerTransaction = _host.CreateTransaction(string.Format(
                    Localization.DesignStrings.MiscStrings.ModifyToolTip,
                    _component.Site.Name));
            }
            catch (System.ComponentModel.Design.CheckoutException ex)
            {
                // A cancelled checkout abandons the edit without change; any other checkout
                // failure propagates.
                if (ex == System.ComponentModel.Design.CheckoutException.Canceled)
                    return value;

                throw ex;
            }

            ToolTipEditorForm _form2 = null;
            try
            {
                _ribbonControl = _ts.Ribbon;
			    _context = context;
                _form2 = new ToolTipEditorForm(this);
                _form2.EditValue = value;
                if (_wfes.ShowDialog(_form2) == System.Windows.Forms.DialogResult.OK)
                {
                    value = _form2.EditValue;

                    designerTransaction.Commit();
                    // Nulling the transaction after Commit keeps the finally block from cancelling
                    // it.
                    designerTransaction = null;
                }
            }
            finally
            {                
                if (_form2 != null)
                {
                    _form2.EditValue = null;
                    _form2.Dispose();
                }

                _ribbonControl = null;
                _context = null;

                // A live transaction here means the dialog was not OK or an exception occurred, so
                // its designer changes are rolled back.
                if (designerTransaction != null)
                    designerTransaction.Cancel();
            }

            return value;
        }
    }
}
