Public Class cls_M_100_Trascodifica
    Public Structure T_100_Trascodifica
        '10 = Tipo provinca
        '20 = Qualifica contrattuale Inps
        '30 = Tipo Collaborazione
        '40 = Qualifica contrattuale
        '50 = Gestione CCNL
        '60 = Livelli
        '70 = Causale forfettizzazione oneri
        '80 = Tariffe
        '90 = Causale contributo
        '100 = Causale prestazione di lavoro
        '110 = Fondo
        '120 = Natura rapporto
        '130 = Categorie
        '140 = Qualifica special class
        '150 = Contributi previdenziali
        '160 = CASSA Edili - gestione malattia
        '170 = Codici enti previdenziali DMAG
        '180 = Causali uniemens li
        '190 = Casse malattia
        '200 = Posizione particolare
        '210 = Tipo di rapporto
        '220 = Retribuzioni speciHici fondo
        Dim Tabella As Integer          'INTERO
        Dim ID As Integer               'AUTOINCREMENTALE
        Dim Codice As String            'CHARACTER 30
        Dim Descrizione As String       'CHARACTER 100
        Dim Inizio As String            'CHARACTER 10
        Dim Fine As String              'CHARACTER 10
        Dim SituazRedd As Integer
    End Structure
    Public L_100_Trascodifica As List(Of T_100_Trascodifica)

    Public Sub New()
        L_100_Trascodifica = New List(Of T_100_Trascodifica)
    End Sub

    Public Sub CaricaDati()
        Dim Tmp As T_100_Trascodifica
        Dim rsTB1 As SqlClient.SqlDataReader = Nothing

        Try
            Dim StrSQL As String
            StrSQL = "SELECT * FROM M_100_Trascodifica ORDER BY Tabella, ID"
            L_100_Trascodifica.Clear()
            mdlUtilDatabase.EseguiSQLRS(StrSQL, rsTB1, GlobGen.CreateCommand())

            Do While (rsTB1.Read())
                Tmp.Tabella = rsTB1("Tabella")
                Tmp.ID = rsTB1("ID")
                Tmp.Codice = APWUtility.Utilità.Nz(rsTB1("Codice"), "", True)
                Tmp.Descrizione = APWUtility.Utilità.Nz(rsTB1("Descrizione"), "", True)
                Tmp.Inizio = APWUtility.Utilità.Nz(rsTB1("Inizio"), "", True)
                Tmp.Fine = APWUtility.Utilità.Nz(rsTB1("Fine"), "", True)

                L_100_Trascodifica.Add(Tmp)
            Loop
        Catch ex As Exception
            Costanti_VarGlob.ListaErrori.Add(ex.Message & " in CaricaDati of cls_M_100_Trascodifica")
        Finally
            If rsTB1 IsNot Nothing Then rsTB1.Close()
        End Try
    End Sub
End Class
