' Holds the form's working state (a source record, two row lists, helper objects, three indicator
' fields and a recalculation flag), along with its constructor and disposal. The constructor
' builds the designer controls, and Dispose releases the designer components before the base form.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports RenvoLin.UtilDatabaseGen
Imports SyriVio.Models
Imports APWEntityARCH.Archivio
Imports APWEntityExt
Imports MiriMex
Imports DraveRix.frmMalattia
Imports C1.Win.FlexGrid
Imports FeniceUCCore.dgwStandard
Imports FeniceUCCore.VariabiliComuni
Imports FeniceUCCore.XMLUtility
Imports FENRegistroEventiCore
Imports Microsoft.Data.SqlClient
Imports Microsoft.EntityFrameworkCore
Imports Microsoft.EntityFrameworkCore.Query
Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private PraticaOrigine As ZTabMalattium = New ZTabMalattium
    Private DatiGiornaliera As New List(Of Object)
    Private DatiScarico As New List(Of Object)
    Private cTD As New ZTabMalattiaClass
    Private cGestInput As New FeniceUCCore.GestioneInput
    Private GestGriglie As New FeniceUCCore.GestioneGriglie
    Private GestGriglieScarico As New FeniceUCCore.GestioneGriglie

    Private m_SemaforoINPS As E_Semaforo = 0
    Private m_SemaforoRetribuzione As E_Semaforo = 0
    Private m_SemaforoAzienda As E_Semaforo = 0

    Private m_Ricalcola As Boolean = False

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 4001 elements, indexes 0 to 4000.
    ''' </summary>
    Dim GenDP(4000) As UtilDatabaseGen.T_GenDP
    Dim AP As New ZAnaDp
    Private DatabindingEffettuato As Boolean = False
    ''' <summary>
    ''' With no declared type this is an Object array holding one True element.
    ''' </summary>
    Private visMsgBoxStop() = {True}

    Private cCostantiLocali As New CostantiLocali
    Private Aliquote As New List(Of System.Single) From {0, 0, 50, 20, 66.66, 26.66, 60, 24, 80, 32, 80, 30}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' Components are freed only on an explicit Dispose, when disposing is True, and not
            ' during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
