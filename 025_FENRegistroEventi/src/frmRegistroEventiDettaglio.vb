' Shows one event-log record in a modal dialog and lets the user step through the records whose
' IDs the caller supplies in a list. Init stores the starting ID, the base query and that list,
' then opens the dialog. The Load handler sets up the button bar and loads the first record. For
' each record, CaricaDati appends an IDRegistro filter to the stored query and copies the first
' row into the controls. The Previous and Next buttons first call find, which places the current
' ID in the list, then load the neighbour it picks.
Imports Microsoft.Win32
Imports RenvoLin
Imports APWUtility
Imports FeniceUC
Imports System.Data.SqlClient

Public Class frmRegistroEventiDettaglio
    ''' <summary>
    ''' A value of 0 in m_IDRegistroNext or m_IDRegistroPrev means there is no record in that
    ''' direction.
    ''' </summary>
    Private m_IDRegistro As Integer
    Private m_IDRegistroNext As Integer
    Private m_IDRegistroPrev As Integer
    Private rs As SqlDataReader
    Private m_stSQL As String
    Private m_IDsReg As List(Of Integer)

    ''' <summary>
    ''' The fields must be set before ShowDialog, because Load reads them when the dialog opens.
    ''' </summary>
    Public Sub Init(ByVal IDRegistro As Integer, ByVal stsql As String, ByVal IDsReg As List(Of Integer))
        m_IDRegistro = IDRegistro
        m_stSQL = stsql
        m_IDsReg = IDsReg

        Me.ShowDialog()
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' The values 1, 2 and 3 follow the button order set in Load: Chiudi, Precedente,
        ' Successivo.
        Select Case Tasto
            Case 1
                ' rs stays Nothing when CaricaDati failed on Load.
                If rs IsNot Nothing Then rs.Close()
                Me.Close()
            Case 2
                find()
                If m_IDRegistroPrev <> 0 Then CaricaDati(m_IDRegistroPrev)

            Case 3
                find()
                If m_IDRegistroNext <> 0 Then CaricaDati(m_IDRegistroNext)

        End Select
    End Sub

    Private Sub frmRegistroEventiDettaglio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            With Pulsantiera
                .Init(New String() {""}, New Byte() {ucPulsantiera.StatoBottone.Visibile, ucPulsantiera.StatoBottone.Visibile, ucPulsantiera.StatoBottone.Visibile}, New Image() {My.Resources.Cancel24, My.Resources.down_arrow, My.Resources.up_arrow}, New String() {"Chiude il dettaglio evento", "Evento Precedente", "Evento Successivo"}, New String() {"Chiudi", "Precedente", "Successivo"}, 91, 0, 51)
            End With
            CaricaDati(m_IDRegistro)
        Catch ex As Exception
            Dim frmMsg As New frmMsgBox

            frmMsg.Init(ex.Message & vbCrLf & "in procedure Form_Load of Form frmRegistroEventiDettaglio", MsgBoxStyle.Information, "", False, 16.0F, True)
            frmMsg = Nothing
        End Try
    End Sub

    Private Sub CaricaDati(ByVal ID As Integer)
        Dim Cn As New SqlConnection(GlobConnString)
        Try
            Cn.Open()
            ' The stored query must end inside a WHERE clause, because " AND IDRegistro = " is
            ' appended directly to it.
            UtilDatabase.EseguiSQLRS(m_stSQL & " AND IDRegistro = " & ID, rs, Cn)
            ' If no row matches, the controls keep the previous record's values, yet m_IDRegistro
            ' still moves to ID.
            If rs.Read() Then
                VisualizzaDati(rs)
            End If
        Finally
            Cn.Close()
        End Try
        m_IDRegistro = ID
    End Sub

    Private Sub find()
        ' Previous is the element at index + 1 and Next the one at index − 1. In the list {90, 75,
        ' 60}, current 75 gives Prev = 60 and Next = 90. A list with a single element gives 0 for
        ' both. An ID not in the list leaves both values unchanged.
        For index = 0 To m_IDsReg.Count - 1
            If m_IDRegistro = m_IDsReg(index) Then
                If index = 0 Then
                    m_IDRegistroPrev = If(m_IDsReg.Count > 1, m_IDsReg(index + 1), 0)
                    m_IDRegistroNext = 0
                ElseIf index = m_IDsReg.Count - 1 Then
                    m_IDRegistroPrev = 0
                    m_IDRegistroNext = m_IDsReg(index - 1)
                Else
                    m_IDRegistroPrev = m_IDsReg(index + 1)
                    m_IDRegistroNext = m_IDsReg(index - 1)
                End If
            End If
        Next
    End Sub

    Private Sub VisualizzaDati(ByVal rs As SqlDataReader)
        txtDettaglio.Text = Utilità.Nz(rs("Dettaglio"), "", True)
        txtDescrizione.Text = Utilità.Nz(rs("Descrizione"), "", True)
        Label1.Text = "Data e ora: " & rs("Data") & " " & rs("Ora")
        Label2.Text = "Utente: " & Utilità.Nz(rs("Utente"), "", True)
        Label3.Text = "Evento: " & Utilità.Nz(rs("Evento"), "", True)
        ' The error icon appears only when column e holds "E".
        pctErrore.Visible = rs("e") = "E"
        Label4.Visible = False
    End Sub

End Class
