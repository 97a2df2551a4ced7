' Finds a co-obligor tax code among the configured cost centres, and warns when any F24 sheet of
' the current period has a negative balance. Both methods read their settings from Parametri and
' open their own context on the working connection string. Any exception is passed to
' GestioneMessaggi.GestisciErrore, so the function then returns an empty string and the check
' shows no warning.
Imports QUARETROEntity
Imports QUARETROEntity.Models
Imports ClosedXML.Excel
Imports FeniceUCCore

Partial Public Class ClsF24Tributi

#Region "Caricamenti"
    Private Function CFCoobbligatoCentriCosto() As String
        Dim ret = String.Empty
        Try
            ' An empty sCentriCosto skips the query, so the result stays empty.
            If Not Parametri.sCentriCosto = String.Empty Then
                Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                    ' sCentriCosto holds comma-separated integers, e.g. "3, 7" becomes {3, 7}; a
                    ' non-numeric item throws and leads to an empty result.
                    Dim lCentriCosto As List(Of Integer) = Parametri.sCentriCosto.Split(","c).Select(Function(s) Int32.Parse(s.Trim())).ToList()
                    ' The first non-empty code among the selected cost centres is returned.
                    ret = If(db.ZTabCentriCostos.Where(Function(x) x.CodErogante = Parametri.CodErogante AndAlso lCentriCosto.Contains(x.Idcent)) _
                                    .Select(Function(x) Nz(x.Cfcoobb, "", True)).AsEnumerable() _
                                    .FirstOrDefault(Function(c) c <> String.Empty), String.Empty)
                End Using
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "CFCoobbligatoCentriCosto")
        End Try
        Return ret
    End Function

    Public Sub VerificaSaldiNegativi()
        Dim ret = String.Empty
        Try
            Using db As New APWCORRENTEContext(Parametri.ConnStringLav)
                'estraggo i fogli f24
                Dim lF24 As List(Of FF24gen) = db.FF24gens.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.Peri.Substring(0, 6).Equals(Parametri.Periodo)).ToList()
                ' The query keeps sheets whose first six characters of Peri equal Periodo; the
                ' remaining characters identify each sheet.
                For Each f24 In lF24
                    If f24.Sald < 0 Then
                        If Not ret = String.Empty Then
                            ret &= ", "
                        End If
                        ' Only the part of Peri after its sixth character is added, joined with ",
                        ' " in query order.
                        ret &= f24.Peri.Substring(6)
                    End If
                Next
            End Using
            ' The warning appears only when at least one sheet had a negative Sald.
            If Not ret = String.Empty Then
                GestioneMessaggi.FinestraMessaggio($"Sono presenti importi negativi in uno o più fogli: {vbCrLf} -> {ret}", MsgBoxStyle.Exclamation, "Carica Dati F24", 0, 14.0F, True, False, "", "", "", "", "")
            End If
        Catch ex As Exception
            GestioneMessaggi.GestisciErrore(ex, "VerificaSaldiNegativi")
        End Try
    End Sub


#End Region

    Private Structure SParametri
        Public CodErogante As Integer
        Public ConnStringLav As String
        Public ConnStringGen As String
        Public Periodo As String
        Public sCentriCosto As String
        Public lCentriCosto As List(Of String)
        Public Complessivo As Boolean
    End Structure

End Class
