' Modal dialog that shows one event-register record and lets the user step to neighbouring
' records. Init stores the starting ID, a base query and an ordered ID list, then opens the
' dialog. Load configures the button bar and shows the first record through CaricaDati. The
' previous and next buttons call Find to locate the neighbours of m_IDRegistro in the list, then
' reload the record. CaricaDati updates m_IDRegistro after every load, so the next Find starts
' from the record just loaded.
Imports System.Data.SqlClient
Imports FeniceUCCore

Public Class frmRegistroEventiDettaglio

    Dim m_IDRegistro As Integer

    ''' <summary>
    ''' Filled by Find; 0 means there is no neighbour in that direction.
    ''' </summary>
    Dim m_IDRegistroNext As Integer
    Dim m_IDRegistroPrev As Integer

    ''' <summary>
    ''' Filled by EseguiSQLRS on each load and kept as a field; the close button closes it.
    ''' </summary>
    Dim rs As SqlDataReader
    ''' <summary>
    ''' Gets " AND IDRegistro = n" appended, so it must already end in a WHERE condition.
    ''' </summary>
    Dim m_stSQL As String

    Dim m_IDsReg As List(Of Integer)

    ''' <summary>
    ''' Load reads these fields, so they are set before ShowDialog, which blocks until the dialog
    ''' closes.
    ''' </summary>
    Public Sub Init(ByVal IDRegistro As Integer, ByVal stsql As String, ByVal IDsReg As List(Of Integer))
        m_IDRegistro = IDRegistro
        m_stSQL = stsql
        m_IDsReg = IDsReg
        Me.ShowDialog()
    End Sub

    Private Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto

        Select Case Tasto

            Case 1
                If rs IsNot Nothing Then rs.Close()
                Me.Close()

            Case 2
                Find()
                If m_IDRegistroPrev <> 0 Then
                    CaricaDati(m_IDRegistroPrev)
                End If

            Case 3
                Find()
                If m_IDRegistroNext <> 0 Then
                    CaricaDati(m_IDRegistroNext)
                End If

        End Select

    End Sub

    Private Sub FrmRegistroEventiDettaglio_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Button IDs 1 to 3 match the Select Case branches in TastoPremuto.
            Pulsantiera.Configura(New List(Of clsButtonProperty) From {
                                  New clsButtonProperty(1, String.Empty, ucPulsantiera.StatoBottone.Attivo, My.Resources.Cancel24, String.Empty, "Chiude il dettaglio evento"),
                                  New clsButtonProperty(2, String.Empty, ucPulsantiera.StatoBottone.Attivo, My.Resources.down_arrow, String.Empty, "Evento Precedente"),
                                  New clsButtonProperty(3, String.Empty, ucPulsantiera.StatoBottone.Attivo, My.Resources.up_arrow, String.Empty, "Evento Successivo")
                                  }, 91, 0, 51)

            CaricaDati(m_IDRegistro)
        Catch ex As Exception
            With New frmMsgBox
                .Init(ex.Message & vbNewLine & "in procedure Form_Load of Form frmRegistroEventiDettaglio", MsgBoxStyle.Information, "", 0, 14.0!, True, False, "", "", "", "", "")
            End With
        End Try
    End Sub

    Private Sub CaricaDati(ByVal ID As Integer)
        Dim DBConn As SqlConnection
        DBConn = New SqlConnection(GlobConnString)
        Try
            DBConn.Open()
            ' For ID 42 the query is m_stSQL & " AND IDRegistro = 42".
            Call RenvoLin.UtilDatabase.EseguiSQLRS(m_stSQL & " AND IDRegistro = " & ID, rs, DBConn)

            ' If no row matches, the controls keep showing the earlier record's values.
            If rs.Read Then
                VisualizzaDati(rs)
            End If
        Finally
            DBConn.Close()
        End Try

        ' Set even when no row was read, so the next Find searches from this ID.
        m_IDRegistro = ID

    End Sub

    ''' <summary>
    ''' For the list {30, 20, 10} with current ID 20 (i = 1), Prev becomes 10 (i + 1) and Next
    ''' becomes 30 (i - 1). An ID that is not in the list leaves both values unchanged.
    ''' </summary>
    Private Sub Find()
        For i As Integer = 0 To m_IDsReg.Count - 1
            If m_IDRegistro = m_IDsReg(i) Then
                If i = 0 Then
                    ' The first entry has no next record; its previous record is the second entry,
                    ' if there is one.
                    m_IDRegistroPrev = If(m_IDsReg.Count > 1, m_IDsReg(i + 1), 0)
                    m_IDRegistroNext = 0
                ElseIf i = m_IDsReg.Count - 1 Then
                    m_IDRegistroPrev = 0
                    m_IDRegistroNext = m_IDsReg(i - 1)
                Else

                    m_IDRegistroPrev = m_IDsReg(i + 1)
                    m_IDRegistroNext = m_IDsReg(i - 1)
                End If
            End If
        Next
    End Sub


    Private Sub VisualizzaDati(ByVal RS As SqlDataReader)
        txtDettaglio.Text = Nz(RS("Dettaglio"), "", True)
        Me.txtDescrizione.Text = Nz(RS("Descrizione"), "", True)

        Me.Label1.Text = "Data e ora: " & RS("Data") & " " & RS("Ora")
        Me.Label2.Text = "Utente: " & Nz(RS("Utente"), "", True)
        Me.Label3.Text = "Evento: " & Nz(RS("Evento"), "", True)

        ' The error icon is visible only when column e equals "E".
        Me.pctErrore.Visible = RS("e") = "E"

    End Sub
End Class
