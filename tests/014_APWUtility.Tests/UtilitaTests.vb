Imports System.IO
Imports Xunit
Imports APWUtility

''' <summary>
''' Checks APWUtility helpers against fixed inputs, each assertion a worked case with its expected
''' result. Only the INI fact touches disk, through a temp file with a unique name that its Finally
''' block deletes, so the facts share no state and can run in any order.
''' </summary>
Public Class UtilitaTests

    <Fact>
    Public Sub Nz_DaIlDefaultPerNothingEDBNull_ERipulisceGliSpazi()
        Assert.Equal("x", Utilità.Nz(Nothing, "x"))
        Assert.Equal(0, Utilità.Nz(DBNull.Value, 0))
        Assert.Equal("", Utilità.Nz(DBNull.Value))
        ' Nz trims the value by default; passing False as the third argument keeps the spaces.
        Assert.Equal("abc", Utilità.Nz(" abc ", ""))
        Assert.Equal(" abc ", Utilità.Nz(" abc ", "", False))
        Assert.Equal(5, Utilità.Nz(5, 0))
    End Sub

    <Fact>
    Public Sub FineMese_AnniBisestiliEFineAnno()
        Assert.Equal(31, Utilità.FineMese(12, 2023))
        Assert.Equal(29, Utilità.FineMese(2, 2024))
        Assert.Equal(28, Utilità.FineMese(2, 2023))
        ' 2100 divides by 100 but not by 400, so it is no leap year and February has 28 days.
        Assert.Equal(28, Utilità.FineMese(2, 2100))
    End Sub

    <Fact>
    Public Sub CalcolaMesePrecedente_AttraversaLAnnoEFebbraio()
        ' The string form gives the previous month with day 00, so January 2024 crosses back into
        ' December 2023.
        Assert.Equal("00/12/2023", Utilità.CalcolaMesePrecedente("15/01/2024"))
        Assert.Equal(12, CInt(Utilità.CalcolaMesePrecedente(#1/15/2024#, "M")))
        Assert.Equal(2023, CInt(Utilità.CalcolaMesePrecedente(#1/15/2024#, "A")))
        Assert.Equal("01/02/2024", Utilità.CalcolaMesePrecedente("31/03/2024", "D"))
    End Sub

    <Fact>
    Public Sub IsFestivo_FestaFissaPasquettaEGiornoFeriale()
        Assert.True(Utilità.IsFestivo(#12/25/2024#))
        ' Easter 2024 falls on 31 March, so its Monday is 1 April; the Tuesday after is an
        ' ordinary working day.
        Assert.True(Utilità.IsFestivo(#4/1/2024#))   ' lunedì dell'Angelo 2024
        Assert.False(Utilità.IsFestivo(#4/2/2024#))
    End Sub

    <Fact>
    Public Sub TestCongruitaCF_CarattereDiControllo()
        Assert.True(CodFisPIVA.TestCongruitaCF(False, "RSSMRA80A01H501U", "Rossi", "Mario", #1/1/1980#, "M", "H501"))
        ' Only the last character differs from the code above, so the check character alone
        ' decides the result.
        Assert.False(CodFisPIVA.TestCongruitaCF(False, "RSSMRA80A01H501V", "Rossi", "Mario", #1/1/1980#, "M", "H501"))
    End Sub

    <Fact>
    Public Sub INIWrite_PoiINIRead()
        Dim f As String = Path.Combine(Path.GetTempPath, "apwutility_" & Guid.NewGuid.ToString("N") & ".ini")
        Try
            Ini_Log_File.INIWrite(f, "RISULTATI", "ERRORI", "3", Path.GetFileName(f))
            Ini_Log_File.INIWrite(f, "RISULTATI", "NON VALIDATI", "1", Path.GetFileName(f))
            ' A third write on the same key replaces its value, and the read below in lower case
            ' still finds it.
            Ini_Log_File.INIWrite(f, "RISULTATI", "ERRORI", "5", Path.GetFileName(f))
            Assert.Equal("5", Ini_Log_File.INIRead(f, "risultati", "errori", "", Path.GetFileName(f)))
            Assert.Equal("1", Ini_Log_File.INIRead(f, "RISULTATI", "NON VALIDATI", "", Path.GetFileName(f)))
            ' A key that is not in the file gives back the default passed in.
            Assert.Equal("0", Ini_Log_File.INIRead(f, "RISULTATI", "CONTAFILE", "0", Path.GetFileName(f)))
        Finally
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub CreaStrPassword_NessunaChiaveMemorizzataCombacia()
        Dim Memorizzata As String = Utilità.Nz(Utilità.CreaStrPassword("CHIAVE", "Nominativo"), "")
        ' Two calls with the same inputs are expected to give different strings.
        Assert.NotEqual(Memorizzata, Utilità.CreaStrPassword("CHIAVE", "Nominativo"))
        Assert.NotEqual(Utilità.CreaStrPassword("CHIAVE", "Nominativo"), Utilità.CreaStrPassword("CHIAVE", "Nominativo"))
    End Sub

End Class
