Imports FeniceUCCore

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control sits in a WithEvents field, so any Sub in this class whose Handles clause names
    ''' the field is wired up automatically. Assigning a new instance moves those handlers from the
    ''' old control to the new one, and setting the field to Nothing stops them firing. The class
    ''' carries the DesignerGenerated attribute, so the Windows Forms designer rewrites these
    ''' declarations, and hand edits here can be lost the next time the form is saved in the
    ''' designer.
    ''' </summary>
    Friend WithEvents NDND08 As FeniceUCCore.ucND
    Friend WithEvents NDND07 As FeniceUCCore.ucND
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    ''' <summary>
    ''' These fields are not declared in numeric order, and declaration order does not set position,
    ''' tab order or z-order. Those come from the properties and Controls collections assigned when
    ''' the controls are built, so reordering these fields changes nothing on screen.
    ''' </summary>
    Friend WithEvents NDND09 As FeniceUCCore.ucND
    Friend WithEvents Label40 As Label
    Friend WithEvents NDND16 As FeniceUCCore.ucND
    Friend WithEvents Label41 As Label
    Friend WithEvents NDND13 As FeniceUCCore.ucND
    Friend WithEvents Label42 As Label
    Friend WithEvents NDND10 As FeniceUCCore.ucND
    Friend WithEvents Label43 As Label
    Friend WithEvents NDND17 As FeniceUCCore.ucND
    Friend WithEvents Label44 As Label
    Friend WithEvents NDND14 As FeniceUCCore.ucND
    Friend WithEvents Label45 As Label
    Friend WithEvents NDND11 As FeniceUCCore.ucND
    Friend WithEvents NDND18 As FeniceUCCore.ucND
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    ''' <summary>
    ''' WithEvents binding goes by field name. Renaming any of these fields means renaming it in
    ''' every Handles clause and every reference that uses it, otherwise the code no longer
    ''' compiles.
    ''' </summary>
    Friend WithEvents TNTN02 As FeniceUCCore.ucNI
    Friend WithEvents TNTN22 As FeniceUCCore.ucNI
    Friend WithEvents TNTN20 As FeniceUCCore.ucNI
    Friend WithEvents TNTN18 As FeniceUCCore.ucNI
    Friend WithEvents TNTN16 As FeniceUCCore.ucNI
    Friend WithEvents TNTN14 As FeniceUCCore.ucNI
    Friend WithEvents TNTN12 As FeniceUCCore.ucNI
    Friend WithEvents TNTN10 As FeniceUCCore.ucNI
    Friend WithEvents TNTN08 As FeniceUCCore.ucNI
    Friend WithEvents TNTN06 As FeniceUCCore.ucNI
    Friend WithEvents TNTN04 As FeniceUCCore.ucNI
    Friend WithEvents TNTN23 As FeniceUCCore.ucNI
    Friend WithEvents TNTN21 As FeniceUCCore.ucNI
    Friend WithEvents TNTN19 As FeniceUCCore.ucNI
    Friend WithEvents TNTN17 As FeniceUCCore.ucNI
    Friend WithEvents TNTN15 As FeniceUCCore.ucNI
    Friend WithEvents TNTN13 As FeniceUCCore.ucNI
    Friend WithEvents TNTN11 As FeniceUCCore.ucNI
    Friend WithEvents TNTN09 As FeniceUCCore.ucNI
    Friend WithEvents TNTN07 As FeniceUCCore.ucNI
    Friend WithEvents TNTN05 As FeniceUCCore.ucNI
    Friend WithEvents Label49 As Label
    Friend WithEvents TNTN03 As FeniceUCCore.ucNI
    Friend WithEvents DTDT39 As FeniceUCCore.ucDT
    Friend WithEvents DTDT37 As FeniceUCCore.ucDT
    Friend WithEvents DTDT35 As FeniceUCCore.ucDT
    Friend WithEvents DTDT33 As FeniceUCCore.ucDT
    Friend WithEvents DTDT31 As FeniceUCCore.ucDT
    Friend WithEvents DTDT29 As FeniceUCCore.ucDT
    Friend WithEvents DTDT27 As FeniceUCCore.ucDT
    Friend WithEvents DTDT25 As FeniceUCCore.ucDT
    Friend WithEvents DTDT23 As FeniceUCCore.ucDT
    Friend WithEvents DTDT21 As FeniceUCCore.ucDT
    Friend WithEvents DTDT19 As FeniceUCCore.ucDT
    Friend WithEvents DTDT38 As FeniceUCCore.ucDT
    Friend WithEvents DTDT36 As FeniceUCCore.ucDT
    Friend WithEvents DTDT34 As FeniceUCCore.ucDT
    Friend WithEvents DTDT32 As FeniceUCCore.ucDT
    Friend WithEvents DTDT30 As FeniceUCCore.ucDT
    Friend WithEvents DTDT28 As FeniceUCCore.ucDT
    Friend WithEvents DTDT26 As FeniceUCCore.ucDT
    Friend WithEvents DTDT24 As FeniceUCCore.ucDT
    Friend WithEvents DTDT22 As FeniceUCCore.ucDT
    Friend WithEvents DTDT20 As FeniceUCCore.ucDT
    Friend WithEvents DTDT18 As FeniceUCCore.ucDT
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents NDND29 As FeniceUCCore.ucND
    Friend WithEvents NDND28 As FeniceUCCore.ucND
    Friend WithEvents NDND27 As FeniceUCCore.ucND
    Friend WithEvents NDND26 As FeniceUCCore.ucND
    Friend WithEvents NDND25 As FeniceUCCore.ucND
    Friend WithEvents NDND24 As FeniceUCCore.ucND
    Friend WithEvents NDND23 As FeniceUCCore.ucND
    Friend WithEvents NDND22 As FeniceUCCore.ucND
    Friend WithEvents NDND51 As FeniceUCCore.ucND
    Friend WithEvents Label70 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents NDND42 As FeniceUCCore.ucND
    Friend WithEvents NDND43 As FeniceUCCore.ucND
    Friend WithEvents NDND46 As FeniceUCCore.ucND
    Friend WithEvents Label71 As Label
    Friend WithEvents TXAnnotazioni As FeniceUCCore.ucTX
    Friend WithEvents Label64 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents DTDT17 As FeniceUCCore.ucDT
    Friend WithEvents Label75 As Label
    Friend WithEvents CFCFis As FeniceUCCore.ucCF
    Friend WithEvents Label76 As Label
    ''' <summary>
    ''' CBMese is declared with the bare type name ucComboBox, so the name resolves through the
    ''' namespaces imported into this file or the project. If a second imported namespace also
    ''' exposes a ucComboBox, the name becomes ambiguous and will not compile.
    ''' </summary>
    Friend WithEvents CBMese As ucComboBox
    ''' <summary>
    ''' Unlike CBMese and the other ucComboBox fields, this is a ComponentOne C1ComboBox, so code
    ''' that reads or fills the month and year pickers together must use each type's own members and
    ''' events.
    ''' </summary>
    Friend WithEvents CBAnno As C1.Win.Input.C1ComboBox
    Friend WithEvents Label77 As Label
    Friend WithEvents TNTN01 As FeniceUCCore.ucNI
    Friend WithEvents Label78 As Label
    Friend WithEvents TXTX04 As FeniceUCCore.ucTX
    ''' <summary>
    ''' fr_Precedente is a Panel, so any control added to its Controls collection is positioned
    ''' relative to it and shares its Visible and Enabled state. Hiding or disabling the panel
    ''' therefore hides or disables all of those controls together.
    ''' </summary>
    Friend WithEvents fr_Precedente As Panel
    Friend WithEvents Label79 As Label
    Friend WithEvents TNTN28 As FeniceUCCore.ucNI
    Friend WithEvents Label82 As Label
    Friend WithEvents TNTN29 As FeniceUCCore.ucNI
    Friend WithEvents Label81 As Label
    Friend WithEvents DTDT45 As FeniceUCCore.ucDT
    Friend WithEvents Label80 As Label
    Friend WithEvents DTDT44 As FeniceUCCore.ucDT
    Friend WithEvents CHFamCar As FeniceUCCore.ucCheckBox
    Friend WithEvents TNTN40 As FeniceUCCore.ucNI
    Friend WithEvents CHRicalcola As FeniceUCCore.ucCheckBox
    Friend WithEvents Label83 As Label
    Friend WithEvents NDND61 As FeniceUCCore.ucND
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label95 As Label
    ''' <summary>
    ''' Grid1 and GridScaricoDati share the ucGriglia type but are separate fields. Code that fills
    ''' or configures one does not touch the other unless it assigns both.
    ''' </summary>
    Friend WithEvents Grid1 As FeniceUCCore.ucGriglia
    Friend WithEvents lblTipoCoperturaGiorn As Label
    Friend WithEvents btnSalvaTipoCopertura As FeniceUCCore.ucPulsante
    Friend WithEvents Label96 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label97 As Label
    Friend WithEvents UCGGTot As FeniceUCCore.ucNI
    Friend WithEvents Label99 As Label
    Friend WithEvents UCInizioOrigine As FeniceUCCore.ucDT
    Friend WithEvents Label100 As Label
    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not just from this
    ''' form.
    ''' </summary>
    Friend WithEvents UchkCaricaDaElaborato As FeniceUCCore.ucCheckBox
    ''' <summary>
    ''' Declaring PanelScaricoDati next to the fields after it does not place those controls inside
    ''' it. Containment depends only on which Controls collection each control is added to.
    ''' </summary>
    Friend WithEvents PanelScaricoDati As Panel
    Friend WithEvents PulsantieraScarico As FeniceUCCore.ucPulsantiera
    Friend WithEvents LabelScaricoDati As Label
    Friend WithEvents GridScaricoDati As FeniceUCCore.ucGriglia
    Friend WithEvents CHScaricoDati As FeniceUCCore.ucCheckBox


#Region " Dichiarazioni di Variabili tipo proprieta "

    ''' <summary>
    ''' At class level, Dim declares a Private instance field. Every reference-type field in this
    ''' region starts as Nothing, so each list, helper and entity must be assigned before its first
    ''' use or the access throws.
    ''' </summary>
    Dim ListaDati As List(Of Object)

    ''' <summary>
    ''' Starts False on each new form instance, so each opened form tracks its own loading state.
    ''' </summary>
    Dim m_DatiCaricati As Boolean

    ''' <summary>
    ''' m_Qualifica follows the same rule as m_MeseAM and m_AnnoAM below: it starts as Nothing.
    ''' Compare it with = or String.IsNullOrEmpty rather than calling its members before it has been
    ''' set.
    ''' </summary>
    Dim m_Qualifica As String
    ''' <summary>
    ''' cTS and TS are instance fields, not Shared ones, so each open copy of the form holds its own
    ''' helper and its own list. Nothing loaded into one form is visible to another.
    ''' </summary>
    Dim cTS As DraveRix.clsTabSerDati
    ''' <summary>
    ''' TS is typed to the ZTabSerDati entity from QUARETROEntity.Models. Because List(Of T) is not
    ''' covariant, a list of any other element type, even a base type, cannot be assigned to it
    ''' without converting the elements.
    ''' </summary>
    Dim TS As List(Of QUARETROEntity.Models.ZTabSerDati)
    ''' <summary>
    ''' Both start as Nothing, not "". VB's = operator treats Nothing and "" as equal, but calling
    ''' .Length or any String method on Nothing throws, so assign these before using them that way.
    ''' </summary>
    Dim m_MeseAM As String
    Dim m_AnnoAM As String
    ''' <summary>
    ''' Whether Parametri starts as Nothing or as a zeroed value depends on whether
    ''' Variabili.SParametri is a class or a structure. If it is a structure, every assignment to or
    ''' from another variable copies all its fields, so a change made through a copy does not reach
    ''' this field.
    ''' </summary>
    Dim Parametri As Variabili.SParametri
#End Region

End Class
