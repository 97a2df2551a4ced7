// Members of the part's own classes that its files use but that are defined nowhere: declared from their uses.
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Framework;
using C1.Win.C1Ribbon;

partial class DatePickerItem
{
	internal bool ToolTipFromLabel;
	internal bool SuppressEditorUpdate;
	internal bool InGotFocus;
	internal bool ScriptUserValue;
	internal string _formatString;
	internal bool _monitor;
}

