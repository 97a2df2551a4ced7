Imports APWUtility.Utilità
Imports RenvoLin.UtilDatabase
''' <summary>
''' Holds feature flags and licence limits read from the A_Abilitazioni table. Before
''' CaricaAbilitazioni runs, the string fields are Nothing and ArcDoc is 0, so every getter returns
''' those defaults.
''' </summary>
Public Class Abilitazioni
    Private Structure T_Abilitazioni
        Public Enpals As String
        Public ArcDoc As Integer
        Public BancaOre As String
        Public Certificazioni As String
        Public GestioneMessaggi As String
        Public LogoCedolinoAzienda As String
        Public ZalsaNix As String
        Public GuidaAllaFattura As String
    End Structure
    ''' <summary>
    ''' Get_ArcDoc returns these raw numbers: 2 after a 105 row, 4 after a 106 row, and 0 if neither
    ''' row was read.
    ''' </summary>
    Private Enum c_Archiviazione
        ZalberixData = 2
        ZalberixPagPLUS = 4
    End Enum
    ''' <summary>
    ''' A field is written only when a row with the matching IDProg is read; fields with no such row
    ''' keep their previous value, even across repeated loads.
    ''' </summary>
    Private Abilit As T_Abilitazioni
    ''' <summary>
    ''' These two limits are reset to 999 and 50000 at the start of every load, then overwritten by
    ''' any valid row with IDProg 200 to 203.
    ''' </summary>
    Private MaxEroganti As Integer
    Private MaxPercipienti As Integer
    Private Proprietario As String
    Private GlobGen As SqlClient.SqlConnection
    Public Sub New(ByVal SQLgen As SqlClient.SqlConnection)
        Me.GlobGen = SQLgen
    End Sub
    ''' <summary>
    ''' This constructor only builds the connection from the string and does not open it here.
    ''' </summary>
    Public Sub New(ByVal ConnectionStringGen As String)
        Me.GlobGen = (New SqlClient.SqlConnection(ConnectionStringGen))
    End Sub

    Public Function Get_Enpals() As String
        Return Me.Abilit.Enpals
    End Function

    ''' <summary>
    ''' Widens the stored Integer to Int64.
    ''' </summary>
    Public Function Get_ArcDoc() As Int64
        Return Me.Abilit.ArcDoc
    End Function

    Public Function Get_BancaOre() As String
        Return Me.Abilit.BancaOre
    End Function

    Public Function Get_Certificazioni() As String
        Return Me.Abilit.Certificazioni
    End Function

    Public Function Get_GestioneMessaggi() As String
        Return Me.Abilit.GestioneMessaggi
    End Function

    Public Function Get_LogoCedolinoAzienda() As String
        Return Me.Abilit.LogoCedolinoAzienda
    End Function

    Public Function Get_ZalsaNix() As String
        Return Me.Abilit.ZalsaNix
    End Function
    Public Function Get_GuidaAllaFattura() As String
        Return Me.Abilit.GuidaAllaFattura
    End Function
    ''' <summary>
    ''' Reads every row of A_Abilitazioni and dispatches on IDProg. The ByRef arguments return the
    ''' owner data from row 100. Rows are handled in reader order, and the query has no ORDER BY. So
    ''' when several rows write the same field (105 and 106, or several of 200 to 203), the last row
    ''' read wins.
    ''' </summary>
    Public Sub CaricaAbilitazioni(ByRef sNominativo As String _
      , ByRef scod As String, ByRef sCrypt As String)

        Dim rsTemp As SqlClient.SqlDataReader = Nothing

        ' Chiave sCodice, chiave1 sCrypt
        Try
            MaxEroganti = 999

            MaxPercipienti = 50000
            ' Set unconditionally; no IDProg case changes it.
            Abilit.Certificazioni = "ABILITATO"
            EseguiSQLRS("SELECT * FROM A_Abilitazioni", rsTemp, Me.GlobGen)

            While rsTemp.Read

                ' Codes with no Case, such as 110, have no effect.
                Select Case rsTemp("IDProg")

                    Case 100

                        ' Row 100 is copied without the key check: the name uppercased, and both
                        ' keys as stored, with "" as the Nz fallback.
                        sNominativo = UCase(Nz(rsTemp("Nominativo"), ""))
                        scod = Nz(rsTemp("Chiave"), "")
                        sCrypt = Nz(rsTemp("Chiave1"), "")


                    Case 101
                        ' Check shared by the cases below: a row counts only when Chiave1 equals
                        ' CreaStrPassword(Chiave, Nominativo). A valid row stores its Chiave text
                        ' in the field, and an invalid one stores "". Callers therefore test for a
                        ' non-empty value.
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then

                            Abilit.Enpals = Nz(rsTemp("Chiave"), "")
                        Else
                            Abilit.Enpals = ""
                        End If

                    ' ArcDoc ends as 2 after this row and as 4 after a 106 row; if both exist, the
                    ' later row decides.
                    Case 105
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then

                            Abilit.ArcDoc = c_Archiviazione.ZalberixData
                        Else
                            Abilit.ArcDoc = c_Archiviazione.ZalberixData
                        End If
                    Case 106
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            Abilit.ArcDoc = c_Archiviazione.ZalberixPagPLUS
                        Else
                            Abilit.ArcDoc = c_Archiviazione.ZalberixPagPLUS
                        End If
                    ' Rows with IDProg 104 are read but ignored.
                    Case 104
                        'Sostituito con la 106
                    Case 107
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            Abilit.GestioneMessaggi = Nz(rsTemp("Chiave"), "")
                        Else
                            Abilit.GestioneMessaggi = ""
                        End If
                    Case 108
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            Abilit.LogoCedolinoAzienda = Nz(rsTemp("Chiave"), "")
                        Else
                            Abilit.LogoCedolinoAzienda = ""
                        End If
                    Case 109
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            Abilit.ZalsaNix = Nz(rsTemp("Chiave"), "")
                        Else
                            Abilit.ZalsaNix = ""
                        End If
                    Case 112
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            Abilit.GuidaAllaFattura = Nz(rsTemp("Chiave"), "")
                        Else
                            Abilit.GuidaAllaFattura = ""
                        End If
                    ' Tier rows have no Else branch, so an invalid row leaves the current limits
                    ' unchanged. Example: a valid 201 row sets 6 and 100; a valid 203 read later
                    ' changes them to 21 and 100.
                    Case 200
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            MaxEroganti = 999 'Demo
                            MaxPercipienti = 50000
                        End If
                    Case 201
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            MaxEroganti = 6 'PagFreelance
                            MaxPercipienti = 100
                        End If
                    Case 202
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            MaxEroganti = 11 ' Artigiano
                            MaxPercipienti = 100
                        End If
                    Case 203
                        If Nz(rsTemp("Chiave1"), "") = CreaStrPassword(Nz(rsTemp("Chiave"), ""), Nz(rsTemp("Nominativo"), "")) Then
                            MaxEroganti = 21 ' Multiattivita'
                            MaxPercipienti = 100
                        End If
                End Select
            End While
            ' If the query or a read throws, the empty Catch ignores the error. Fields keep
            ' whatever was set before the failure, and execution does not reach this Close.
            rsTemp.Close()
        Catch ex As Exception


        End Try

    End Sub

End Class
