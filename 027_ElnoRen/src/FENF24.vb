' FENF24: the F24 payment-file writers that cntF24 hands off to (the library is not in the code base).
' For each employer of ElencoE (three-digit codes, "004012" = 4 and 12) they read the F24 sheets of the
' period AnnoMese (F_F24Gen and its sections F_F24Erario, F_F24INPS, F_F24Regioni, F_F24Comuni,
' F_F24INAIL, F_F24Enti, PERI = AnnoMese + sheet number) and write one file into Destinazione:
'  - clsCBI: the bank (CBI) layout, 120-character records " F4", " 10", " 20", " 40"/01-12, " 50", " EF";
'  - clsEntratel: the revenue agency's layout, 1898-character records A, M, one V per sheet, Z.
' The field positions are those the importers of 020 (F24ImportCBI, F24ImportTelematico) read.
' Amounts are written in cents, 15 digits. Archivia and AbilitaWEB (archiving of the file) are taken
' and not used here.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Namespace FENF24

    ''' <summary>
    ''' The base class holds the connection string. Scrivi drives the work: it reads an employer's
    ''' sheets and sections, hands them to the subclass's Componi to lay out the records, and then
    ''' writes the file.
    ''' </summary>
    Public MustInherit Class clsF24Base
        Protected ReadOnly ConnString As String
        Protected ReadOnly IDUtente As String

        Protected Sub New(ByVal Server As String, ByVal Database As String, ByVal UserID As String, ByVal PWD As String, ByVal IDUtente As String)
            ' This builds a SQL Server connection string with SQL authentication from the four
            ' values as given.
            ConnString = "Data Source=" & Server & ";Initial Catalog=" & Database & ";User ID=" & UserID & ";Password=" & PWD
            Me.IDUtente = IDUtente
        End Sub

        ''' <summary>Writes one file per employer of ElencoE that has sheets in AnnoMese; returns the files written.</summary>
        Protected Function Scrivi(ByVal ElencoE As String, ByVal Destinazione As String, ByVal AnnoMese As String, ByVal Prefisso As String) As List(Of String)
            ' The list collects only the files actually written. Employers skipped below are not
            ' in it.
            Dim scritti As New List(Of String)
            Using cn As New SqlConnection(ConnString)
                cn.Open()
                ' The loop steps three characters at a time. For "004012", i takes 0 and 3, giving
                ' codes 4 and 12. Characters beyond the last full group of three are ignored, and
                ' an empty ElencoE writes nothing. CInt fails on a group that is not a number.
                For i As Integer = 0 To ElencoE.Length - 3 Step 3
                    Dim erog As Integer = CInt(ElencoE.Substring(i, 3))
                    ' PERI starts with AnnoMese followed by the sheet number, so LEFT(PERI, 6)
                    ' selects the period. Ordering by PERI fixes the order in which sheets are
                    ' numbered in the file.
                    Dim fogli As DataTable = Leggi(cn, "SELECT * FROM F_F24Gen WHERE CodErogante = @Erog AND LEFT(PERI, 6) = @AnnoMese ORDER BY PERI", erog, AnnoMese)
                    If fogli.Rows.Count = 0 Then Continue For
                    ' Leggi always binds both @Erog and @AnnoMese, even when the query uses only
                    ' @Erog.
                    Dim anagrafica As DataTable = Leggi(cn, "SELECT PiCf, Rags, Ragn, Reno FROM G_AnaErog WHERE CodErogante = @Erog", erog, AnnoMese)
                    ' An employer with sheets but no G_AnaErog row gets no file.
                    If anagrafica.Rows.Count = 0 Then Continue For
                    Dim sezioni As New Dictionary(Of String, DataTable)
                    ' Each section is read once for the whole period. RigheFoglio later picks each
                    ' sheet's rows out of these tables in memory. The table names are fixed
                    ' literals, and Componi looks the tables up by these same names.
                    For Each t As String In New String() {"F_F24Erario", "F_F24INPS", "F_F24Regioni", "F_F24Comuni", "F_F24INAIL", "F_F24Enti"}
                        sezioni(t) = Leggi(cn, "SELECT * FROM " & t & " WHERE CodErogante = @Erog AND LEFT(PERI, 6) = @AnnoMese ORDER BY PERI, Nuri", erog, AnnoMese)
                    Next
                    ' The file name is Prefisso, then the three-digit code, then "_", then
                    ' AnnoMese and ".txt", for example "F24CBI_004_" & AnnoMese & ".txt".
                    ' WriteAllText replaces any file already there.
                    Dim file As String = Path.Combine(Destinazione, Prefisso & Format(erog, "000") & "_" & AnnoMese & ".txt")
                    Dim righe As New List(Of String)
                    Componi(righe, anagrafica.Rows(0), fogli, sezioni)
                    ' Records are joined with CRLF and the file ends with a CRLF. Encoding.ASCII
                    ' turns any non-ASCII character into '?'.
                    IO.File.WriteAllText(file, String.Join(vbCrLf, righe) & vbCrLf, Encoding.ASCII)
                    scritti.Add(file)
                Next
            End Using
            Return scritti
        End Function

        ''' <summary>
        ''' Componi appends records to righe in file order. Its inputs are: erogante, the employer's
        ''' G_AnaErog row; fogli, the sheets ordered by PERI; and sezioni, the section tables keyed
        ''' by table name.
        ''' </summary>
        Protected MustOverride Sub Componi(ByVal righe As List(Of String), ByVal erogante As DataRow, ByVal fogli As DataTable, ByVal sezioni As Dictionary(Of String, DataTable))

        ''' <summary>
        ''' SqlDataAdapter.Fill uses the already open connection and leaves it open for the next
        ''' read. AddWithValue infers int for the code and nvarchar for AnnoMese.
        ''' </summary>
        Private Shared Function Leggi(ByVal cn As SqlConnection, ByVal sql As String, ByVal erog As Integer, ByVal AnnoMese As String) As DataTable
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@Erog", erog)
            cmd.Parameters.AddWithValue("@AnnoMese", AnnoMese)
            Dim dt As New DataTable
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>The rows of a section that belong to one sheet.</summary>
        Protected Shared Function RigheFoglio(ByVal sezione As DataTable, ByVal peri As String) As DataRow()
            ' Single quotes are doubled so PERI stays a valid DataTable filter literal. The rows
            ' come back sorted by Nuri.
            Return sezione.Select("PERI = '" & peri.Replace("'", "''") & "'", "Nuri")
        End Function

        ''' <summary>A record of the given length with fields put at their (0-based) positions.</summary>
        Protected NotInheritable Class Record
            ''' <summary>
            ''' The buffer starts as all spaces, so every position no field writes stays blank.
            ''' </summary>
            Private ReadOnly b As Char()
            Sub New(ByVal lunghezza As Integer)
                b = New String(" "c, lunghezza).ToCharArray()
            End Sub
            ''' <summary>
            ''' The value is left-aligned, padded with spaces and cut to len. "ABC" in 5 becomes
            ''' "ABC  " and "ABCDEFG" in 5 becomes "ABCDE". DBNull and Nothing give spaces. CopyTo
            ''' throws if pos + len runs past the record's length.
            ''' </summary>
            Sub Metti(ByVal pos As Integer, ByVal len As Integer, ByVal valore As Object)
                Dim s As String = If(IsDBNull(valore) OrElse valore Is Nothing, "", CStr(valore)).PadRight(len).Substring(0, len)
                s.CopyTo(0, b, pos, len)
            End Sub
            ''' <summary>An amount in cents, 15 digits (its sign is written apart where the layout has one).</summary>
            Sub Importo(ByVal pos As Integer, ByVal valore As Object)
                ' Math.Abs drops the sign and Math.Round uses round-half-to-even. For example,
                ' 12.5 becomes "000000000001250", -5.5 is written as 550, and 0.125 gives 12.5
                ' cents, which rounds to 12.
                Metti(pos, 15, Format(Math.Round(Math.Abs(Numero(valore)) * 100), "000000000000000"))
            End Sub
            Public Overrides Function ToString() As String
                Return New String(b)
            End Function
        End Class

        Protected Shared Function Numero(ByVal v As Object) As Double
            ' A missing value counts as 0. CDbl throws on text that is not a number.
            If IsDBNull(v) OrElse v Is Nothing Then Return 0
            Return CDbl(v)
        End Function

        Protected Shared Function Testo(ByVal v As Object) As String
            ' Missing values become empty and text is trimmed, so stored padding does not shift
            ' fields.
            If IsDBNull(v) OrElse v Is Nothing Then Return ""
            Return CStr(v).Trim
        End Function

        ''' <summary>"MM/YYYY" as "MMYYYY"; empty as zeros.</summary>
        Protected Shared Function MeseAnno(ByVal v As Object) As String
            ' The slash is removed, so a seven-character "MM/YYYY" becomes six characters. Shorter
            ' results are padded on the left with zeros. Longer ones are left for Metti to cut.
            Dim s As String = Testo(v).Replace("/", "")
            Return If(s = "", "000000", s.PadLeft(6, "0"c))
        End Function

        ''' <summary>The year of an "MM/YYYY" (or "00/YYYY") reference.</summary>
        Protected Shared Function AnnoRif(ByVal v As Object) As String
            Dim s As String = Testo(v)
            ' With seven or more characters, it takes the four characters after "MM/". A shorter
            ' value, such as a plain year, is left-padded to four digits, and an empty value gives
            ' "0000".
            Return If(s.Length >= 7, s.Substring(3, 4), s.PadLeft(4, "0"c))
        End Function

        ''' <summary>The rate field: the stored rate, or "00" and the reference month.</summary>
        Protected Shared Function Rata(ByVal r As DataRow) As String
            ' A stored Rate is left-padded to four characters. Otherwise the first two characters
            ' of Anno follow "00", so "MM/YYYY" gives "00MM". An Anno shorter than two characters
            ' gives "0000".
            Dim s As String = Testo(r("Rate"))
            If s <> "" Then Return s.PadLeft(4, "0"c)
            Dim a As String = Testo(r("Anno"))
            Return "00" & If(a.Length >= 2, a.Substring(0, 2), "00")
        End Function
    End Class

    ''' <summary>The F24 file in the CBI layout for the bank.</summary>
    Public Class clsCBI
        Inherits clsF24Base

        Public Sub New(ByVal Server As String, ByVal Database As String, ByVal UserID As String, ByVal PWD As String, ByVal IDUtente As String)
            MyBase.New(Server, Database, UserID, PWD, IDUtente)
        End Sub

        Public Sub SupportoTelematicoF24CBI(ByVal ElencoE As String, ByVal Destinazione As String, ByVal AnnoMese As String, Optional ByVal Archivia As Boolean = False, Optional ByVal AbilitaWEB As Boolean = False)
            ' The list of written files that Scrivi returns is discarded here.
            Scrivi(ElencoE, Destinazione, AnnoMese, "F24CBI_")
        End Sub

        ''' <summary>
        ''' Every CBI record is 120 characters with its type at positions 1-2. Position 0 stays a
        ''' space, which gives the " F4", " 10" and similar forms.
        ''' </summary>
        Private Shared Function R(ByVal tipo As String) As Record
            Dim x As New Record(120)
            x.Metti(1, 2, tipo)
            Return x
        End Function

        ''' <summary>
        ''' A section record carries the sheet's progressive number in 7 digits at position 3 and
        ''' the subtype, 01 to 12, at position 10.
        ''' </summary>
        Private Shared Function R40(ByVal foglio As Integer, ByVal sotto As String) As Record
            Dim x As Record = R("40")
            x.Metti(3, 7, Format(foglio, "0000000"))
            x.Metti(10, 2, sotto)
            Return x
        End Function

        Protected Overrides Sub Componi(ByVal righe As List(Of String), ByVal erogante As DataRow, ByVal fogli As DataTable, ByVal sezioni As Dictionary(Of String, DataTable))
            ' SIA and Veic come only from the first sheet.
            Dim testa As Record = R("F4")
            testa.Metti(3, 5, Testo(fogli.Rows(0)("SIA")))
            testa.Metti(106, 5, Testo(fogli.Rows(0)("Veic")))
            righe.Add(testa.ToString)
            Dim cf As String = Testo(erogante("PiCf"))
            ' n numbers the sheets from 1. That number is repeated in every record of the sheet.
            Dim n As Integer = 0
            For Each g As DataRow In fogli.Rows
                n += 1
                Dim peri As String = CStr(g("PERI"))
                Dim x As Record = R("10")
                x.Metti(3, 7, Format(n, "0000000"))
                x.Metti(10, 16, cf)
                ' A 16-character tax code is taken as a person's, with Ragn and Reno in separate
                ' fields. Any other code gets the company name Rags, cut to 24 characters.
                If cf.Length = 16 Then
                    x.Metti(26, 24, Testo(erogante("Ragn")))
                    x.Metti(50, 20, Testo(erogante("Reno")))
                Else
                    x.Metti(26, 24, Testo(erogante("Rags")))
                End If
                righe.Add(x.ToString)
                x = R("20")
                x.Metti(3, 7, Format(n, "0000000"))
                x.Metti(81, 16, Testo(g("CFCob")))
                x.Metti(97, 2, Testo(g("CodID")))
                righe.Add(x.ToString)
                ' Erario
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Erario"), peri)
                    x = R40(n, "01")
                    x.Metti(12, 2, Format(CInt(r1("Nuri")), "00"))
                    x.Metti(14, 4, Testo(r1("CoTr")))
                    x.Metti(18, 4, Rata(r1))
                    x.Metti(22, 4, AnnoRif(r1("Anno")))
                    x.Importo(26, r1("ImDe"))
                    x.Importo(41, r1("ImCr"))
                    x.Metti(56, 3, Testo(g("CoUf")))
                    ' CoAt is left-padded with zeros to 11 digits. Longer values are cut by Metti.
                    x.Metti(59, 11, Testo(g("CoAt")).PadLeft(11, "0"c))
                    righe.Add(x.ToString)
                Next
                ' Debit, credit and balance sit at 12, 27 and 44. The first two are 15 wide and
                ' back to back, and positions 42-43 stay blank. The Regioni, Comuni and Enti
                ' totals shift these positions by 2 or 4 to follow their longer key fields.
                Totali(righe, n, "02", 12, 27, 44, g("TotA"), g("TotB"), g("SalA"))
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24INPS"), peri)
                    x = R40(n, "03")
                    x.Metti(12, 2, Format(CInt(r1("Nuri")), "00"))
                    x.Metti(14, 4, Testo(r1("CoSe")))
                    x.Metti(18, 4, Testo(r1("CaCo")))
                    x.Metti(22, 17, Testo(r1("Main")))
                    x.Metti(39, 6, MeseAnno(r1("Peda")))
                    x.Metti(45, 6, MeseAnno(r1("Peal")))
                    x.Importo(51, r1("ImDe"))
                    x.Importo(66, r1("ImCr"))
                    righe.Add(x.ToString)
                Next
                Totali(righe, n, "04", 12, 27, 44, g("TotC"), g("TotD"), g("SalC"))
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Regioni"), peri)
                    x = R40(n, "05")
                    x.Metti(12, 2, Testo(r1("CoRe")))
                    x.Metti(14, 2, Format(CInt(r1("Nuri")), "00"))
                    x.Metti(16, 4, Testo(r1("CoTr")))
                    x.Metti(20, 4, Rata(r1))
                    x.Metti(24, 4, AnnoRif(r1("Anno")))
                    x.Importo(28, r1("ImDe"))
                    x.Importo(43, r1("ImCr"))
                    righe.Add(x.ToString)
                Next
                Totali(righe, n, "06", 14, 29, 46, g("TotE"), g("TotF"), g("SalE"))
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Comuni"), peri)
                    x = R40(n, "07")
                    x.Metti(12, 4, Testo(r1("Core")))
                    x.Metti(16, 2, Format(CInt(r1("Nuri")), "00"))
                    x.Metti(18, 4, Testo(r1("CoTr")))
                    x.Metti(22, 4, Rata(r1))
                    x.Metti(26, 4, AnnoRif(r1("Anno")))
                    x.Importo(30, r1("ImDe"))
                    x.Importo(45, r1("ImCr"))
                    ' Each of the four flags is "1" when the stored value is "/" and "0"
                    ' otherwise.
                    x.Metti(60, 1, If(Testo(r1("Ravv")) = "/", "1", "0"))
                    x.Metti(61, 1, If(Testo(r1("Varia")) = "/", "1", "0"))
                    x.Metti(62, 1, If(Testo(r1("Acc")) = "/", "1", "0"))
                    x.Metti(63, 1, If(Testo(r1("Saldo")) = "/", "1", "0"))
                    x.Metti(64, 3, Format(Numero(r1("Nimm")), "000"))
                    ' Detra and IDOperazione are written only on the Comuni row whose Nuri is 1.
                    If CInt(r1("Nuri")) = 1 Then
                        x.Importo(67, g("Detra"))
                        x.Metti(82, 18, Testo(g("IDOperazione")))
                    End If
                    righe.Add(x.ToString)
                Next
                Totali(righe, n, "08", 16, 31, 48, g("TotG"), g("TotH"), g("SalG"))
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24INAIL"), peri)
                    x = R40(n, "09")
                    x.Metti(12, 2, Format(CInt(r1("Nuri")), "00"))
                    x.Metti(14, 5, Testo(r1("CoSe")))
                    x.Metti(19, 8, Testo(r1("PoNu")))
                    x.Metti(27, 2, Testo(r1("PoCC")))
                    x.Metti(29, 1, Testo(r1("Caus")))
                    x.Metti(34, 6, Testo(r1("Nume")))
                    x.Importo(40, r1("ImDe"))
                    x.Importo(55, r1("ImCr"))
                    righe.Add(x.ToString)
                Next
                Totali(righe, n, "10", 12, 27, 44, g("TotI"), g("TotL"), g("SalI"))
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Enti"), peri)
                    x = R40(n, "11")
                    x.Metti(12, 2, Format(CInt(r1("Nuri")), "00"))
                    x.Metti(14, 4, Testo(g("CoEn")))
                    x.Metti(18, 5, Testo(r1("CoSe")))
                    x.Metti(23, 4, Testo(r1("CaCo")))
                    x.Metti(27, 9, Testo(r1("CoPo")))
                    x.Metti(36, 6, MeseAnno(r1("Peda")))
                    x.Metti(42, 6, MeseAnno(r1("Peal")))
                    x.Importo(48, r1("ImDe"))
                    x.Importo(63, r1("ImCr"))
                    righe.Add(x.ToString)
                Next
                Totali(righe, n, "12", 16, 31, 48, g("TotM"), g("TotN"), g("SalM"))
                ' Record 50 closes the sheet with Azco, Azca, the balance Sald, the Casf flag and
                ' the DaVe date.
                x = R("50")
                x.Metti(3, 7, Format(n, "0000000"))
                x.Metti(10, 2, "01")
                x.Metti(12, 5, Testo(g("Azco")))
                x.Metti(17, 5, Testo(g("Azca")))
                x.Importo(35, g("Sald"))
                x.Metti(50, 1, If(Not IsDBNull(g("Casf")) AndAlso CBool(g("Casf")), "1", "0"))
                Dim dave As String = Testo(g("DaVe"))
                ' A 10-character "DD/MM/YYYY" is rearranged to "YYYYMMDD" by taking characters
                ' 6-9, 3-4 and 0-1. Any other length leaves the field blank.
                If dave.Length = 10 Then x.Metti(70, 8, dave.Substring(6, 4) & dave.Substring(3, 2) & dave.Substring(0, 2))
                righe.Add(x.ToString)
            Next
            ' The closing record carries only its type.
            righe.Add(R("EF").ToString)
        End Sub

        ''' <summary>The totals record of a section, written only when the section has an amount.</summary>
        Private Shared Sub Totali(ByVal righe As List(Of String), ByVal foglio As Integer, ByVal sotto As String, ByVal pDeb As Integer, ByVal pCre As Integer, ByVal pSal As Integer, ByVal deb As Object, ByVal cre As Object, ByVal sal As Object)
            ' The record is skipped when debit, credit and balance are all zero or missing.
            ' Importo writes absolute values, so the CBI totals record carries no sign.
            If Numero(deb) = 0 AndAlso Numero(cre) = 0 AndAlso Numero(sal) = 0 Then Return
            Dim x As Record = R40(foglio, sotto)
            x.Importo(pDeb, deb)
            x.Importo(pCre, cre)
            x.Importo(pSal, sal)
            righe.Add(x.ToString)
        End Sub
    End Class

    ''' <summary>The F24 file in the revenue agency's (Entratel) layout.</summary>
    Public Class clsEntratel
        Inherits clsF24Base

        ''' <summary>
        ''' The A, M, V and Z records all share this length.
        ''' </summary>
        Private Const Lunghezza As Integer = 1898

        Public Sub New(ByVal Server As String, ByVal Database As String, ByVal UserID As String, ByVal PWD As String, ByVal IDUtente As String)
            MyBase.New(Server, Database, UserID, PWD, IDUtente)
        End Sub

        Public Sub SupportoTelematicoF24E(ByVal ElencoE As String, ByVal Destinazione As String, ByVal AnnoMese As String, Optional ByVal Archivia As Boolean = False, Optional ByVal AbilitaWEB As Boolean = False)
            Scrivi(ElencoE, Destinazione, AnnoMese, "F24TEL_")
        End Sub

        Protected Overrides Sub Componi(ByVal righe As List(Of String), ByVal erogante As DataRow, ByVal fogli As DataTable, ByVal sezioni As Dictionary(Of String, DataTable))
            Dim cf As String = Testo(erogante("PiCf"))
            Dim a As New Record(Lunghezza)
            a.Metti(0, 1, "A")
            a.Metti(15, 5, "F24A0")
            a.Metti(20, 16, cf)
            righe.Add(a.ToString)
            ' The M record takes CodID, CFCob, NuCC, Azco, Azca, Sald and DaVe from the first
            ' sheet only.
            Dim g0 As DataRow = fogli.Rows(0)
            Dim m As New Record(Lunghezza)
            m.Metti(0, 1, "M")
            m.Metti(1, 16, cf)
            m.Metti(17, 8, "00000001")
            If cf.Length = 16 Then
                m.Metti(437, 24, Testo(erogante("Ragn")))
                m.Metti(461, 20, Testo(erogante("Reno")))
            Else
                m.Metti(517, 55, Testo(erogante("Rags")))
            End If
            m.Metti(572, 2, Testo(g0("CodID")))
            m.Metti(574, 16, Testo(g0("CFCob")))
            m.Metti(1740, 27, Testo(g0("NuCC")))
            m.Metti(1785, 5, Testo(g0("Azco")))
            m.Metti(1791, 5, Testo(g0("Azca")))
            m.Importo(1872, g0("Sald"))
            Dim dave As String = Testo(g0("DaVe"))
            ' Only the slashes are removed, so "DD/MM/YYYY" becomes "DDMMYYYY", day first, unlike
            ' the CBI writer's "YYYYMMDD". Any other length gives eight zeros.
            m.Metti(1887, 8, If(dave.Length = 10, dave.Replace("/", ""), "00000000"))
            righe.Add(m.ToString)
            Dim n As Integer = 0
            For Each g As DataRow In fogli.Rows
                n += 1
                Dim peri As String = CStr(g("PERI"))
                Dim v As New Record(Lunghezza)
                v.Metti(0, 1, "V")
                v.Metti(1, 16, cf)
                v.Metti(17, 8, Format(n, "00000000"))
                v.Metti(90, 3, Testo(g("CoUf")))
                v.Metti(93, 11, Testo(g("CoAt")).PadLeft(11, "0"c))
                Dim i As Integer = 0
                ' At most six Erario rows fit, in 58-character slots from 104. Row i starts at 104
                ' + 58·i, and the six slots end at 452, where the totals begin. Rows beyond six
                ' are left out of the record.
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Erario"), peri).Take(6)
                    Dim p As Integer = 104 + i * 58
                    v.Metti(p, 4, Testo(r1("CoTr")))
                    v.Metti(p + 20, 4, Rata(r1))
                    v.Metti(p + 24, 4, AnnoRif(r1("Anno")))
                    v.Importo(p + 28, r1("ImDe"))
                    v.Importo(p + 43, r1("ImCr"))
                    i += 1
                Next
                ' Saldo takes 46 characters, 452 to 497, so the INPS slots start at 498.
                Saldo(v, 452, g("TotA"), g("TotB"), g("SalA"))
                ' The four 67-character INPS slots are first filled with zeros so empty slots read
                ' as zeros rather than blanks. They end at 498 + 4·67 = 766, the INPS totals. A
                ' short text field written later ends in spaces, not zeros.
                For i = 0 To 3
                    Dim p As Integer = 498 + i * 67
                    v.Metti(p, 67, New String("0"c, 67))
                Next
                i = 0
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24INPS"), peri).Take(4)
                    Dim p As Integer = 498 + i * 67
                    v.Metti(p, 4, Testo(r1("CoSe")))
                    v.Metti(p + 4, 4, Testo(r1("CaCo")))
                    v.Metti(p + 8, 17, Testo(r1("Main")))
                    v.Metti(p + 25, 6, MeseAnno(r1("Peda")))
                    v.Metti(p + 31, 6, MeseAnno(r1("Peal")))
                    v.Importo(p + 37, r1("ImDe"))
                    v.Importo(p + 52, r1("ImCr"))
                    i += 1
                Next
                ' The INPS totals end at 812, where the four 44-character Regioni slots begin.
                ' Those end at 812 + 4·44 = 988, the Regioni totals.
                Saldo(v, 766, g("TotC"), g("TotD"), g("SalC"))
                i = 0
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Regioni"), peri).Take(4)
                    Dim p As Integer = 812 + i * 44
                    v.Metti(p, 2, Testo(r1("CoRe")))
                    v.Metti(p + 2, 4, Testo(r1("CoTr")))
                    v.Metti(p + 6, 4, Rata(r1))
                    v.Metti(p + 10, 4, AnnoRif(r1("Anno")))
                    v.Importo(p + 14, r1("ImDe"))
                    v.Importo(p + 29, r1("ImCr"))
                    i += 1
                Next
                Saldo(v, 988, g("TotE"), g("TotF"), g("SalE"))
                ' IDOperazione fills 1034-1051, right after the Regioni totals and before the
                ' Comuni slots at 1052.
                v.Metti(1034, 18, Testo(g("IDOperazione")))
                i = 0
                ' There are four 68-character Comuni slots, ending at 1324, the Comuni totals.
                ' Within a slot, the code, four flags and Nimm come first, then the 15-digit Detra
                ' amount, then tribute, rate, year and the two amounts.
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Comuni"), peri).Take(4)
                    Dim p As Integer = 1052 + i * 68
                    v.Metti(p, 4, Testo(r1("Core")))
                    v.Metti(p + 4, 1, If(Testo(r1("Ravv")) = "/", "1", "0"))
                    v.Metti(p + 5, 1, If(Testo(r1("Varia")) = "/", "1", "0"))
                    v.Metti(p + 6, 1, If(Testo(r1("Acc")) = "/", "1", "0"))
                    v.Metti(p + 7, 1, If(Testo(r1("Saldo")) = "/", "1", "0"))
                    v.Metti(p + 8, 3, Format(Numero(r1("Nimm")), "000"))
                    ' Detra goes only in the first slot, by position; later slots get 0, which is
                    ' fifteen zeros. The CBI writer instead tests Nuri = 1.
                    v.Importo(p + 11, If(i = 0, g("Detra"), 0))
                    v.Metti(p + 26, 4, Testo(r1("CoTr")))
                    v.Metti(p + 30, 4, Rata(r1))
                    v.Metti(p + 34, 4, AnnoRif(r1("Anno")))
                    v.Importo(p + 38, r1("ImDe"))
                    v.Importo(p + 53, r1("ImCr"))
                    i += 1
                Next
                Saldo(v, 1324, g("TotG"), g("TotH"), g("SalG"))
                ' The three 52-character INAIL slots, 1370 to 1525, are zero-filled first. Within
                ' a slot, Nume comes before Caus, the reverse of the CBI order.
                For i = 0 To 2
                    v.Metti(1370 + i * 52, 52, New String("0"c, 52))
                Next
                i = 0
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24INAIL"), peri).Take(3)
                    Dim p As Integer = 1370 + i * 52
                    v.Metti(p, 5, Testo(r1("CoSe")))
                    v.Metti(p + 5, 8, Testo(r1("PoNu")))
                    v.Metti(p + 13, 2, Testo(r1("PoCC")))
                    v.Metti(p + 15, 6, Testo(r1("Nume")))
                    v.Metti(p + 21, 1, Testo(r1("Caus")))
                    v.Importo(p + 22, r1("ImDe"))
                    v.Importo(p + 37, r1("ImCr"))
                    i += 1
                Next
                Saldo(v, 1526, g("TotI"), g("TotL"), g("SalI"))
                ' CoEn comes from the sheet and sits between the INAIL totals, which end at 1571,
                ' and the two 60-character Enti slots starting at 1576.
                v.Metti(1572, 4, Testo(g("CoEn")))
                i = 0
                For Each r1 As DataRow In RigheFoglio(sezioni("F_F24Enti"), peri).Take(2)
                    Dim p As Integer = 1576 + i * 60
                    v.Metti(p, 5, Testo(r1("CoSe")))
                    v.Metti(p + 5, 4, Testo(r1("CaCo")))
                    v.Metti(p + 9, 9, Testo(r1("CoPo")))
                    v.Metti(p + 18, 6, MeseAnno(r1("Peda")))
                    v.Metti(p + 24, 6, MeseAnno(r1("Peal")))
                    v.Importo(p + 30, r1("ImDe"))
                    v.Importo(p + 45, r1("ImCr"))
                    i += 1
                Next
                ' The Enti totals end at 1742. The rest of the V record stays blank.
                Saldo(v, 1696, g("TotM"), g("TotN"), g("SalM"))
                righe.Add(v.ToString)
            Next
            Dim z As New Record(Lunghezza)
            z.Metti(0, 1, "Z")
            ' The Z record closes the file with n, the number of V records, in nine digits.
            z.Metti(1, 9, Format(n, "000000000"))
            righe.Add(z.ToString)
        End Sub

        ''' <summary>A section's debit and credit totals and its balance, with the balance's sign (P/N).</summary>
        Private Shared Sub Saldo(ByVal v As Record, ByVal pos As Integer, ByVal deb As Object, ByVal cre As Object, ByVal sal As Object)
            v.Importo(pos, deb)
            v.Importo(pos + 15, cre)
            v.Metti(pos + 30, 1, If(Numero(sal) < 0, "N", "P"))
            v.Importo(pos + 31, sal)
        End Sub
    End Class

End Namespace
