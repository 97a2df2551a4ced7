''' <summary>
''' The members of the utility library (APWUtility.Utilità, 014) that 008 calls as Utilità.X: this module of
''' 008 has the same name and so hides the library's; each member here hands on to the library's.
''' </summary>
Partial Public Module Utilità

    ''' <summary>
    ''' Both defaults are forwarded as given, so Nz(x) behaves like the Nz(x, "", True) calls in
    ''' UniDM. The result is Object, so callers convert it themselves.
    ''' </summary>
    Public Function Nz(ByVal Valore As Object, Optional ByVal SeNullo As Object = "", Optional ByVal Trim As Boolean = True) As Object
        Return APWUtility.Utilità.Nz(Valore, SeNullo, Trim)
    End Function

    Public Function StampaErr(Optional ByVal Numero As Object = 0, Optional ByVal Descrizione As String = "", Optional ByVal Procedura As String = "", Optional ByVal Modulo As String = "") As MsgBoxResult
        Return APWUtility.Utilità.StampaErr(Numero, Descrizione, Procedura, Modulo)
    End Function

    ''' <summary>
    ''' The property is picked by a string, so the compiler cannot check the name at either GetProp
    ''' or SetProp.
    ''' </summary>
    Public Function GetProp(ByVal Oggetto As Object, ByVal NomeProprieta As String) As Object
        Return APWUtility.Utilità.GetProp(Oggetto, NomeProprieta)
    End Function

    Public Sub SetProp(ByVal Oggetto As Object, ByVal NomeProprieta As String, ByVal Valore As Object)
        APWUtility.Utilità.SetProp(Oggetto, NomeProprieta, Valore)
    End Sub

    ''' <summary>
    ''' With n left at 0, a bare call rounds to whole units. UniDM passes 2 for contributions and 0
    ''' for taxable amounts and day or hour counts.
    ''' </summary>
    Public Function Arrotonda(ByVal M As Double, Optional ByVal n As Integer = 0) As Double
        Return APWUtility.Utilità.Arrotonda(M, n)
    End Function

    Public Function CreaStrPassword(ByVal Chiave As String, ByVal Nominativo As String) As String
        Return APWUtility.Utilità.CreaStrPassword(Chiave, Nominativo)
    End Function

    Public Function IsFestivo(ByVal Data As Date) As Boolean
        Return APWUtility.Utilità.IsFestivo(Data)
    End Function

    Public Function PasquaGregoriana(ByVal Anno As Integer, Optional ByVal Pasquetta As Boolean = False) As Date
        Return APWUtility.Utilità.PasquaGregoriana(Anno, Pasquetta)
    End Function

    Public Function MyInstr(ByVal s As String, Optional ByVal Carattere As String = "'") As String
        Return APWUtility.Utilità.MyInstr(s, Carattere)
    End Function

    Public Function PuntoToVirgola(ByVal Valore As Object, Optional ByVal VirgolaInPunto As Boolean = False) As String
        Return APWUtility.Utilità.PuntoToVirgola(Valore, VirgolaInPunto)
    End Function

    Public Function FineMese(ByVal Mese As Integer, ByVal Anno As Integer) As Integer
        Return APWUtility.Utilità.FineMese(Mese, Anno)
    End Function

    ''' <summary>
    ''' Arguments and result are typed Object, so no comparison type is fixed here; callers must
    ''' cast the returned value.
    ''' </summary>
    Public Function Min(ByVal a As Object, ByVal b As Object) As Object
        Return APWUtility.Utilità.Min(a, b)
    End Function

End Module
