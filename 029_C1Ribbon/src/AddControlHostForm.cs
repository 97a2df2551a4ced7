/*
 * Shows a modal dialog where the user picks or types the full name of a `RibbonControlHost`
 * subclass. The constructor scans every assembly loaded in the current application domain and
 * fills the combo box with such subclasses. When the dialog is closed with OK, `OnFormClosing`
 * resolves the name through the designer host. A failed check shows a message and keeps the dialog
 * open. A passing check stores the type and constructor, and outside designer mode it also creates
 * the component. Callers read the outcome through the three internal properties after the dialog
 * returns.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Reflection;
using System.ComponentModel.Design;
using C1.Win.C1Ribbon;
using MiscStrings = C1.Win.C1Ribbon.Localization.DesignStrings.MiscStrings;

internal class AddControlHostForm : Form
{
	#region Private Members
	// if true then don't create but instead just save the class name and ctor info
	private bool _designer;

	private IDesignerHost _serviceProvider;
	private RibbonControlHost _resultBuilder;
	private Type _resultType;
	private ConstructorInfo _resultCtor;
	#endregion

	#region Ctor
	public AddControlHostForm()
		: base()
	{
		InitializeComponent();

		classNameLabel.Text = MiscStrings.ClassNameOfControlHost;
		btnOK.Text = MiscStrings.Ok;
		btnCancel.Text = MiscStrings.Cancel;
		Text = MiscStrings.AddingControlHost;
	}

	/// <summary>
	/// The host supplies the type resolution service and creates the new component; `designer`
	/// decides whether closing with OK only records the type and constructor or also creates an
	/// instance.
	/// </summary>
	internal AddControlHostForm(IDesignerHost serviceProvider, bool designer)
		: this()
	{
		_serviceProvider = serviceProvider;
		_designer = designer;

		Font = SystemFonts.MessageBoxFont;

		// find all classes derived from RibbonControlHost and add them to the combobox:
		ComboBox.ObjectCollection classes = classesComboBox.Items;

		Assembly[] assemblies = System.Threading.Thread.GetDomain().GetAssemblies();
		for (int i = 0; i < assemblies.Length; i++)
		{
			try
			{
				Type[] types = assemblies[i].GetTypes();
				foreach (Type t in types)
				{
                    if (t.IsSubclassOf(typeof(RibbonControlHost)))
					{
						// `Type.EmptyTypes` matches only a public parameterless constructor, so
						// types without one stay off the list. The `Contains` check lists a type
						// once even if it is found in several assemblies.
						ConstructorInfo ctor = t.GetConstructor(Type.EmptyTypes);
						string s = t.ToString();
						if ((ctor != null) && (!classes.Contains(s)))
						{
							classes.Add(s);
						}
					}
				} // of foreach
			} // of try
			catch
			{
				// Note: do nothing. In some cases assemblies fail on GetTypes...
			}
		} // of foreach Assembly
	} // of Ctor
	#endregion


	#region Internal Properties
	internal RibbonControlHost CreatedHost
	{
		get { return _resultBuilder; }
	}
	internal Type SelectedType
	{
		get { return _resultType; }
	}
	internal ConstructorInfo DefaultConstructor
	{
		get { return _resultCtor; }
	}
	#endregion

	#region Event Handlers
	private void OnFormClosing(object sender, FormClosingEventArgs e)
	{
		if (DialogResult == DialogResult.OK)
		{
			string className = classesComboBox.Text;
			if (className.Length == 0)
			{
				ShowMessage(e, MiscStrings.ClassNameCantBeEmpty);
				return;
			}
			if (className.IndexOf('.') < 0)
			{
				ShowMessage(e, MiscStrings.ClassNameMustIncludeNamespace);
				return;
			}

			ITypeResolutionService ith = (ITypeResolutionService)_serviceProvider.GetService(typeof(ITypeResolutionService));
			if (ith == null)
			{
				ShowMessage(e, MiscStrings.TypeResolutionNotAvailable);
				return;
			}

			// The case-sensitive lookup runs first and the case-insensitive one is the fallback,
			// so both "MyNs.MyHost" and "myns.myhost" resolve to the same type.
			_resultType = ith.GetType(className, false, false); 
			if (_resultType == null)
				_resultType = ith.GetType(className, false, true);
            if (_resultType == null)
            {
                ShowMessage(e, string.Format(MiscStrings.TypeNotFound, className));
                return;
            }
			if (!_resultType.IsSubclassOf(typeof(RibbonControlHost)))
			{
				ShowMessage(e, MiscStrings.TypeDoesntDeriveFromControlHost);
				return;
			}

			_resultCtor = _resultType.GetConstructor(Type.EmptyTypes);
			if (_resultCtor == null)
			{
				ShowMessage(e, MiscStrings.NoCtorWithoutParameters);
				return;
			}

			if (!_designer)
			{
				try
				{
					// A failure in `CreateComponent` is swallowed, leaving `CreatedHost` null even
					// though the dialog closes with OK.
					_resultBuilder = _serviceProvider.CreateComponent(_resultType) as RibbonControlHost;
				}
				catch
				{
				}
			}
		}
	} 

	/// <summary>
	/// Setting `Cancel` stops the close, so the user can correct the name after reading the
	/// message.
	/// </summary>
	private void ShowMessage(FormClosingEventArgs e, string message)
	{
		MessageBox.Show(message, MiscStrings.AddingControlHost, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
		e.Cancel = true;
	}
	#endregion

	#region Design code
	protected override void Dispose(bool disposing)
	{
		if (disposing && (components != null))
			components.Dispose();
		base.Dispose(disposing);
	}

	#region Windows Form Designer generated code
	private IContainer components = null;
	private System.Windows.Forms.Label classNameLabel;
	private System.Windows.Forms.ComboBox classesComboBox;
	private Button btnOK;
	private Button btnCancel;

	private void InitializeComponent()
	{
		this.classNameLabel = new System.Windows.Forms.Label();
		this.classesComboBox = new System.Windows.Forms.ComboBox();
		this.btnOK = new System.Windows.Forms.Button();
		this.btnCancel = new System.Windows.Forms.Button();
		this.SuspendLayout();
		// 
		// classNameLabel
		// 
		this.classNameLabel.AutoSize = true;
		this.classNameLabel.Location = new System.Drawing.Point(10, 13);
		this.classNameLabel.Name = "label1";
		this.classNameLabel.Size = new System.Drawing.Size(254, 13);
		this.classNameLabel.TabIndex = 0;
		// 
		// classesComboBox
		// 
		this.classesComboBox.FormattingEnabled = true;
		this.classesComboBox.Location = new System.Drawing.Point(12, 38);
		this.classesComboBox.Name = "classesComboBox";
		this.classesComboBox.Size = new System.Drawing.Size(333, 21);
		this.classesComboBox.TabIndex = 1;
		// 
		// btnOK
		// 
		this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
		this.btnOK.Location = new System.Drawing.Point(189, 76);
		this.btnOK.Name = "btnOK";
		this.btnOK.Size = new System.Drawing.Size(75, 23);
		this.btnOK.TabIndex = 2;
		this.btnOK.UseVisualStyleBackColor = true;
		// 
		// btnCancel
		// 
		this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
		this.btnCancel.Location = new System.Drawing.Point(270, 76);
		this.btnCancel.Name = "btnCancel";
		this.btnCancel.Size = new System.Drawing.Size(75, 23);
		this.btnCancel.TabIndex = 3;
		this.btnCancel.UseVisualStyleBackColor = true;
		// 
		// AddControlHostForm
		// 
		this.AcceptButton = this.btnOK;
		this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
		this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		this.CancelButton = this.btnCancel;
		this.ClientSize = new System.Drawing.Size(357, 111);
		this.Controls.Add(this.btnCancel);
		this.Controls.Add(this.btnOK);
		this.Controls.Add(this.classesComboBox);
		this.Controls.Add(this.classNameLabel);
		this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
		this.MaximizeBox = false;
		this.MinimizeBox = false;
		this.Name = "ControlHostForm";
		this.ShowIcon = false;
		this.ShowInTaskbar = false;
		this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
		this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.OnFormClosing);
		this.ResumeLayout(false);
		this.PerformLayout();

	}
	#endregion
	#endregion
}
