' Loads rows of P_GesPresenzeLU for one CodErogante and Peri from SQL Server into the public list
' L_GesPresenzeLU, copying each row field by field into a T_GesPresenzeLU value. The three
' CaricaGesPresenzeLU overloads build different joins and filters over P_TabCauPre, and two of
' them also join Z_TabCIG. All three follow the same pattern: clear the list, run the query
' through EseguiSQLRS on a command from GlobEro, read every row, and close the reader in Finally.
' Each load replaces the list's contents, so callers must read L_GesPresenzeLU before the next
' load, and ValoreCampo then fetches a field of a loaded element by its name as a string. Errors
' are not thrown to callers; their messages are appended to ListaErrori.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports APWUtility.Utilità
Imports RenvoLin.UtilDatabase

Public Class cls_P_GesPresenzeLU

    ''' <summary>
    ''' One loaded row. TipoCausale and TipoCopertura are filled only by the first overload; the
    ''' other two leave them Nothing.
    ''' </summary>
    Structure T_GesPresenzeLU
        Dim CodErogante As Integer
        Dim Peri As String
        Dim CodDipendente As Integer
        Dim Codi As Integer

        ''' <summary>
        ''' Filled from the columns tVmor and tVmgg, each passed through Nz with a default of 0.
        ''' </summary>
        Dim tvmor As Double
        Dim tvmgg As Double

        ''' <summary>
        ''' g01 to g31 hold the string columns of the same names as read; ValoreCampo trims them
        ''' only on the way out.
        ''' </summary>
        Dim g01 As String
        Dim g02 As String
        Dim g03 As String
        Dim g04 As String
        Dim g05 As String
        Dim g06 As String
        Dim g07 As String
        Dim g08 As String
        Dim g09 As String
        Dim g10 As String
        Dim g11 As String
        Dim g12 As String
        Dim g13 As String
        Dim g14 As String
        Dim g15 As String
        Dim g16 As String
        Dim g17 As String
        Dim g18 As String
        Dim g19 As String
        Dim g20 As String
        Dim g21 As String
        Dim g22 As String
        Dim g23 As String
        Dim g24 As String
        Dim g25 As String
        Dim g26 As String
        Dim g27 As String
        Dim g28 As String
        Dim g29 As String
        Dim g30 As String
        Dim g31 As String

        Dim Cofi As String
        Dim Blocco As Boolean

        Dim Descrizione As String

        ''' <summary>
        ''' Read from P_TabCauPre.Tipo and P_TabCauPre.TipoCopertura, which only the first overload
        ''' selects explicitly.
        ''' </summary>
        Dim TipoCausale As String
        Dim TipoCopertura As String

    End Structure

    ''' <summary>
    ''' Holds the result of the latest load, because every CaricaGesPresenzeLU call clears it first.
    ''' T_GesPresenzeLU is a structure, so Add stores a copy, and that is why each loader can reuse
    ''' a single Elemento variable across rows.
    ''' </summary>
    Public L_GesPresenzeLU As New List(Of T_GesPresenzeLU)

    ''' <summary>
    ''' Loads the rows of one CodErogante and Peri, optionally narrowed to one employee and one
    ''' causal code. A value of 0 or below for either optional argument means no filter on that
    ''' column. For example, CodDipendente 0 with CodCausale 7 loads the code 7 rows of every
    ''' employee, ordered by CodDipendente and then Codi.
    ''' </summary>
    Public Sub CaricaGesPresenzeLU(ByVal CodErogante As Integer, ByVal PeriodoPresenze As String,
                                   Optional CodDipendente As Integer = 0, Optional CodCausale As Integer = 0)

        Dim Elemento As T_GesPresenzeLU
        Dim SqlRS As SqlDataReader = Nothing

        Try


            ' The INNER JOIN drops any P_GesPresenzeLU row whose CodErogante and Codi pair has no
            ' match in P_TabCauPre, and it supplies Tipo and TipoCopertura for the structure.
            Dim sSQL As String = "SELECT P_GesPresenzeLU.*, P_TabCauPre.Tipo, P_TabCauPre.TipoCopertura "
            sSQL += " FROM P_GesPresenzeLU INNER JOIN "
            sSQL += " P_TabCauPre ON P_GesPresenzeLU.CodErogante = P_TabCauPre.CodErogante AND P_GesPresenzeLU.Codi = P_TabCauPre.Codi"
            ' Only the string argument is quoted. Doubling single quotes keeps a value such as O'B
            ' inside the literal as O''B, while the Integer arguments are concatenated as plain
            ' digits.
            sSQL += " WHERE P_GesPresenzeLU.CodErogante = " & CodErogante & " AND Peri = '" & Replace(PeriodoPresenze, "'", "''") & "' "

            ' The test is > 0, so a negative code behaves like the default 0 and adds no filter.
            If CodDipendente > 0 Then
                sSQL += " AND CodDipendente = " & CodDipendente
            End If

            If CodCausale > 0 Then
                sSQL += " AND P_GesPresenzeLU.Codi = " & CodCausale
            End If

            ' This is the only overload with an ORDER BY; the other two leave row order to the
            ' server.
            sSQL += " ORDER BY CodDipendente, Codi"

            ' The list is cleared before the query runs, so after a failure it is either empty or
            ' holds only the rows read before the error.
            L_GesPresenzeLU.Clear()

            EseguiSQLRS(sSQL, SqlRS, GlobEro.CreateCommand)

            Do While SqlRS.Read
                ' Key columns are assigned without Nz. A NULL in any of them fails the implicit
                ' conversion, which ends the whole load through the Catch.
                Elemento.CodErogante = SqlRS("CodErogante")
                Elemento.Peri = SqlRS("Peri")
                Elemento.CodDipendente = SqlRS("CodDipendente")
                Elemento.Codi = SqlRS("Codi")

                ' Nz receives a per-column default: 0 for tVmor and tVmgg, "" for the text
                ' columns, and False for Blocco.
                Elemento.tvmor = Nz(SqlRS("tVmor"), 0, True)
                Elemento.tvmgg = Nz(SqlRS("tVmgg"), 0, True)

                Elemento.g01 = Nz(SqlRS("g01"), "", True)
                Elemento.g02 = Nz(SqlRS("g02"), "", True)
                Elemento.g03 = Nz(SqlRS("g03"), "", True)
                Elemento.g04 = Nz(SqlRS("g04"), "", True)
                Elemento.g05 = Nz(SqlRS("g05"), "", True)
                Elemento.g06 = Nz(SqlRS("g06"), "", True)
                Elemento.g07 = Nz(SqlRS("g07"), "", True)
                Elemento.g08 = Nz(SqlRS("g08"), "", True)
                Elemento.g09 = Nz(SqlRS("g09"), "", True)
                Elemento.g10 = Nz(SqlRS("g10"), "", True)
                Elemento.g11 = Nz(SqlRS("g11"), "", True)
                Elemento.g12 = Nz(SqlRS("g12"), "", True)
                Elemento.g13 = Nz(SqlRS("g13"), "", True)
                Elemento.g14 = Nz(SqlRS("g14"), "", True)
                Elemento.g15 = Nz(SqlRS("g15"), "", True)
                Elemento.g16 = Nz(SqlRS("g16"), "", True)
                Elemento.g17 = Nz(SqlRS("g17"), "", True)
                Elemento.g18 = Nz(SqlRS("g18"), "", True)
                Elemento.g19 = Nz(SqlRS("g19"), "", True)
                Elemento.g20 = Nz(SqlRS("g20"), "", True)
                Elemento.g21 = Nz(SqlRS("g21"), "", True)
                Elemento.g22 = Nz(SqlRS("g22"), "", True)
                Elemento.g23 = Nz(SqlRS("g23"), "", True)
                Elemento.g24 = Nz(SqlRS("g24"), "", True)
                Elemento.g25 = Nz(SqlRS("g25"), "", True)
                Elemento.g26 = Nz(SqlRS("g26"), "", True)
                Elemento.g27 = Nz(SqlRS("g27"), "", True)
                Elemento.g28 = Nz(SqlRS("g28"), "", True)
                Elemento.g29 = Nz(SqlRS("g29"), "", True)
                Elemento.g30 = Nz(SqlRS("g30"), "", True)
                Elemento.g31 = Nz(SqlRS("g31"), "", True)

                Elemento.Cofi = Nz(SqlRS("Cofi"), "", True)
                Elemento.Blocco = Nz(SqlRS("Blocco"), False, True)

                Elemento.Descrizione = Nz(SqlRS("Descrizione"), "", True)

                Elemento.TipoCausale = Nz(SqlRS("Tipo"), "", True)
                Elemento.TipoCopertura = Nz(SqlRS("TipoCopertura"), "", True)

                L_GesPresenzeLU.Add(Elemento)
            Loop

        Catch ex As Exception
            ' Errors are recorded here, not rethrown, so a caller must check ListaErrori to tell
            ' an empty result from a failed load.
            ListaErrori.Add(ex.Message & " in CaricaGesPresenzeLU of cls_PesPresenzeLU")

        Finally
            ' Closing in Finally releases the reader on both success and error; the check covers
            ' the case where SqlRS was never assigned.
            If SqlRS IsNot Nothing Then SqlRS.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Loads one employee's rows for the CodErogante and Peri, keeping only causal codes that link
    ''' through Evento to a Z_TabCIG row with NoTicket = 1. Because the join to Z_TabCIG is INNER,
    ''' codes with no Z_TabCIG row are excluded. There is no ORDER BY, and TipoCausale and
    ''' TipoCopertura are not read.
    ''' </summary>
    Public Sub CaricaGesPresenzeLU(ByVal CodErogante As Integer, ByVal PeriodoPresenze As String,
                                   ByVal CodDipendente As Integer)

        Dim Elemento As New T_GesPresenzeLU
        Dim SqlRS As SqlDataReader = Nothing

        Try


            ' SELECT * over three tables returns repeated column names such as CodErogante and
            ' Codi. Reading by name takes the first match, and the join conditions make those
            ' copies equal.
            Dim sSQL As String = "SELECT * " &
                  " FROM P_TabCauPre INNER JOIN " &
                  " P_GesPresenzeLU ON P_TabCauPre.CodErogante = P_GesPresenzeLU.CodErogante AND P_TabCauPre.Codi = P_GesPresenzeLU.Codi INNER JOIN " &
                  " Z_TabCIG ON P_TabCauPre.CodErogante = Z_TabCIG.CodErogante AND P_TabCauPre.Evento = Z_TabCIG.IDCIG" &
                  " WHERE (P_TabCauPre.CodErogante = " & CodErogante & ")" &
                  " AND (P_GesPresenzeLU.Peri = '" & Replace(PeriodoPresenze, "'", "''") & "') " &
                  " AND (P_GesPresenzeLU.CodDipendente = " & CodDipendente & ")" &
                  " AND (Z_TabCIG.NoTicket = 1) "

            L_GesPresenzeLU.Clear()

            EseguiSQLRS(sSQL, SqlRS, GlobEro.CreateCommand)

            ' The same Elemento is refilled on each pass. Every field assigned below is
            ' overwritten on every row, so no value carries over from one row to the next.
            Do While SqlRS.Read
                Elemento.CodErogante = SqlRS("CodErogante")
                Elemento.Peri = SqlRS("Peri")
                Elemento.CodDipendente = SqlRS("CodDipendente")
                Elemento.Codi = SqlRS("Codi")

                Elemento.tvmor = Nz(SqlRS("tVmor"), 0, True)
                Elemento.tvmgg = Nz(SqlRS("tVmgg"), 0, True)

                Elemento.g01 = Nz(SqlRS("g01"), "", True)
                Elemento.g02 = Nz(SqlRS("g02"), "", True)
                Elemento.g03 = Nz(SqlRS("g03"), "", True)
                Elemento.g04 = Nz(SqlRS("g04"), "", True)
                Elemento.g05 = Nz(SqlRS("g05"), "", True)
                Elemento.g06 = Nz(SqlRS("g06"), "", True)
                Elemento.g07 = Nz(SqlRS("g07"), "", True)
                Elemento.g08 = Nz(SqlRS("g08"), "", True)
                Elemento.g09 = Nz(SqlRS("g09"), "", True)
                Elemento.g10 = Nz(SqlRS("g10"), "", True)
                Elemento.g11 = Nz(SqlRS("g11"), "", True)
                Elemento.g12 = Nz(SqlRS("g12"), "", True)
                Elemento.g13 = Nz(SqlRS("g13"), "", True)
                Elemento.g14 = Nz(SqlRS("g14"), "", True)
                Elemento.g15 = Nz(SqlRS("g15"), "", True)
                Elemento.g16 = Nz(SqlRS("g16"), "", True)
                Elemento.g17 = Nz(SqlRS("g17"), "", True)
                Elemento.g18 = Nz(SqlRS("g18"), "", True)
                Elemento.g19 = Nz(SqlRS("g19"), "", True)
                Elemento.g20 = Nz(SqlRS("g20"), "", True)
                Elemento.g21 = Nz(SqlRS("g21"), "", True)
                Elemento.g22 = Nz(SqlRS("g22"), "", True)
                Elemento.g23 = Nz(SqlRS("g23"), "", True)
                Elemento.g24 = Nz(SqlRS("g24"), "", True)
                Elemento.g25 = Nz(SqlRS("g25"), "", True)
                Elemento.g26 = Nz(SqlRS("g26"), "", True)
                Elemento.g27 = Nz(SqlRS("g27"), "", True)
                Elemento.g28 = Nz(SqlRS("g28"), "", True)
                Elemento.g29 = Nz(SqlRS("g29"), "", True)
                Elemento.g30 = Nz(SqlRS("g30"), "", True)
                Elemento.g31 = Nz(SqlRS("g31"), "", True)

                Elemento.Cofi = Nz(SqlRS("Cofi"), "", True)
                Elemento.Blocco = Nz(SqlRS("Blocco"), False, True)

                Elemento.Descrizione = Nz(SqlRS("Descrizione"), "", True)

                L_GesPresenzeLU.Add(Elemento)
            Loop

        Catch ex As Exception
            ' The _2 suffix distinguishes this overload's entries in ListaErrori from those of the
            ' other two.
            ListaErrori.Add(ex.Message & " in CaricaGesPresenzeLU_2 of cls_PesPresenzeLU")

        Finally
            If SqlRS IsNot Nothing Then SqlRS.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Loads one employee's rows for the CodErogante and Peri, keeping causal codes whose Cagg is
    ''' not 'CIG' and whose Codi is neither CausaleGGLavorato nor CausaleTipoCopertura. It also
    ''' keeps only codes whose NoTicket is not 1, which makes this overload the counterpart of the
    ''' three-argument one on the NoTicket test.
    ''' </summary>
    Public Sub CaricaGesPresenzeLU(ByVal CodErogante As Integer, ByVal PeriodoPresenze As String,
                                   ByVal CodDipendente As Integer, ByVal CausaleGGLavorato As Integer, ByVal CausaleTipoCopertura As Integer)

        Dim Elemento As New T_GesPresenzeLU
        Dim SqlRS As SqlDataReader = Nothing

        Try

            Dim sSQL As String = "SELECT * "
            sSQL += " FROM P_TabCauPre INNER JOIN "
            ' The LEFT OUTER JOIN keeps causal codes that have no Z_TabCIG row; their Z_TabCIG
            ' columns come back NULL.
            sSQL += " P_GesPresenzeLU ON P_TabCauPre.CodErogante = P_GesPresenzeLU.CodErogante AND P_TabCauPre.Codi = P_GesPresenzeLU.Codi LEFT OUTER JOIN "
            sSQL += " Z_TabCIG ON P_TabCauPre.CodErogante = Z_TabCIG.CodErogante AND P_TabCauPre.Evento = Z_TabCIG.IDCIG "
            sSQL += " WHERE (P_TabCauPre.CodErogante = " & CodErogante & ")"
            sSQL += " AND (P_GesPresenzeLU.Peri = '" & Replace(PeriodoPresenze, "'", "''") & "') "
            sSQL += " AND (P_GesPresenzeLU.CodDipendente = " & CodDipendente & ")"
            ' For example, CausaleGGLavorato 1 and CausaleTipoCopertura 2 produce NOT IN (1,2). In
            ' SQL a NULL Cagg fails the <> test, so rows with a NULL Cagg are dropped as well.
            sSQL += " AND (P_TabCauPre.Cagg <> 'CIG') AND (P_TabCauPre.Codi NOT IN (" & CausaleGGLavorato & "," & CausaleTipoCopertura & "))"
            ' ISNULL turns the missing NoTicket of an unmatched causal code into 0. As a result,
            ' rows with no Z_TabCIG match pass this filter together with those whose NoTicket is
            ' 0.
            sSQL += " AND (ISNULL(Z_TabCIG.NoTicket,0) = 0)"

            L_GesPresenzeLU.Clear()

            EseguiSQLRS(sSQL, SqlRS, GlobEro.CreateCommand)

            Do While SqlRS.Read
                ' As in the other overloads, these key columns are read without Nz, so a NULL in
                ' any of them ends the load through the Catch.
                Elemento.CodErogante = SqlRS("CodErogante")
                Elemento.Peri = SqlRS("Peri")
                Elemento.CodDipendente = SqlRS("CodDipendente")
                Elemento.Codi = SqlRS("Codi")

                Elemento.tvmor = Nz(SqlRS("tVmor"), 0, True)
                Elemento.tvmgg = Nz(SqlRS("tVmgg"), 0, True)

                Elemento.g01 = Nz(SqlRS("g01"), "", True)
                Elemento.g02 = Nz(SqlRS("g02"), "", True)
                Elemento.g03 = Nz(SqlRS("g03"), "", True)
                Elemento.g04 = Nz(SqlRS("g04"), "", True)
                Elemento.g05 = Nz(SqlRS("g05"), "", True)
                Elemento.g06 = Nz(SqlRS("g06"), "", True)
                Elemento.g07 = Nz(SqlRS("g07"), "", True)
                Elemento.g08 = Nz(SqlRS("g08"), "", True)
                Elemento.g09 = Nz(SqlRS("g09"), "", True)
                Elemento.g10 = Nz(SqlRS("g10"), "", True)
                Elemento.g11 = Nz(SqlRS("g11"), "", True)
                Elemento.g12 = Nz(SqlRS("g12"), "", True)
                Elemento.g13 = Nz(SqlRS("g13"), "", True)
                Elemento.g14 = Nz(SqlRS("g14"), "", True)
                Elemento.g15 = Nz(SqlRS("g15"), "", True)
                Elemento.g16 = Nz(SqlRS("g16"), "", True)
                Elemento.g17 = Nz(SqlRS("g17"), "", True)
                Elemento.g18 = Nz(SqlRS("g18"), "", True)
                Elemento.g19 = Nz(SqlRS("g19"), "", True)
                Elemento.g20 = Nz(SqlRS("g20"), "", True)
                Elemento.g21 = Nz(SqlRS("g21"), "", True)
                Elemento.g22 = Nz(SqlRS("g22"), "", True)
                Elemento.g23 = Nz(SqlRS("g23"), "", True)
                Elemento.g24 = Nz(SqlRS("g24"), "", True)
                Elemento.g25 = Nz(SqlRS("g25"), "", True)
                Elemento.g26 = Nz(SqlRS("g26"), "", True)
                Elemento.g27 = Nz(SqlRS("g27"), "", True)
                Elemento.g28 = Nz(SqlRS("g28"), "", True)
                Elemento.g29 = Nz(SqlRS("g29"), "", True)
                Elemento.g30 = Nz(SqlRS("g30"), "", True)
                Elemento.g31 = Nz(SqlRS("g31"), "", True)

                Elemento.Cofi = Nz(SqlRS("Cofi"), "", True)
                Elemento.Blocco = Nz(SqlRS("Blocco"), False, True)

                Elemento.Descrizione = Nz(SqlRS("Descrizione"), "", True)

                L_GesPresenzeLU.Add(Elemento)
            Loop

        Catch ex As Exception
            ListaErrori.Add(ex.Message & " in CaricaGesPresenzeLU_3 of cls_PesPresenzeLU")

        Finally
            If SqlRS IsNot Nothing Then SqlRS.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the field of Elemento named by NomeCampo, boxed as Object, for callers that choose
    ''' columns by name. Names must match the Case labels as written, for example lowercase tvmor
    ''' rather than the column spelling tVmor. Any other name, including TipoCausale and
    ''' TipoCopertura, returns Nothing.
    ''' </summary>
    Public Function ValoreCampo(ByVal Elemento As T_GesPresenzeLU, ByVal NomeCampo As String) As Object

        Dim ValoreReturn As Object = Nothing

        Select Case NomeCampo
            Case "CodErogante"
                ValoreReturn = Elemento.CodErogante

            Case "Peri"
                ValoreReturn = Elemento.Peri

            Case "CodDipendente"
                ValoreReturn = Elemento.CodDipendente

            Case "Codi"
                ValoreReturn = Elemento.Codi

            Case "tvmor"
                ' Numeric and Boolean fields are returned boxed and unchanged.
                ValoreReturn = Elemento.tvmor

            Case "tvmgg"
                ValoreReturn = Elemento.tvmgg

            Case "g01"
                ' Trim needs a non-Nothing string, so an Elemento built by hand with these fields
                ' unset throws here instead of returning Nothing.
                ValoreReturn = Elemento.g01.Trim

            Case "g02"
                ValoreReturn = Elemento.g02.Trim

            Case "g03"
                ValoreReturn = Elemento.g03.Trim

            Case "g04"
                ValoreReturn = Elemento.g04.Trim

            Case "g05"
                ValoreReturn = Elemento.g05.Trim

            Case "g06"
                ValoreReturn = Elemento.g06.Trim

            Case "g07"
                ValoreReturn = Elemento.g07.Trim

            Case "g08"
                ValoreReturn = Elemento.g08.Trim

            Case "g09"
                ValoreReturn = Elemento.g09.Trim

            Case "g10"
                ValoreReturn = Elemento.g10.Trim

            Case "g11"
                ValoreReturn = Elemento.g11.Trim

            Case "g12"
                ValoreReturn = Elemento.g12.Trim

            Case "g13"
                ValoreReturn = Elemento.g13.Trim

            Case "g14"
                ValoreReturn = Elemento.g14.Trim

            Case "g15"
                ValoreReturn = Elemento.g15.Trim

            Case "g16"
                ValoreReturn = Elemento.g16.Trim

            Case "g17"
                ValoreReturn = Elemento.g17.Trim

            Case "g18"
                ValoreReturn = Elemento.g18.Trim

            Case "g19"
                ValoreReturn = Elemento.g19.Trim

            Case "g20"
                ValoreReturn = Elemento.g20.Trim

            Case "g21"
                ValoreReturn = Elemento.g21.Trim

            Case "g22"
                ValoreReturn = Elemento.g22.Trim

            Case "g23"
                ValoreReturn = Elemento.g23.Trim

            Case "g24"
                ValoreReturn = Elemento.g24.Trim

            Case "g25"
                ValoreReturn = Elemento.g25.Trim

            Case "g26"
                ValoreReturn = Elemento.g26.Trim

            Case "g27"
                ValoreReturn = Elemento.g27.Trim

            Case "g28"
                ValoreReturn = Elemento.g28.Trim

            Case "g29"
                ValoreReturn = Elemento.g29.Trim

            Case "g30"
                ValoreReturn = Elemento.g30.Trim

            Case "g31"
                ValoreReturn = Elemento.g31.Trim

            Case "Cofi"
                ValoreReturn = Elemento.Cofi.Trim

            Case "Blocco"
                ValoreReturn = Elemento.Blocco

            Case "Descrizione"
                ValoreReturn = Elemento.Descrizione.Trim

        End Select

        ' When NomeCampo matches no Case, this returns the initial Nothing.
        Return ValoreReturn

    End Function
End Class
