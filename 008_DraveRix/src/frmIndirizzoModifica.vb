' Lets the user edit one address record in a modal dialog and save it. Init stores the record and
' both connection strings, then opens the dialog. The load handler fills the controls from the
' record, using the general connection for the list of comuni. Confirming copies the controls back
' into the same record object and saves it on the working connection.
Imports FeniceUCCore
Imports Variabili


Public Class frmIndirizzoModifica
    Private m_Indirizzo As QUARETROEntityExt.AnaIndirizziGrid

    Private cIndirizzo As New QUARETROEntityExt.AnaIndirizziClass

    Private Parametri As SParametri

    ''' <summary>
    ''' Values must match the button ids 1 and 2 given to Pulsantiera.Configura, because
    ''' TastoPremuto reports those ids.
    ''' </summary>
    Private Enum E_Pulsanti

        Conferma = 1
        Chiudi = 2
    End Enum

    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Modifica Indirizzo"
        Me.ShowIcon = False

        Try
            Pulsantiera.Configura(New System.Collections.Generic.List(Of clsButtonProperty) From {
                                      New clsButtonProperty(1, "Conferma", 5, Nothing, "Conferma", "Salva le modifiche effettuate"),
                                      New clsButtonProperty(2, "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra")
                                  }, 91, 0, 51)

            ListaComuni.Init(Parametri.ConnStringGen, 0)

            With m_Indirizzo
                txtIndirizzo.Text = .Indd

                txtCAP.Text = .Capd

                ListaComuni.ImpostaComune(.Coco)

                ' DateOnly.MinValue means no start date, so the field stays empty.
                If .DataInizio <> DateOnly.MinValue Then
                    DTInizio.Text = .DataInizio.ToString("dd/MM/yyyy")
                End If

                If .DataFine.HasValue Then
                    DTFine.Text = .DataFine.Value.ToString("dd/MM/yyyy")
                End If
            End With

        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message & " in frm_Load of form frmIndirizzoModifica", MsgBoxStyle.Exclamation, "", 0, 14.0!, True, False, "", "", "", "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Fields are set before ShowDialog because the Load handler reads them.
    ''' </summary>
    Public Sub Init(Indirizzo As QUARETROEntityExt.AnaIndirizziGrid, ConnStringLav As String, ConnStringGen As String)
        m_Indirizzo = Indirizzo

        With Parametri
            .ConnStringLav = ConnStringLav
            .ConnStringGen = ConnStringGen
        End With

        Me.ShowDialog()
    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Select Case Tasto
            Case E_Pulsanti.Conferma

                With m_Indirizzo
                    .Indd = txtIndirizzo.Text
                    .Coco = ListaComuni.CodiceComune
                    .Capd = txtCAP.Text

                    ' A field that is not a date leaves the previous value unchanged, so an
                    ' emptied end date keeps the old DataFine.
                    If IsDate(DTInizio.Text) Then .DataInizio = DateOnly.ParseExact(DTInizio.Text, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                    If IsDate(DTFine.Text) Then .DataFine = DateOnly.ParseExact(DTFine.Text, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

                End With

                ' The edits are already written into the caller's object before this save runs.
                cIndirizzo.SalvaIndirizzo(m_Indirizzo, Parametri.ConnStringLav)
                Me.Close()

            Case E_Pulsanti.Chiudi
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Picking a comune overwrites any CAP typed by hand.
    ''' </summary>
    Private Sub ListaComuni_SceltaEffettuata(Focused As Boolean) Handles ListaComuni.SceltaEffettuata
        txtCodComune.Text = ListaComuni.CodiceComune
        txtCAP.Text = ListaComuni.CAP
    End Sub
End Class
