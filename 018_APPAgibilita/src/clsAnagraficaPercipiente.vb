Imports System.Data.SqlClient
Imports RenvoLin.UtilDatabase

Public Class clsAnagraficaPercipiente
    ''' <summary>
    ''' Holds the reader opened by the last Init. It stays open for Recordset and Field until the
    ''' next Init closes it.
    ''' </summary>
    Private WithEvents rs As SqlDataReader
    Private cnRS As SqlConnection
    Public ReadOnly Property Recordset As SqlDataReader
        Get
            Return rs
        End Get
    End Property
    'metodo che permette di accedere ai campi della riga corrente da fuori della classe 
    Default Public ReadOnly Property Field(ByVal Campo As String) As Object
        Get
            ' Reads column Campo from the reader's current row, so Read must already have been
            ' called on Recordset.
            Field = rs.Item(Campo)
        End Get
    End Property
    ''' <summary>
    ''' Builds a SELECT on z_AnaDP filtered by erogante, and by percipiente when Percipiente is not
    ''' 0. It then ANDs in any extra condition text, sorts by Ordinamento and keeps the first nrec
    ''' rows when nrec is not 0. Errors only show a message box.
    ''' </summary>
    Public Sub Init(ByVal Erogante As Integer, Optional ByVal Percipiente As Integer = 0,
                    Optional ByVal Ordinamento As Integer = 0, Optional ByVal parametri As String = "",
                    Optional nrec As Integer = 0)

        Dim stSQL As String = ""
        ' The earlier reader and its connection are closed first, because each call opens a fresh
        ' connection through GetSQLcn.
        If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        If cnRS IsNot Nothing Then cnRS.Close()
        Dim cmd As SqlCommand = GetSQLcn(GlobConnString).CreateCommand
        cnRS = cmd.Connection
        Try
            Select Case Percipiente
                Case 0
                    stSQL &= " WHERE CodErogante =" & Erogante
                Case Else
                    stSQL &= " WHERE CodErogante =" & Erogante & " AND CodDipendente = " & Percipiente
            End Select
            If parametri <> "" Then
                If stSQL <> "" Then
                    stSQL &= " AND " & parametri
                Else
                    stSQL = " WHERE " & parametri
                End If
            End If
            ' Values other than 0, 1 and 2 add no ORDER BY.
            Select Case Ordinamento
                Case 0 'ordinamento per Codice Percipiente 
                    stSQL &= " ORDER BY CodDipendente"
                Case 1 'ordinamento per cognome nome
                    stSQL &= " ORDER BY Cogd, Nomd"
                Case 2 'ordinamento per cognome nome codice
                    stSQL &= " ORDER BY Cogd, Nomd, CodDipendente"
            End Select
            If nrec <> 0 Then
                ' cono joins the trimmed surname and name with one space and trims the result, so
                ' surname "ABC" with a null name gives "ABC", not "ABC ".
                stSQL = "SELECT TOP " & nrec & " *, ltrim(rtrim(ltrim(rtrim(isnull(cogd,''))) + ' ' + ltrim(rtrim(isnull(nomd,''))))) as cono" &
                    " " & "FROM z_AnaDP " & stSQL
            Else
                stSQL = "SELECT *, ltrim(rtrim(ltrim(rtrim(isnull(cogd,''))) + ' ' + ltrim(rtrim(isnull(nomd,''))))) as cono" &
                    " FROM z_AnaDP " & stSQL
            End If
            EseguiSQLRS(stSQL, rs, cmd)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure Init of clsAnagraficaEroganti")
        End Try
    End Sub
    ''' <summary>
    ''' Only builds the EXEC text for IN_Percipiente, with the current user's name passed through
    ''' Utilità.MyInstr; running it is left to the caller.
    ''' </summary>
    Public Function CreaPercipienteStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As String
        CreaPercipienteStringa = ""
        Try
            CreaPercipienteStringa = "EXEC IN_Percipiente " & CodErogante & ", " & CodPercipiente _
                                       & ", '" & APWUtility.Utilità.MyInstr(GlobUtente.name) & "'"
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure CreaPercipienteStringa of clsAnagraficaPercipiente")
        End Try
    End Function
    ''' <summary>
    ''' Reuses Init, so it replaces any earlier reader and leaves a new one open, positioned before
    ''' the matching row.
    ''' </summary>
    Public Function TestaEsistenzaPercipiente(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As Boolean
        TestaEsistenzaPercipiente = False
        Try
            Init(CodErogante, CodPercipiente)
            If Recordset.HasRows Then
                TestaEsistenzaPercipiente = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure TestaEsistenzaErogante of clsAnagraficaEroganti")
        End Try
    End Function
    Public Function EliminaPercipienteStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer) As String
        EliminaPercipienteStringa = ""
        Try
            ' Returns the command text without running it.
            EliminaPercipienteStringa = "EXEC DE_Percipiente " & CodErogante & ", " & CodPercipiente
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure EliminaPercipienteStringa of clsAnagraficaPercipiente")
        End Try
    End Function
    ''' <summary>
    ''' Builds an UPDATE of the z_AnaDP column named by TDP.Campo for one percipiente. When Tipo is
    ''' unrecognised or valore fails its check, no SET is added, and the empty result means there is
    ''' nothing to run.
    ''' </summary>
    Public Function UpdateDPAnagraficaStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer,
                                              ByVal TDP As clsCampiDP.T_CampiDP, ByVal valore As String) As String
        Dim stSQL As String = ""

        Try
            Select Case TDP.Tipo
                Case "TN" 'numerico
                    If IsNumeric(valore) Then
                        ' Numeric values are still written as a quoted string, cut to TDP.Lung
                        ' characters with single quotes doubled.
                        stSQL &= " SET " & TDP.Campo & " = '" & Replace(Left(valore, TDP.Lung), "'", "''") & "' "
                    End If
                Case "TX", "TM" 'carattere
                    ' Text is appended to the current value after a space, then the whole is
                    ' left-trimmed and cut to Lung. For example, existing "AB", valore "CD" and
                    ' Lung 4 give "AB C"; with a null current value only "CD" remains.
                    stSQL &= " SET " & TDP.Campo & " = SUBSTRING(LTRIM(RTRIM(ISNULL(" & TDP.Campo & ",'')) + ' ' + '" & APWUtility.Utilità.MyInstr(valore) & "'), 1, " & TDP.Lung & ")"
                Case "CF" 'codice fiscale
                    stSQL &= " SET " & TDP.Campo & " = '" & Replace(Left(valore, TDP.Lung), "'", "''") & "' "
                Case "SN" 'flag
                    ' Only whole tokens between bars match, so "SI" or an empty value matches
                    ' neither list and adds no SET.
                    If InStr("|S|Y|VERO|TRUE|1|", "|" & valore.ToUpper & "|") Then stSQL &= " SET " & TDP.Campo & " = 1 "
                    If InStr("|N|FALSO|FALSE|0|", "|" & valore.ToUpper & "|") Then stSQL &= " SET " & TDP.Campo & " = 0 "
                Case "DT" 'data
                    If IsDate(valore) Then stSQL &= " SET " & TDP.Campo & " = '" & Replace(Left(valore, TDP.Lung), "'", "''") & "' "
            End Select
            If stSQL <> "" Then
                stSQL = "UPDATE Z_AnaDP " & stSQL
                stSQL &= " WHERE CodErogante = " & CodErogante &
                            " AND CodDipendente = " & CodPercipiente
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure UpdateDPAnagraficaStringa of clsAnagraficaPercipiente")
        End Try
        UpdateDPAnagraficaStringa = stSQL
    End Function
End Class
