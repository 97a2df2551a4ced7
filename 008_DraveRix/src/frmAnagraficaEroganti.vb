' Declares the fields behind a Windows Forms form: designer-managed controls such as labels,
' separator lines, text, numeric, date, check-box and combo-box inputs, plus a few private fields
' holding helper objects, a parameter set, a list of data and closing state. Option Explicit On
' makes every variable in the class need a declaration.
Option Explicit On

Imports MiriMex
Imports EvmeLin
Imports FENRegistroEventiCore
Imports FeniceUCCore

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAnagraficaEroganti
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents, so methods in the class can bind to its events through
    ''' a Handles clause, and reassigning the field moves that binding to the new instance.
    ''' </summary>
    Friend WithEvents LineaControl25 As FeniceUCCore.LineaControl
    ''' <summary>
    ''' The TXp fields are declared out of numeric order; the number in each name does not follow
    ''' declaration order.
    ''' </summary>
    Friend WithEvents TXp06 As FeniceUCCore.ucTX
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents TXp05 As FeniceUCCore.ucTX
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents TXp04 As FeniceUCCore.ucTX
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents TXp03 As FeniceUCCore.ucTX
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents TXp02 As FeniceUCCore.ucTX
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents TXp01 As FeniceUCCore.ucTX
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents TXp07 As FeniceUCCore.ucTX
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents TXp08 As FeniceUCCore.ucTX
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    ''' <summary>
    ''' DTp09 is a ucDT rather than a ucTX, although it continues the p-numbered series after TXp08.
    ''' </summary>
    Friend WithEvents DTp09 As FeniceUCCore.ucDT
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    ''' <summary>
    ''' The CDP-numbered inputs are split across types: TNCDP holds 9 to 14 and 18 as ucTN, TXCDP
    ''' holds 15 to 17 as ucTX, and NICDP holds 4 to 11 as ucNI, so NICDP and TNCDP share the
    ''' numbers 9 to 11.
    ''' </summary>
    Friend WithEvents TNCDP18 As FeniceUCCore.ucTN
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents TNCDP14 As FeniceUCCore.ucTN
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents TNCDP13 As FeniceUCCore.ucTN
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents TNCDP12 As FeniceUCCore.ucTN
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents TNCDP11 As FeniceUCCore.ucTN
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents TNCDP10 As FeniceUCCore.ucTN
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents TNCDP9 As FeniceUCCore.ucTN
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents TXCDP15 As FeniceUCCore.ucTX
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents TXCDP17 As FeniceUCCore.ucTX
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents TXCDP16 As FeniceUCCore.ucTX
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents TNs30 As FeniceUCCore.ucTN
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents TNs29 As FeniceUCCore.ucTN
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents TNs28 As FeniceUCCore.ucTN
    Friend WithEvents CHo2 As FeniceUCCore.ucCheckBox
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents LineaControl26 As FeniceUCCore.LineaControl
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents CHEscludiFilePerc As FeniceUCCore.ucCheckBox
    Friend WithEvents CHAbilitaArchWEB As FeniceUCCore.ucCheckBox
    Friend WithEvents LineaControl28 As FeniceUCCore.LineaControl
    Friend WithEvents LineaControl27 As FeniceUCCore.LineaControl
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents TNs43 As FeniceUCCore.ucTN
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents DTs42 As FeniceUCCore.ucDT
    Friend WithEvents TXs41 As FeniceUCCore.ucTX
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents TNs35 As FeniceUCCore.ucTN
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents DTs34 As FeniceUCCore.ucDT
    Friend WithEvents TXs33 As FeniceUCCore.ucTX
    Friend WithEvents Label202 As System.Windows.Forms.Label
    ''' <summary>
    ''' ucNI and ucND carry no namespace prefix, so they must resolve through the Imports at the top
    ''' of the file or the project's own namespace.
    ''' </summary>
    Friend WithEvents NICDP11 As ucNI
    Friend WithEvents NICDP10 As ucNI
    Friend WithEvents NICDP9 As ucNI
    Friend WithEvents NICDP4 As ucNI
    Friend WithEvents NICDP6 As ucNI
    Friend WithEvents NICDP5 As ucNI
    Friend WithEvents NICDP8 As ucNI
    Friend WithEvents NICDP7 As ucNI
    Friend WithEvents NIn15 As ucNI
    Friend WithEvents NIAssenzeRigaIntestazione As ucNI
    Friend WithEvents Label224 As Label
    ''' <summary>
    ''' Both combo boxes use DraveRix.ucComboBox rather than a FeniceUCCore type.
    ''' </summary>
    Friend WithEvents CBSfsr As DraveRix.ucComboBox
    Friend WithEvents CBTipoFondo As DraveRix.ucComboBox
    Friend WithEvents Ucnd1 As ucND

    ''' <summary>
    ''' GestGriglie and GestInput have no initializer, so they stay Nothing until code assigns them.
    ''' </summary>
    Private GestGriglie As GestioneGriglie
    Private GestInput As GestioneInput
    ''' <summary>
    ''' Parametri is Public, so code outside the form can read or replace it directly.
    ''' </summary>
    Public Parametri As Variabili.SParametri

    ''' <summary>
    ''' cTD is created by its initializer each time the form is constructed, so it is never Nothing
    ''' until something reassigns it.
    ''' </summary>
    Private cTD As New QUARETROEntityExt.GAnaErogClass

    Private ListaDati As List(Of Object)

    ''' <summary>
    ''' cGestInput has the same type as GestInput but is created here, so the two fields hold
    ''' separate objects.
    ''' </summary>
    Private cGestInput As New GestioneInput

    Private mComune As EvmeLin.Models.RsComuniQ

    ''' <summary>
    ''' visMsgBoxStop is a one-element array whose element starts as a boxed True; any code holding
    ''' the array can change that element in place.
    ''' </summary>
    Private visMsgBoxStop() As Object = {True}

    ''' <summary>
    ''' Because the event is Private, only code inside this class can add handlers to it or raise
    ''' it.
    ''' </summary>
    Private Event FormChiusa As FormChiusaEventHandler

    ''' <summary>
    ''' allowClose starts as False, the Boolean default, until code sets it.
    ''' </summary>
    Private allowClose As Boolean

End Class
