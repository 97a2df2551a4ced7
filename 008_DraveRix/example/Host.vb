Imports DraveRix

' A host of the DraveRix master-data forms, doing what the main program does: it reads the user
' (A_Utenti: name and level), loads the licensed features (clsAbilitazioni, A_Abilitazioni), gives the
' form named on the command line the connections (work, general and archive catalogs), the employer
' and the user, and shows it as a dialog. The errors the library collects are written out when it closes.
'   DraveRixHost.exe frmAnagraficaEroganti|frmAnagraficaPercipienti SERVER_CONNECTION EROG IDUTENTE
'   DraveRixHost.exe frmAnagraficaPercipienti "Data Source=127.0.0.1;User ID=sa;Password=x" 1 8
Module Host

    Sub Main(ByVal args As String())
        If args.Length < 4 Then
            Console.Error.WriteLine("usage: DraveRixHost.exe frmAnagraficaEroganti|frmAnagraficaPercipienti SERVER_CONNECTION EROG IDUTENTE")
            Environment.Exit(2)
        End If
        Dim Lav As String = args(1) & ";Initial Catalog=APWCORRENTE", Gen As String = args(1) & ";Initial Catalog=APWGEN", Arch As String = args(1) & ";Initial Catalog=APWARCH1"
        Dim CodErogante As Integer = CInt(args(2)), IDUtente As Integer = CInt(args(3))
        Dim NomeUtente As String = "", Livello As Integer = 0
        Using ctx As New EvmeLin.APWGENContext(Gen)
            Dim Utente = ctx.AUtentis.Find(IDUtente)
            If Utente IsNot Nothing Then NomeUtente = Utente.UserName : Livello = If(Utente.Livello, 0)
        End Using
        Dim Abilitazioni As New clsAbilitazioni
        Abilitazioni.CaricaAbilitazioni("", "", "", Gen)
        If String.Equals(args(0), "frmAnagraficaEroganti", StringComparison.OrdinalIgnoreCase) Then
            ' The main program's employer selector: Nuovo, Elimina and Duplica move it, and the form opens again on
            ' the employer it last reported (SceltaEffettuata).
            Dim SelErog As New ucSelErog With {.BindingContext = New BindingContext}, Scheda As frmAnagraficaEroganti = Nothing, Riapri As Boolean
            SelErog.CaricaDati(Lav, Gen, IDUtente)
            SelErog.EroganteSelezionato = CodErogante
            Dim Scelto = SelErog.Erogante
            AddHandler SelErog.SceltaEffettuata, Sub(Scelta)
                                                     Scelto = Scelta
                                                     CodErogante = Scelta.CodErogante
                                                     Riapri = True
                                                     Scheda?.Hide()
                                                 End Sub
            Do
                Riapri = False
                Scheda = New frmAnagraficaEroganti
                Scheda.Init(CodErogante, Lav, Gen, Arch, IDUtente, Abilitazioni, NomeUtente, GetType(Host).Assembly.GetName().Version.ToString(), Dialog:=True, DescrErogante:=Scelto?.DebrC, LivelloUtente:=Livello, SelErog:=SelErog)
                Scheda.Dispose()
            Loop While Riapri
        Else
            Call New frmAnagraficaPercipienti().Init(CodErogante, Lav, Gen, Arch, IDUtente, Abilitazioni, NomeUtente, Dialog:=True, LivelloUtente:=Livello)
        End If
        Console.WriteLine(args(0) & " closed")
        For Each Errore As String In Variabili.ListaErrori
            Console.WriteLine(Errore)
        Next
    End Sub

End Module
