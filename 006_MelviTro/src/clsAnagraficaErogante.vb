Imports SyriVio.Models
Imports FeniceUCCore
Imports APWUtilityCore
Imports Microsoft.EntityFrameworkCore

''' <summary>
''' Keeps a connection string and user name for working with erogante records. The lookup methods
''' each open and dispose their own context. CreaErogante runs on a context the caller passes in.
''' Every method catches its exceptions, reports them through StampaErr and returns a default value.
''' </summary>
Public Class clsAnagraficaErogante

    Private Parametri As SParametri

    ''' <summary>
    ''' Filled once by the constructor. ConnStringLav opens the contexts used for lookups, and
    ''' UserName is passed to the stored procedures.
    ''' </summary>
    Private Structure SParametri
        Dim ConnStringLav As String
        Dim UserName As String
    End Structure

    ''' <summary>
    ''' When UserName is omitted it is an empty string, so the procedures receive '' as the user.
    ''' </summary>
    Public Sub New(ConnStringLav As String, Optional UserName As String = "")
        Parametri.ConnStringLav = ConnStringLav
        Parametri.UserName = UserName
    End Sub

    ''' <summary>
    ''' Crea l'erogante tramite la procedura IN_Erogante
    ''' </summary>
    Public Function CreaErogante(CodEroganteNew As Integer, CodEroganteProvenienza As Integer, VersioneAPP As String, ByVal dc As SyriVio.APWCORRENTEContext) As Integer
        ' Starts at 0, so the caller gets 0 when the call throws. Otherwise it gets whatever count
        ' ExecuteSqlRaw reports for the procedure.
        Dim i As Integer = 0
        Try
            Dim p0 As New Microsoft.Data.SqlClient.SqlParameter("@Erog", CodEroganteNew)
            Dim p1 As New Microsoft.Data.SqlClient.SqlParameter("@EroP", CodEroganteProvenienza)
            Dim p2 As New Microsoft.Data.SqlClient.SqlParameter("@Versione", VersioneAPP)
            Dim p3 As New Microsoft.Data.SqlClient.SqlParameter("@Utente", Parametri.UserName)
            ' Runs on the caller's context, so the caller owns its lifetime and any transaction
            ' open on it. Values travel as named parameters, not as concatenated text.
            i = dc.Database.ExecuteSqlRaw("EXEC IN_Erogante @Erog, @EroP, @Versione, @Utente", p0, p1, p2, p3)
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure CreaErogante of clsAnagraficaErogante", "", "")
        End Try
        Return i
    End Function

    ''' <summary>
    ''' Returns EXEC text for the caller to run. The source erogante is fixed at 0 and the version
    ''' is always '' because sVersione is never assigned. For example, code 12 gives "EXEC
    ''' IN_Erogante 12, 0, '', '&lt;user&gt;'", with the user passed through MyInstr.
    ''' </summary>
    Public Function CreaEroganteStringa(CodErogante As Integer) As String
        Dim s As String = String.Empty
        Dim sVersione As String = String.Empty
        Try
            s = "EXEC IN_Erogante " & CodErogante & ", 0, '" & sVersione & "', '" & MyInstr(Parametri.UserName) & "'"
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure CreaEroganteStringa of clsAnagraficaErogante", "", "")
        End Try
        Return s
    End Function

    Public Function TestaEsistenzaErogante(CodErogante As Integer) As Boolean
        Dim b As Boolean = False
        Try
            Using dc = New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' Find looks the record up by primary key after a narrowing to Short. A code
                ' outside -32768..32767 throws an OverflowException, which is caught, so the
                ' method returns False.
                b = Not IsNothing(dc.GAnaErogs.Find(CShort(CodErogante)))
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure TestaEsistenzaErogante of clsAnagraficaErogante", "", "")
        End Try
        Return b
    End Function

    Public Function CaricaErogante(CodErogante As Integer) As GAnaErog
        Dim oErogante As New GAnaErog()
        Try
            Using dc = New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' FirstOrDefault yields Nothing when no row matches. The empty object created
                ' above is therefore never returned: the result is either the matching row or
                ' Nothing.
                oErogante = dc.GAnaErogs.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErogante))
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure CaricaErogante of clsAnagraficaErogante", "", "")
            oErogante = Nothing
        End Try
        Return oErogante
    End Function

    Public Function CaricaErogante2(CodErogante As Integer) As GAnaErog2
        Dim oErogante As New GAnaErog2()
        Try
            Using dc = New SyriVio.APWCORRENTEContext(Parametri.ConnStringLav)
                ' Unlike CaricaErogante, the catch block does not reset the result. An error
                ' before the assignment returns an empty GAnaErog2, while a missing row returns
                ' Nothing.
                oErogante = dc.GAnaErog2s.FirstOrDefault(Function(x) x.CodErogante.Equals(CodErogante))
            End Using
        Catch ex As Exception
            StampaErr(0, ex.Message & " in procedure CaricaErogante2 of clsAnagraficaErogante", "", "")
        End Try
        Return oErogante
    End Function

End Class
