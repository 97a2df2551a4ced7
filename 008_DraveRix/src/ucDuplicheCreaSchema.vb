' A user control that, for one provider code, shows the current version from GAnaErogs and lists
' that provider's ZTabDupliche versions. It also edits the previous version, description and
' attachment of the row for the current version. Init stores the parameters and fills the
' controls. The save button then inserts or updates that row, using the version shown in
' lblSchema, and raises TastoPremuto with the row Id. Init must run before the button, because the
' handler reads Parametri.
Imports FeniceUCCore
Imports SyriVio

Public Class ucDuplicheCreaSchema

    Public Event TastoPremuto(ByVal IDSchema As Integer)

    ''' <summary>
    ''' Set only by Init; the save handler reads both fields from here.
    ''' </summary>
    Private Parametri As Variabili.SParametri

    Public Sub Init(ByVal CodErogante As Integer, ByVal ConnStringLav As String)
        Try
            With Parametri
                .CodErogante = CodErogante
                .ConnStringLav = ConnStringLav
            End With

            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim VERS As String = String.Empty
                Dim errog As Models.GAnaErog = db.GAnaErogs.FirstOrDefault(Function(x) x.CodErogante.Equals(Parametri.CodErogante))
                If Not IsNothing(errog) Then
                    ' If no provider row is found, VERS stays empty, lblSchema is left unchanged
                    ' and the prefill step below is skipped.
                    VERS = Format(Utilità.Nz(errog.Atfr, "", True), "00.000")
                    lblSchema.Text = VERS
                End If

                'schema richiesto 
                cmbSchemi.Items.Clear()
                ' Sorted by descending Id, so the newest rows appear first in the combo.
                Dim Lista_vers As List(Of Models.ZTabDupliche) = db.ZTabDupliches.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)). _
                                                         OrderByDescending(Function(x) x.Id).ToList()
                For Each item In Lista_vers
                    cmbSchemi.Items.Add(item.Versione)
                Next
                'vediamo se è già presente in tabella
                If VERS <> String.Empty Then
                    Dim schema_min As Models.ZTabDupliche = db.ZTabDupliches.FirstOrDefault(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Versione.Equals(VERS))
                    If Not IsNothing(schema_min) Then
                        With schema_min
                            ' The combo text is replaced only when a previous version is stored,
                            ' so an empty value never clears it.
                            If Utilità.Nz(.VersionePrec, "", True) <> String.Empty Then
                                cmbSchemi.Text = .VersionePrec
                            End If
                            txtDescrizione.Text = .Descrizione
                            txtAllegato.Text = .Allegato
                        End With
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Errors are only reported, so the controls may be left partly filled.
            Utilità.StampaErr(0, ex.Message, "", "")
        End Try
    End Sub

    Private Sub btnSalvaSchema_Click(sender As Object, e As EventArgs) Handles btnSalvaSchema.Click
        Try
            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                Dim schema_duplicip As New Models.ZTabDupliche
                'verifichiamo che non sia già presente
                schema_duplicip = db.ZTabDupliches.FirstOrDefault(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Versione.Equals(lblSchema.Text))
                If Not IsNothing(schema_duplicip) Then
                    'c'è la facciamo lo stesso update
                    With schema_duplicip
                        .VersionePrec = cmbSchemi.Text
                        .Descrizione = txtDescrizione.Text
                        .Allegato = txtAllegato.Text
                    End With
                Else
                    'lo creiamo da zero
                    schema_duplicip = New Models.ZTabDupliche
                    With schema_duplicip
                        .CodErogante = Parametri.CodErogante
                        .Versione = lblSchema.Text
                        Dim ids As List(Of Integer) = db.ZTabDupliches.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante)).Select(Function(x) x.Id).ToList()
                        ' The next Id is one more than this provider's highest Id, for example ids
                        ' 3 and 7 give 8, and no rows gives 1.
                        .Id = If(ids.Count > 0, ids.Max(), 0) + 1
                        .VersionePrec = cmbSchemi.Text
                        .Descrizione = txtDescrizione.Text
                        .Allegato = txtAllegato.Text
                    End With
                    db.ZTabDupliches.Add(schema_duplicip)
                End If

                ' Saving an unchanged existing row skips SaveChanges and still shows the success
                ' message.
                If db.ChangeTracker.HasChanges() AndAlso db.SaveChanges <= 0 Then
                    Utilità.StampaErr(0, "Errore durante la creazione dello schema!", "", "")
                Else
                    FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Creazione schema avvenuta con successo!", MsgBoxStyle.Information, "", 0, 14.0F, True, False, "", "", "", "", "")
                End If

                ' Raised even after the error message, with the Id of the new or existing row.
                RaiseEvent TastoPremuto(schema_duplicip.Id)
            End Using
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message, "", "")
        End Try
    End Sub


End Class
