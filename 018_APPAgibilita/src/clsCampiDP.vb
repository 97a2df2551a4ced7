Imports System.Data.SqlClient
Imports RenvoLin.UtilDatabase
Public Class clsCampiDP
    ''' <summary>
    ''' Filled once by the constructor: general rows from APWGEN..T_CampiDP first, then the
    ''' erogante's own rows. CercaDP searches the list in that order.
    ''' </summary>
    Private ListaDP As New List(Of T_CampiDP)
    Public Structure T_CampiDP
        Dim IDDP As Integer
        Dim Deco As String
        Dim Campo As String
        Dim Tipo As String
        Dim Lung As Integer
    End Structure
    ''' <summary>
    ''' Loads both tables into ListaDP. A failure closes the current reader, shows a message and
    ''' leaves the list holding whatever was added so far.
    ''' </summary>
    Public Sub New()
        Dim rs As SqlDataReader = Nothing
        Dim row As T_CampiDP
        Try
            rs = CreaRecordset("Select * From APWGEN..T_CampiDP")
            While rs.Read
                row.IDDP = rs!IDDP
                row.Deco = rs!Deco
                row.Campo = rs!Campo
                row.Tipo = rs!Tipo
                row.Lung = rs!Lung
                ' T_CampiDP is a structure, so Add stores a copy, and reusing row on the next pass
                ' leaves earlier entries unchanged.
                ListaDP.Add(row)
            End While
            rs.Close()
            ' CodErogante is not a parameter of New, so the filter uses whatever CodErogante is in
            ' scope for the class.
            rs = CreaRecordset("Select * From Z_CampiDP WHERE CodErogante=" & CodErogante)
            While rs.Read
                ' row is reset here, so these entries keep Campo as Nothing and Lung as 0.
                row = New T_CampiDP
                row.IDDP = rs!IDDP
                row.Deco = APWUtility.Utilità.Nz(rs!Deco, "", True)
                ' Tipo follows the IDDP range: below 250 is "C", 250–299 is "D" and 300–2000 is
                ' "N". Above that, the column's value is used, or "N" when it is null. For
                ' example, IDDP 275 gives "D".
                Select Case row.IDDP
                    Case Is < 250
                        row.Tipo = "C"
                    Case Is < 300
                        row.Tipo = "D"
                    Case Is <= 2000
                        row.Tipo = "N"
                    Case Else
                        row.Tipo = APWUtility.Utilità.Nz(rs!Tipo, "N", True)
                End Select
                ListaDP.Add(row)
            End While
            rs.Close()
        Catch ex As Exception
            If rs IsNot Nothing Then rs.Close()
            MsgBox(ex.Message & vbCrLf & "in CaricaTCampiDP of clsCampiDP", vbExclamation)
        End Try
    End Sub

    Public Function CercaDP(ByVal DP As Integer) As T_CampiDP
        ' List.Find returns the first match, so a general row hides an erogante row with the same
        ' IDDP. When nothing matches, it returns a default structure with IDDP 0.
        Return ListaDP.Find(Function(x) x.IDDP.Equals(DP))
    End Function

    Public Function CaricaDescrizioni(ByVal DP As Integer) As String
        CaricaDescrizioni = ""
        Try
            Dim campo As T_CampiDP = CercaDP(DP)
            ' IDDP 0 is CercaDP's not-found result, which leaves the description empty.
            If campo.IDDP <> 0 Then
                CaricaDescrizioni = campo.Deco
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaDescrizioni of clsCampiDP", vbExclamation)
        End Try
    End Function
    Private Function CreaRecordset(ByVal stsql As String) As SqlDataReader
        CreaRecordset = Nothing
        ' Each call opens its own connection through GetSQLcn and returns the open reader; the
        ' constructor closes each one before the next query.
        Dim cmd As SqlCommand = GetSQLcn(GlobConnString).CreateCommand
        Try
            EseguiSQLRS(stsql, CreaRecordset, cmd)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CreaRecordset of clsCampiDP", vbExclamation)
        End Try
    End Function

    'Caricamento della Tabella dei Campi DP del Modello APGEN
    Public Function CaricaTCampiDP(Optional DP As Integer = 0) As SqlDataReader
        Dim stsql As String
        CaricaTCampiDP = Nothing
        Try
            stsql = " Select * "
            stsql &= "From APWGEN..T_CampiDP "
            ' A DP of 0 or less returns every row.
            If DP > 0 Then
                stsql = stsql & "WHERE IDDP = " & DP
            End If
            CaricaTCampiDP = CreaRecordset(stsql)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaTCampiDP of clsCampiDP", vbExclamation)
        End Try
    End Function
    'Caricamento della Tabella dei Cmapi DP del singolo Ente del modello APGEN
    Public Function CaricaZCampiDP(ByVal CodErogante As Integer, Optional ByVal DP As Integer = 0) As SqlDataReader
        Dim stsql As String
        CaricaZCampiDP = Nothing
        Try
            stsql = " SELECT * FROM Z_CampiDP "
            stsql = stsql & " WHERE CodErogante = " & CodErogante
            ' As in CaricaTCampiDP, a DP above 0 narrows the result to that single field.
            If DP > 0 Then
                stsql = stsql & "AND IDDP = " & DP
            End If
            CaricaZCampiDP = CreaRecordset(stsql)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in CaricaZCampiDP of clsCampiDP", vbExclamation)
        End Try
    End Function

    'INSERIMENTO DETTAGLIO PERSONALIZZATO da tabella Z_TestiDP_Per
    Public Function InserisciDPStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer,
                                      ByVal DP As Integer, ByVal valore As String) As String
        InserisciDPStringa = ""
        Try
            InserisciDPStringa = "INSERT INTO Z_TestiDP_Per " &
                    "(CodErogante, CodDipendente, CodDP, ValoreDP) " &
                    "VALUES ("
            ' Single quotes in the text are doubled so the value stays one SQL literal.
            InserisciDPStringa &= CodErogante & ", " &
                                    CodPercipiente & ", " &
                                    DP & ", '" &
                                    Replace(valore, "'", "''") & "')"
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure InserisciDPStringa of clsCampiDP", vbExclamation)
        End Try
    End Function

    'INSERIMENTO DETTAGLIO PERSONALIZZATO da tabella Z_NumDP_Per
    Public Function InserisciDPStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer,
                                      ByVal DP As Integer, ByVal valore As Double) As String
        ' This overload is picked when valore is a Double. It writes the same columns into
        ' Z_NumDP_Per, with the number formatted by Utilità.PuntoToVirgola rather than quoted.
        InserisciDPStringa = ""
        Try
            InserisciDPStringa = "INSERT INTO Z_NumDP_Per " &
                    "(CodErogante, CodDipendente, CodDP, ValoreDP) " &
                    "VALUES ("
            InserisciDPStringa &= CodErogante & ", " &
                                    CodPercipiente & ", " &
                                    DP & ", " &
                                    APWUtility.Utilità.PuntoToVirgola(valore, True) & ")"

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure InserisciDPStringa of clsCampiDP", vbExclamation)
        End Try
    End Function
End Class
