Imports QUARETROUtility.Utilità
Public Class clsAusiliariaMese
    ''' <summary>
    ''' Sixty-one slots, 0 to 60. Slots 0 to 5 hold strings and slots 6 to 60 hold numbers. A DATn
    ''' column lands in slot n+1, a NUMn column in slot n+5, and DES in slot 1. For example, DAT2
    ''' goes to slot 3 and NUM1 to slot 6.
    ''' </summary>
    Private AM(60) As T_AM

    ''' <summary>
    ''' Pairs the label of a slot, loaded from Z_AusMeseDes, with its value, loaded from
    ''' Z_AusMeseTab.
    ''' </summary>
    Private Structure T_AM
        Dim Descrizione As String
        Dim valore As Object
    End Structure

    ''' <summary>
    ''' Resets all values, copies the first Z_AusMeseTab row for the Erogante into the slots, then
    ''' loads the labels. It returns True only when that values row exists. Labels load either way
    ''' and are never reset, so slots missing from a new Erogante keep the previous labels.
    ''' </summary>
    Public Function CaricaAusMese(Erogante As Integer) As Boolean
        Dim rs As New AMDataSet.Z_AusMeseTabDataTable
        Dim rsa As New AppEro.Z_AusMeseDesDataTable
        Dim dbT As New AMDataSetTableAdapters.Z_AusMeseTabTableAdapter
        Dim dbD As New AppEroTableAdapters.Z_AusMeseDesTableAdapter
        dbT.Connection.ConnectionString = scGlobEro
        dbD.Connection.ConnectionString = scGlobEro

        Dim riga As Integer
        Dim sColonna As String = ""
        Dim I As Integer

        Try
            'azzero
            For I = 6 To UBound(AM)
                AM(I).valore = 0
            Next I
            For I = LBound(AM) To 5
                AM(I).valore = ""
            Next I

            CaricaAusMese = False
            rs = dbT.GetDataByCodErogante(Erogante)
            With rs
                If .Count > 0 Then
                    For I = 0 To .Columns.Count - 1
                        sColonna = rs.Columns(I).ToString
                        ' The three-letter prefix decides the slot range, and Val reads the digits
                        ' after it. A number that maps outside 0 to 60 throws, and the function
                        ' then returns False.
                        Select Case UCase(Left(sColonna, 3))
                            Case "DAT"
                                AM(Val(Mid(sColonna, 4)) + 1).valore = CStr(Nz(.Rows(0).Item(I), "", True))
                            Case "NUM"
                                AM(Val(Mid(sColonna, 4)) + 5).valore = CDec(Nz(.Rows(0).Item(I), 0, True))
                            Case "DES"
                                AM(1).valore = CStr(Nz(.Rows(0).Item(I), "", True))
                        End Select
                    Next
                    CaricaAusMese = True
                End If
            End With

            rsa = dbD.GetDataByCodErogante(Erogante)
            For I = 0 To rsa.Rows.Count - 1
                ' IDDeco is used directly as the slot index, so labels and values share the same
                ' numbering.
                AM(rsa.Rows(I).Item("IDDeco")).Descrizione = rsa.Rows(I).Item("Deco")
            Next

        Catch ex As Exception
            CaricaAusMese = False
            RegistraErrore("CaricaAusMese - Erogante:" & Erogante, "clsAusiliariaMese")
        End Try

    End Function
    'Carica affianco ai Valori mensili altri valori 
    '( originariamente provenienti dalla gestione precedente )
    Public Function CaricaAusMeseVal(Erogante As Integer) As Boolean
        Dim rs As New AMDataSet.Z_AusMeseTabDataTable
        Dim dbT As New AMDataSetTableAdapters.Z_AusMeseTabTableAdapter
        dbT.Connection.ConnectionString = scGlobEro
        Dim riga As Integer
        Dim sColonna As String = ""
        Dim I As Integer
        Try
            For I = 6 To UBound(AM)
                AM(I).valore = 0
            Next I
            For I = LBound(AM) To 5
                AM(I).valore = ""
            Next I

            ' This load is the same as in CaricaAusMese but leaves the labels untouched.
            ' CaricaAusMeseDescr also resets the values, so call it before this method and not
            ' after.
            CaricaAusMeseVal = False
            rs = dbT.GetDataByCodErogante(Erogante)
            With rs
                If .Count > 0 Then
                    For I = 0 To .Columns.Count - 1
                        sColonna = rs.Columns(I).ToString
                        Select Case UCase(Left(sColonna, 3))
                            Case "DAT"
                                AM(Val(Mid(sColonna, 4)) + 1).valore = CStr(Nz(.Rows(0).Item(I), "", True))
                            Case "NUM"
                                AM(Val(Mid(sColonna, 4)) + 5).valore = CDec(Nz(.Rows(0).Item(I), 0, True))
                            Case "DES"
                                AM(1).valore = CStr(Nz(.Rows(0).Item(I), "", True))
                        End Select
                    Next
                    CaricaAusMeseVal = True
                End If
            End With

        Catch ex As Exception
            CaricaAusMeseVal = False
            RegistraErrore("CaricaAusMeseVal - Erogante:" & Erogante, "clsAusiliariaMese")
        End Try

    End Function
    'Esegue il Caricamento Solo delle Descrizione
    Public Function CaricaAusMeseDescr(Erogante As Integer) As Boolean
        Dim rs As New AppEro.Z_AusMeseDesDataTable
        Dim dbD As New AppEroTableAdapters.Z_AusMeseDesTableAdapter
        dbD.Connection.ConnectionString = scGlobEro
        Dim I As Integer
        Try
            'azzero
            For I = 6 To UBound(AM)
                AM(I).valore = 0
            Next I
            For I = LBound(AM) To 5
                AM(I).valore = ""
            Next I

            ' Besides loading labels, this method wipes every value through the reset above.
            CaricaAusMeseDescr = False
            rs = dbD.GetDataByCodErogante(Erogante)
            For I = 0 To rs.Rows.Count - 1
                AM(rs.Rows(I).Item("IDDeco")).Descrizione = rs.Rows(I).Item("Deco")
                ' Set inside the loop, so the result is True only when at least one label row
                ' exists.
                CaricaAusMeseDescr = True
            Next

        Catch ex As Exception
            CaricaAusMeseDescr = False
            RegistraErrore("CaricaAusMeseDescr - Erogante:" & Erogante, "clsAusiliariaMese")
        End Try

    End Function
    ''' <summary>
    ''' There is no bounds check: an Index outside 0 to 60 throws IndexOutOfRangeException.
    ''' </summary>
    Public Function GetVal(ByVal Index As Integer) As Object
        GetVal = AM(Index).valore
    End Function
    Public Function GetDes(ByVal Index As Integer) As String
        ' Returns Nothing for a slot that no label row has ever filled.
        GetDes = AM(Index).Descrizione
    End Function
End Class
