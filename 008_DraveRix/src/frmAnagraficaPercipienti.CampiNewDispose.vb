Imports QUARETROEntityExt
Imports FeniceUCCore

Partial Public Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    ' lista collection espresse in EntityGen (con i campi dieci ... venti
    Dim listaDatiDP As New List(Of Object)
    Dim listaDatiFami As New List(Of Object)

    ' Gestione Classi per la gestione delle TableDefinition
    Dim cTD As New ZAnaDPClass      ' mi serve per interrogare sia ZAnaDP che ZAnaDPSto in base alla  data richiesta
    Dim cDP As New GestioneDPClass
    Dim cFami As New AnaFamiClass

    '/ Gestione Griglie
    Dim GestGriglie As New GestioneGriglie
    Dim GestInput As New GestioneInput

    Dim visMsgBoxStop As Object() = {True}
    Dim allowClose As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' Components are released only when disposing is True, not during finalization, and
            ' components stays Nothing when the form holds none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
