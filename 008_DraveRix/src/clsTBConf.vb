' Reads, writes and deletes settings in ATbconfs, where each row is keyed by Chiave plus Idutente.
' Every call opens and disposes its own APWGENContext on the connection string given to the
' constructor. SetValore calls DeleteValore to clear any existing row before inserting, so a
' key/user pair is left with one row. Failures go to StampaErr rather than being thrown.
Imports EvmeLin
Imports EvmeLin.Models
Imports FeniceUCCore.Utilità

Public Class ClsTBConf
    Private GlobConnStringGEN As String

    Sub New(ConnStringGEN As String)
        GlobConnStringGEN = ConnStringGEN
    End Sub

    ''' <summary>
    ''' Returns _default when no row matches or the query throws. A matching row whose Valore is
    ''' null goes through Nz with an "" fallback, not _default. Omitting IDUtente targets the row
    ''' with Idutente 0.
    ''' </summary>
    Public Function GetValore(Chiave As String, Optional IDUtente As Integer = 0, Optional _default As String = "") As String
        Dim strReturn As String = _default
        Try
            Using ctx As New APWGENContext(GlobConnStringGEN)
                Dim CV As ATbconf = ctx.ATbconfs.FirstOrDefault(Function(x) x.Chiave.Equals(Chiave) AndAlso x.Idutente.Equals(IDUtente))

                If Not IsNothing(CV) Then
                    strReturn = Nz(CV.Valore, "")
                End If
            End Using
        Catch ex As Exception
            StampaErr(0, $"{ex.Message} in procedure GetValore of clsTBConf")
        End Try
        Return strReturn
    End Function

    Public Function SetValore(Chiave As String, valore As String, Optional IDUtente As Integer = 0) As Boolean
        SetValore = False

        Try
            ' The delete commits in its own context before the insert below, so the two steps are
            ' separate saves.
            DeleteValore(Chiave, IDUtente)

            Using ctx As New APWGENContext(GlobConnStringGEN)
                Dim CV As New ATbconf With {
                    .Idutente = IDUtente,
                    .Chiave = Chiave,
                    .Valore = valore
                }
                ctx.ATbconfs.Add(CV)

                ctx.SaveChanges()
            End Using
            SetValore = True
        Catch ex As Exception
            SetValore = False
            StampaErr(0, $"{ex.Message} in procedure SetValore of clsTBConf")
        End Try
    End Function

    Public Function DeleteValore(Chiave As String, Optional IDUtente As Integer = 0) As Boolean
        Dim bReturn = False

        Try
            Using ctx As New APWGENContext(GlobConnStringGEN)
                Dim CV As ATbconf = ctx.ATbconfs.FirstOrDefault(Function(x) x.Chiave.Equals(Chiave) AndAlso x.Idutente.Equals(IDUtente))

                If Not IsNothing(CV) Then
                    ctx.Remove(CV)
                    ctx.SaveChanges()
                End If
            End Using
            ' Also reached when no row matched, so True means nothing is left for the key, not
            ' that a row was removed.
            bReturn = True
        Catch ex As Exception
            bReturn = False
            StampaErr(0, $"{ex.Message} in procedure DeleteValore of clsTBConf")
        End Try

        Return bReturn
    End Function
End Class
