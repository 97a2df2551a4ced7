' Lets the user enter hours per cost centre for the erogante and percipiente currently held in
' GlobParametri. On load the grid is bound to the VwAnaOreCc view rows for that erogante, then
' CaricaDati copies saved ZAnaOreCc values into each row's "Ore" cell by matching Idcent.
' Confirming runs SalvaDati, which deletes every saved ZAnaOreCc record for that pair and inserts
' one record per grid row with a positive "Ore". After a completed save, the stored records match
' the grid. CaricaDati must run after the grid is bound, since it walks Grid1.Rows.
Imports System.Collections.Generic
Imports System.Linq
Imports SyriVio
Imports SyriVio.Models
Imports C1.Win.FlexGrid
Imports FeniceUCCore
Imports Microsoft.EntityFrameworkCore

Public Class frmOreCentriCosto

    ''' <summary>
    ''' Pairs a cost centre id with an hours value; CodErogante and CodDipendente take the
    ''' GlobParametri values current when each instance is created.
    ''' </summary>
    Private Class AnaOreCC
        Public CodErogante As Integer = GlobParametri.CodErogante
        Public CodDipendente As Integer = GlobParametri.CodPercipiente
        Public IDCent As Integer = 0
        Public Valore As Double = 0

        Public Sub New(IDCC As Integer, OreCC As Double)
            IDCent = IDCC
            Valore = OreCC
        End Sub
    End Class

    Private Sub frmOreCentriCosto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'pulsantiera
        Dim tastiFunzione As New List(Of clsButtonProperty) From {New clsButtonProperty(1, "Conferma", DraveRix.Enums.ButtonType.Conferma, Nothing, "Salva", "Salva il contenuto della tabella"),
                                                               New clsButtonProperty(2, "Chiudi", DraveRix.Enums.ButtonType.Conferma, Nothing, "Chiudi", "Chiude la finestra senza salvare")
                                                             }
        Pulsantiera.Configura(tastiFunzione, 112, 0, 51)

        Using APWContext As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
            Dim Lista As List(Of VwAnaOreCc) = APWContext.VwAnaOreCcs.Where(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante)).ToList
            ' With no view rows for this erogante the grid stays unbound and CaricaDati is not
            ' called.
            If Lista.Any Then
                Grid1.DataSource = Lista

                ' Hides column 1 and locks columns 2 and 3, so user edits go only to the other
                ' columns.
                Grid1.Cols(1).Visible = False
                Grid1.Cols(2).AllowEditing = False
                Grid1.Cols(3).AllowEditing = False

                Grid1.AutoSizeCols()

                CaricaDati()

            End If
        End Using

    End Sub

    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        ' Tasto values match the ids given to the buttons in the load handler: 1 saves without
        ' closing, 2 closes without saving.
        Select Case Tasto
            Case 1 'conferma
                SalvaDati()

            Case 2 'Chiudi
                Me.Close()
        End Select
    End Sub

    Private Sub SalvaDati()

        Using APWContext As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
            ' Existing records for this erogante/percipiente pair are removed first; each is
            ' deleted through its own short-lived context and committed at once, so rows removed
            ' before a failure stay removed.
            Dim Lista As List(Of ZAnaOreCc) = APWContext.ZAnaOreCcs.Where(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodDipendente.Equals(GlobParametri.CodPercipiente)).ToList
            For Each row In Lista
                Using APWContext2 As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
                    APWContext2.Remove(row)
                    APWContext2.Entry(row).State = EntityState.Deleted
                    APWContext2.SaveChanges()
                End Using
            Next
        End Using

        Using APWContext As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
            For Each r As Row In Grid1.Rows
                Dim TestoCC = r("Ore").ToString
                ' Blank, non-numeric, zero or negative cells produce no record; for example, a
                ' cell of 0 leaves that cost centre with no saved hours, while 4 stores Valore 4.
                If IsNumeric(TestoCC) AndAlso CDbl(TestoCC) > 0 Then
                    Dim NewANACC As New ZAnaOreCc With {.CodErogante = GlobParametri.CodErogante,
                                                        .CodDipendente = GlobParametri.CodPercipiente,
                                                        .Idcent = CInt(r("Idcent").ToString),
                                                        .Valore = CDbl(TestoCC)
                        }

                    APWContext.Add(NewANACC)
                    ' Each insert is committed on its own as the loop advances.
                    APWContext.SaveChanges()
                End If
            Next
        End Using

    End Sub

    Private Sub CaricaDati()

        Dim APWContext As New APWCORRENTEContext(GlobParametri.ConnStrings.Lav)
        ' The query runs before the Using block; the context is disposed either by that Using or
        ' explicitly in the Else branch.
        Dim Lista As List(Of ZAnaOreCc) = APWContext.ZAnaOreCcs.Where(Function(x) x.CodErogante.Equals(GlobParametri.CodErogante) And x.CodDipendente.Equals(GlobParametri.CodPercipiente)).ToList
        If Lista.Any Then
            Using APWContext
                For Each r As Row In Grid1.Rows
                    Dim ControllaVoce = r("Idcent").ToString
                    ' Rows whose Idcent is not a positive number are skipped; Idcent 7 finds the
                    ' saved record with Idcent 7 and writes its Valore into Ore, while rows with
                    ' no saved record keep their current Ore.
                    If IsNumeric(ControllaVoce) AndAlso CDbl(ControllaVoce) > 0 Then
                        Dim TrovaVoce = Lista.Find(Function(x) x.Idcent.Equals(CInt(ControllaVoce)))
                        If Not IsNothing(TrovaVoce) Then
                            r("Ore") = TrovaVoce.Valore
                        End If
                    End If
                Next
            End Using
        Else
            APWContext.Dispose()
        End If

    End Sub

End Class
