' Manages erogante records through Entity Framework contexts opened on the working connection
' string given to the constructor. Creation, duplication and deletion go through the stored
' procedures IN_Erogante and DE_Erogante, and each successful change is logged in the event
' register. Reads and record locks use the entity sets directly. Each public method catches its
' own exceptions, reports them through Utilità.StampaErr and returns its default value. Callers
' therefore see a failure only as 0, False, an empty or missing record, or an unchanged lock code.
Imports Microsoft.Data.SqlClient
Imports System.Threading
Imports SyriVio
Imports SyriVio.Models
Imports FeniceUCCore

Public Class clsAnagraficaErogante

    ''' <summary>
    ''' Holds the working connection string and the user name. Both are set once by the constructor
    ''' and read by the methods below.
    ''' </summary>
    Private Structure SParametri
        Dim ConnStringLav As String
        Dim UserName As String
    End Structure
    Private Parametri As SParametri

    Public Sub New(ConnStringLav As String, Optional UserName As String = "")
        With Parametri
            .ConnStringLav = ConnStringLav
            .UserName = UserName
        End With
    End Sub
    ''' <summary>
    ''' Crea un nuovo erogante
    ''' </summary>
    ''' <param name="CodEroganteNew"></param>
    ''' <param name="CodEroganteProvenienza"></param>
    ''' <returns></returns>
    Public Function CreaErogante(CodEroganteNew As Integer, CodEroganteProvenienza As Integer, VersioneAPP As String, ByVal dc As APWCORRENTEContext) As Integer
        ' Stays 0 if the call throws. Otherwise it holds the count that ExecuteSqlRaw reports for
        ' the procedure, and NuovoErogante and DuplicaErogante treat any non-zero count as
        ' success.
        CreaErogante = 0
        Try
            Dim par1 As New SqlParameter("@Erog", CodEroganteNew)
            ' NuovoErogante passes 0 here and DuplicaErogante passes the code being copied. The
            ' procedure receives it as @EroP.
            Dim par2 As New SqlParameter("@EroP", CodEroganteProvenienza)
            Dim par3 As New SqlParameter("@Versione", VersioneAPP)
            Dim par4 As New SqlParameter("@Utente", Parametri.UserName)
            ' The context belongs to the caller and is not disposed here.
            CreaErogante = dc.Database.ExecuteSqlRaw("EXEC IN_Erogante @Erog, @EroP, @Versione, @Utente", par1, par2, par3, par4)
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure CreaErogante of clsAnagraficaErogante")
        End Try
    End Function
    Public Function CreaEroganteStringa(CodErogante As Integer) As String
        CreaEroganteStringa = String.Empty
        Dim VersioneAPP As String = String.Empty
        Try
            ' Builds the same IN_Erogante call as text instead of running it, with source code 0
            ' and an empty version. The user name goes through Utilità.MyInstr before being
            ' quoted. For code 12, the text begins EXEC IN_Erogante 12, 0, ''.
            CreaEroganteStringa = "EXEC IN_Erogante " & CodErogante & ", 0, '" & VersioneAPP & "', '" & Utilità.MyInstr(Parametri.UserName) & "'"
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure CreaEroganteStringa of clsAnagraficaErogante")
        End Try
    End Function
    Public Function TestaEsistenzaErogante(CodErogante As Integer) As Boolean
        TestaEsistenzaErogante = False
        Try
            Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' Find looks up by key, checking tracked entities before querying. A read error
                ' also yields False, so False does not prove the record is absent.
                TestaEsistenzaErogante = Not IsNothing(dc.GAnaErogs.Find(CodErogante))
            End Using
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure TestaEsistenzaErogante of clsAnagraficaErogante")
        End Try
    End Function
    Public Function CaricaErogante(CodErogante As Integer) As GAnaErog
        ' When the query runs, FirstOrDefault replaces this empty instance and gives Nothing if no
        ' record has the code. The empty instance is returned only when an exception is caught.
        CaricaErogante = New GAnaErog
        Try
            Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                CaricaErogante = dc.GAnaErogs _
                        .FirstOrDefault(Function(x) x.CodErogante.Equals(CodErogante))
            End Using
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure CaricaErogante of clsAnagraficaErogante")
        End Try
    End Function
    Public Function CaricaErogante2(CodErogante As Integer) As GAnaErog2
        ' Same pattern as CaricaErogante, read from the GAnaErog2s set.
        CaricaErogante2 = New GAnaErog2
        Try
            Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                CaricaErogante2 = dc.GAnaErog2s _
                        .FirstOrDefault(Function(x) x.CodErogante.Equals(CodErogante))
            End Using
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure CaricaErogante2 of clsAnagraficaErogante")
        End Try
    End Function

    ''' <summary>
    ''' Blocca o sblocca il lock su record
    ''' </summary>
    ''' <param name="Tipo"></param>
    ''' <param name="OldCod"></param>
    ''' <param name="Utente"></param>
    ''' <param name="NewCod"></param>
    ''' <returns></returns>
    Public Function BloccaErogante(Tipo As Boolean, Utente As String, OldCod As Integer, Optional NewCod As Integer = 0) As Integer
        Dim Old As GAnaErog
        Dim New1 As GAnaErog
        ' UtBl keeps at most the first 20 characters of the user name.
        Dim Util As String = Left(Utente, 20)
        ' Kept so that a failure returns the code the caller held before the call.
        Dim OrigCod As Integer = OldCod
        Try
            Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' Loads both records in one query. When OldCod or NewCod is 0, the filter also
                ' matches a record whose code is 0, if one exists.
                Dim g = dc.GAnaErogs _
                      .Where(Function(x) x.CodErogante.Equals(OldCod) _
                                  Or x.CodErogante.Equals(NewCod)) _
                      .ToList
                Select Case Tipo
                    ' Moves the lock. With OldCod 5 and NewCod 7, record 5 has its UtBl cleared,
                    ' record 7 gets the user, and 7 is returned. A missing record is skipped
                    ' without error.
                    Case True
                        If OldCod <> 0 Then
                            Old = g.FirstOrDefault(Function(x) x.CodErogante.Equals(OldCod))
                            If Not IsNothing(Old) Then Old.UtBl = String.Empty
                        End If
                        New1 = g.FirstOrDefault(Function(x) x.CodErogante.Equals(NewCod))
                        If Not IsNothing(New1) Then New1.UtBl = Util
                        OldCod = NewCod
                    ' Releases the lock on OldCod and returns 0, meaning no record is held. NewCod
                    ' is ignored in this case.
                    Case False
                        Old = g.FirstOrDefault(Function(x) x.CodErogante.Equals(OldCod))
                        If Not IsNothing(Old) Then Old.UtBl = String.Empty
                        OldCod = 0
                End Select
                ' The release and the new lock are written by a single SaveChanges, so a failure
                ' here applies neither and the original code is returned.
                dc.SaveChanges()
            End Using
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure BloccaErogante of clsAnagraficaErogante")
            OldCod = OrigCod
        End Try
        Return OldCod
    End Function
    Public Function NuovoErogante(VersioneAPP As String, ConnStringGen As String, IDUtente As Integer) As Integer
        ' After Init, the form's CodiciSelezionati supplies the codes to create. If none are
        ' selected, the result stays 0.
        Dim frmNuovoEroganteP As New frmNuovoErogPerc
        NuovoErogante = 0
        Try
            frmNuovoEroganteP.Init(frmNuovoErogPerc.E_Tipo.ErogNuovo, Parametri.ConnStringLav, ConnStringGen, IDUtente)
            ' One context per selected code. The returned value is the last code created, or 0
            ' when nothing was created. An exception stops the loop, and codes already
            ' created stay created.
            For Each elemento As Integer In frmNuovoEroganteP.CodiciSelezionati
                Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                    ' CreaErogante handles its own errors and returns 0 on failure, so the
                    ' event is logged only when creation succeeded.
                    If CreaErogante(elemento, 0, VersioneAPP, dc) <> 0 Then
                        NuovoErogante = elemento
                        FENRegistroEventiCore.RegistroEventi.RegistraEvento(4, IDUtente, 100, ConnStringGen, -1, elemento)
                    End If
                End Using
            Next
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure NuovoErogante of clsAnagraficaErogante")
        End Try
    End Function
    Public Function DuplicaErogante(CodEroganteOrig As Integer, VersioneAPP As String, ConnStringGen As String, IDUtente As Integer) As Integer
        Dim frmNuovoEroganteP As New frmNuovoErogPerc
        DuplicaErogante = 0
        Try
            frmNuovoEroganteP.Init(frmNuovoErogPerc.E_Tipo.ErogDuplica, Parametri.ConnStringLav, ConnStringGen, IDUtente)
            ' Same loop as NuovoErogante, but each new record gets CodEroganteOrig as its source
            ' code. The result is the last code created, or 0.
            For Each elemento As Integer In frmNuovoEroganteP.CodiciSelezionati
                Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                    If CreaErogante(elemento, CodEroganteOrig, VersioneAPP, dc) <> 0 Then
                        DuplicaErogante = elemento
                        FENRegistroEventiCore.RegistroEventi.RegistraEvento(4, IDUtente, 100, ConnStringGen, -1, elemento)
                    End If
                End Using
            Next
        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure DuplicaErogante of clsAnagraficaErogante")
        End Try
    End Function
    Public Sub EliminaErogante(CodErogante As Integer, VersioneAPP As String, ConnStringGen As String, IDUtente As Integer)
        Dim frmNuovoEroganteP As New frmNuovoErogPerc
        Try
            ' The confirmation box defaults to No, so the record is deleted only on an explicit
            ' Yes. Any other answer returns without touching the database.
            If FeniceUCCore.GestioneMessaggi.FinestraMessaggio("Verranno eliminate anche tutte le informazioni correlate." &
                  vbNewLine & "Si desidera veramente eseguire l'eliminazione?" &
                  vbNewLine & "Non sarà possibile annullare l'operazione.",
                  vbYesNo + vbQuestion + vbDefaultButton2, "Elimina erogante").TastoPremuto = vbYes Then
                Dim par1 As New SqlParameter("@Erog", CodErogante)
                ' Deletion always runs with @CancellaParcelle 1 and @NoRest 0, which are fixed
                ' here for every call.
                Dim par2 As New SqlParameter("@CancellaParcelle", 1)
                Dim par3 As New SqlParameter("@NoRest", 0)
                Using dc As New APWCORRENTEContext(Parametri.ConnStringLav)
                    dc.Database.ExecuteSqlRaw("EXEC DE_Erogante @Erog, @CancellaParcelle, @NoRest", par1, par2, par3)
                    ' Logged only after the procedure returns. If the procedure throws, the event
                    ' is skipped and the error goes to StampaErr.
                    FENRegistroEventiCore.RegistroEventi.RegistraEvento(6, IDUtente, 100, ConnStringGen, -1, CodErogante)
                End Using
            End If

        Catch ex As Exception
            Utilità.StampaErr(0, ex.Message & " in procedure EliminaErogante of clsAnagraficaErogante")
        End Try
    End Sub
End Class
