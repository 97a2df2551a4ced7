Imports FastColoredTextBoxNS
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GestioneFormule
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Inside this class the simple name _Z_ScaTe resolves to this field, not to the type of the
    ''' same name. Code here that needs the type itself, or its nested types, has to qualify it as
    ''' Galrira._Z_ScaTe.
    ''' </summary>
    Friend WithEvents _Z_ScaTe As _Z_ScaTe
    Friend WithEvents ZSCaTeBindingSource As BindingSource
    Friend WithEvents Z_SCaTeTableAdapter As Galrira._Z_ScaTeTableAdapters.Z_SCaTeTableAdapter
    Friend WithEvents pnlProtezione As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbTot10 As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents cmbTot09 As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbTot08 As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents cmbTot07 As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents cmbTot06 As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents cmbTot05 As ComboBox
    Friend WithEvents Label26 As Label
    Friend WithEvents cmbTot04 As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents cmbTot03 As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents cmbTot02 As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents cmbTot01 As ComboBox

    Dim Covo As Integer

    Dim numeroRighefctb As Integer

    Dim TestoOriginale As String

    Dim numRighe As Integer

    ''' <summary>
    ''' This field stays Nothing until a menu instance is created and attached to an editor.
    ''' </summary>
    Dim popupMenu As AutocompleteMenu

End Class
