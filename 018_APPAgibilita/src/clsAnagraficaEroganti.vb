' The employer registry (G_AnaErog) read through a recordset, written because it was not in the
' project: clsAnagraficaPercipiente was made from it (its messages still name this class) and shows
' its shape. Init reads the employer, Field gives a column of the current row. RenvoLin's
' clsAnagraficaEroganti (typed DataSet, New(conn, erog)) is another class of the same name: this one
' reads through the program's connection (GlobConnString) as the other cls* of this program do.
Imports System.Data.SqlClient
Imports RenvoLin.UtilDatabase

Public Class clsAnagraficaEroganti
    Private rs As SqlDataReader

    Default Public ReadOnly Property Field(ByVal Campo As String) As Object
        Get
            Field = rs.Item(Campo)
        End Get
    End Property

    ''' <summary>
    ''' Reads the employer (0: all of them, by code or, with Ordinamento 1, by name), with the
    ''' extra filter Parametri and, for a historic archive, the period AnnoMese; moves to the first
    ''' row. False when there is none.
    ''' </summary>
    Public Function Init(ByVal Erogante As Integer, Optional ByVal Ordinamento As Integer = 0,
                         Optional ByVal Parametri As String = "", Optional ByVal PeriodoStorico As String = "") As Boolean
        Dim cmd As SqlCommand = GetSQLcn(GlobConnString).CreateCommand
        Dim stSQL As String = "SELECT * FROM G_AnaErog WHERE 1 = 1"
        Init = False
        Try
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            If Erogante <> 0 Then
                stSQL &= " AND CodErogante = @CodErogante"
                cmd.Parameters.AddWithValue("@CodErogante", Erogante)
            End If
            If Parametri <> "" Then stSQL &= " AND " & Parametri
            If PeriodoStorico <> "" Then
                stSQL &= " AND AnnoMese = @AnnoMese"
                cmd.Parameters.AddWithValue("@AnnoMese", PeriodoStorico)
            End If
            Select Case Ordinamento
                Case 1 'ordinamento per ragione sociale
                    stSQL &= " ORDER BY Rags"
                Case Else
                    stSQL &= " ORDER BY CodErogante"
            End Select
            cmd.CommandText = stSQL
            rs = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Init = rs.Read
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure Init of clsAnagraficaEroganti")
        End Try
    End Function

    Public Function TestaEsistenzaErogante(ByVal CodErogante As Integer) As Boolean
        TestaEsistenzaErogante = Init(CodErogante)
        If rs IsNot Nothing Then rs.Close()
    End Function

    Public Function CreaEroganteStringa(ByVal CodErogante As Integer) As String
        CreaEroganteStringa = ""
        Try
            CreaEroganteStringa = "EXEC IN_Erogante " & CodErogante & ", 0, '" & APWUtility.Utilità.MyInstr(VersioneProgrammaAPP) _
                                       & "', '" & APWUtility.Utilità.MyInstr(GlobUtente.name) & "'"
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in procedure CreaEroganteStringa of clsAnagraficaEroganti")
        End Try
    End Function
End Class
