' Reads the feature-enablement rows of the general database and keeps, for each recognised Idprog,
' the row's key only when its second key matches what Utilità.CreaStrPassword derives from that
' key and Variabili.Proprietario. CaricaAbilitazioni must run before the read-only properties mean
' anything, since they only return the private Abilit fields it fills. The same pass sets the
' shared limits Variabili.MaxEroganti and Variabili.MaxPercipienti, and passes the name and both
' raw keys of row 400 back through ByRef arguments. Rows are handled in list order, so for
' repeated or competing Idprog values the last row wins.
Imports EvmeLin
Imports FeniceUCCore

Public Class clsAbilitazioni

    ''' <summary>
    ''' One member per enabled feature; string members receive the validated key of their row, while
    ''' ArcDoc holds a numeric level.
    ''' </summary>
    Private Structure T_Abilitazioni
        Dim Enpals As String
        Dim ArcDoc As Integer
        Dim BancaOre As String
        Dim Certificazioni As String
        Dim GestioneMessaggi As String
        Dim LogoCedolinoAzienda As String
        Dim Zalsanix As String
        Dim WEBServiziGP As String
        Dim GuidaFattura As String
        Dim Agibilita As String
        Dim ScadenzaDocumenti As String
        Dim CassaIntegrazione As String
        Dim F24FunzioniAvanzate As String
        Dim GestioneFileExcel As String
        Dim DichBonus200Euro As String
        Dim TplSalute As String
        Dim SchemaGPExcel As String
    End Structure

    ''' <summary>
    ''' Written only by CaricaAbilitazioni and read by the properties; a second load overwrites only
    ''' the fields whose rows are present, the rest keep earlier values.
    ''' </summary>
    Private Abilit As T_Abilitazioni

    ''' <summary>
    ''' Each property returns its stored field unchanged: empty when the row failed the key check,
    ''' Nothing while CaricaAbilitazioni has never set it on this instance.
    ''' </summary>
    Public ReadOnly Property TplSalute() As String
        Get
            Return Abilit.TplSalute
        End Get
    End Property

    Public ReadOnly Property SchemaGPExcel() As String
        Get
            Return Abilit.SchemaGPExcel
        End Get
    End Property

    Public ReadOnly Property DichBonus200Euro() As String
        Get
            Return Abilit.DichBonus200Euro
        End Get
    End Property

    Public ReadOnly Property GestioneFileExcel() As String
        Get
            Return Abilit.GestioneFileExcel
        End Get
    End Property

    Public ReadOnly Property F24FunzioniAvanzate() As String
        Get
            Return Abilit.F24FunzioniAvanzate
        End Get
    End Property

    Public ReadOnly Property ScadenzaDocumenti() As String
        Get
            Return Abilit.ScadenzaDocumenti
        End Get
    End Property

    Public ReadOnly Property CassaIntegrazione() As String
        Get
            Return Abilit.CassaIntegrazione
        End Get
    End Property

    Public ReadOnly Property Agibilita() As String
        Get
            Return Abilit.Agibilita
        End Get
    End Property

    Public ReadOnly Property Enpals() As String
        Get
            Return Abilit.Enpals
        End Get
    End Property

    ''' <summary>
    ''' 0 unless a valid row 105 (giving 2) or 106 (giving 4) has been read.
    ''' </summary>
    Public ReadOnly Property ArcDoc() As Integer
        Get
            Return Abilit.ArcDoc
        End Get
    End Property

    Public ReadOnly Property BancaOre() As String
        Get
            Return Abilit.BancaOre
        End Get
    End Property

    Public ReadOnly Property Certificazioni() As String
        Get
            Return Abilit.Certificazioni
        End Get
    End Property

    Public ReadOnly Property GestioneMessaggi() As String
        Get
            Return Abilit.GestioneMessaggi
        End Get
    End Property

    Public ReadOnly Property LogoCedolinoAzienda() As String
        Get
            Return Abilit.LogoCedolinoAzienda
        End Get
    End Property

    Public ReadOnly Property Zalsanix() As String
        Get
            Return Abilit.Zalsanix
        End Get
    End Property

    Public ReadOnly Property WEBServiziGP() As String
        Get
            Return Abilit.WEBServiziGP
        End Get
    End Property

    Public ReadOnly Property GuidaFattura() As String
        Get
            Return Abilit.GuidaFattura
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its default; nothing is loaded until CaricaAbilitazioni is called.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' ConnStringGen opens the general-database context; sNominativo, scod and sCrypt are outputs,
    ''' left untouched unless a row with Idprog 400 is read.
    ''' </summary>
    Public Sub CaricaAbilitazioni(ByRef sNominativo As String, ByRef scod As String, ByRef sCrypt As String _
                                  , ConnStringGen As String)
        Dim element As EvmeLin.Models.AAbilitazioni
        Dim AppoAbilitazioniList As List(Of EvmeLin.Models.AAbilitazioni)

        ' Limits are set to 999 eroganti and 99999 percipienti before the Try, so they keep these
        ' values when no limit row validates or the read fails before one does.
        Variabili.MaxEroganti = 999
        Variabili.MaxPercipienti = 99999
        ' Set unconditionally; no Idprog in the loop writes this field, so the Certificazioni
        ' property returns this value after every load.
        Abilit.Certificazioni = "ABILITATO"

        Try
            ' The Using block disposes the context whether the loop ends normally or an exception
            ' leaves it.
            Using _dbGF As APWGENContext = New APWGENContext(ConnStringGen)

                ' ToList reads the whole table at once, so the loop walks an in-memory list rather
                ' than querying per row.
                AppoAbilitazioniList = _dbGF.AAbilitazionis.ToList
                For Each element In AppoAbilitazioniList
                    ' Idprog values without a Case are skipped; each recognised value touches only
                    ' its own field, the limits, or the ByRef outputs.
                    Select Case element.Idprog
                        Case 101 'ENPALS
                            ' A row is valid only when Chiave1 equals CreaStrPassword(Chiave,
                            ' Variabili.Proprietario), with "" given to Nz as fallback for both
                            ' keys. A valid row stores its Chiave in the matching field and an
                            ' invalid one blanks it, so a feature with no row keeps its previous
                            ' value while one whose check fails becomes empty. Cases 107 to 125
                            ' below follow this same pattern for their own field.
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.Enpals = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.Enpals = ""
                            End If
                        ' Rows 105 and 106 have no Else, so a failing row leaves ArcDoc as it was;
                        ' if both validate, the later one in the list decides between 2 and 4.
                        Case 105 'ARCHIVIODOCUMENTALE
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.ArcDoc = 2
                            End If
                        Case 106 'ARCHIVIODOCUMENTALE2
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.ArcDoc = 4
                            End If
                        Case 107 'GESTIONE MESSAGGI
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.GestioneMessaggi = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.GestioneMessaggi = ""
                            End If
                        Case 108 'LOGO CEDOLINO AZIENDA
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.LogoCedolinoAzienda = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.LogoCedolinoAzienda = ""
                            End If
                        Case 109 'Zalsanix
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.Zalsanix = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.Zalsanix = ""
                            End If
                        Case 110 'WEBServiziGP
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.WEBServiziGP = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.WEBServiziGP = ""
                            End If
                        Case 111 'Agibilita
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.Agibilita = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.Agibilita = ""
                            End If
                        Case 112 'GuidaFattura
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.GuidaFattura = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.GuidaFattura = ""
                            End If
                        Case 117 'ScadenzaDocumenti
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.ScadenzaDocumenti = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.ScadenzaDocumenti = ""
                            End If
                        Case 118 'CassaIntegrazione
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.CassaIntegrazione = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.CassaIntegrazione = ""
                            End If
                        Case 119 'F24FunzioniAvanzate
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.F24FunzioniAvanzate = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.F24FunzioniAvanzate = ""
                            End If
                        Case 122 'GestioneFileExcel
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.GestioneFileExcel = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.GestioneFileExcel = ""
                            End If
                        Case 123 'DichBonus200Euro
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.DichBonus200Euro = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.DichBonus200Euro = ""
                            End If
                        Case 124 'TplSalute
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.TplSalute = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.TplSalute = ""
                            End If
                        Case 125 'SchemaGPExcel
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Abilit.SchemaGPExcel = Utilità.Nz(element.Chiave, "", True)
                            Else
                                Abilit.SchemaGPExcel = ""
                            End If
                        ' A valid 200 row restores the same limits set at entry, so after a lower
                        ' 201–203 row it raises them back to 999 and 99999; among valid limit rows
                        ' the last in the list decides.
                        Case 200 'MAX EROGANTI
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Variabili.MaxEroganti = 999
                                Variabili.MaxPercipienti = 99999
                            End If
                        ' For example, a valid 201 followed by a valid 203 ends with MaxEroganti
                        ' 21 and MaxPercipienti 100; an invalid limit row changes neither value.
                        Case 201 'MAX EROGANTI 2
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Variabili.MaxEroganti = 6
                                Variabili.MaxPercipienti = 100
                            End If
                        Case 202 ' Max eroganti = 11 x RPU
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Variabili.MaxEroganti = 11
                                Variabili.MaxPercipienti = 100
                            End If
                        ' Works like 202 but with 21 eroganti instead of 11.
                        Case 203
                            If Utilità.Nz(element.Chiave1, "", True) = Utilità.CreaStrPassword(Utilità.Nz(element.Chiave, "", True), Variabili.Proprietario) Then
                                Variabili.MaxEroganti = 21
                                Variabili.MaxPercipienti = 100
                            End If
                        ' Row 400 is copied without the key check: the name is upper-cased, Chiave
                        ' and Chiave1 are returned as read, and with several 400 rows the last
                        ' one's values reach the caller.
                        Case 400 'Nominativo che abilita
                            sNominativo = UCase(Utilità.Nz(element.Nominativo, "", True))
                            scod = Utilità.Nz(element.Chiave, "", True)
                            sCrypt = Utilità.Nz(element.Chiave1, "", True)
                    End Select

                Next
            End Using
        Catch ex As Exception
            ' Any failure, including opening the connection, is only reported through StampaErr
            ' and not rethrown, so the caller gets no exception and fields and limits keep
            ' whatever was set before the failure.
            Utilità.StampaErr(0, ex.Message & " in CaricaAbilitazioni of clsAbilitazioni", "", "")
        End Try
    End Sub

End Class
