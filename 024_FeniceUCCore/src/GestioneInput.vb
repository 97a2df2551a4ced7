' Validates, normalises and formats values typed into form controls, and binds those controls to
' data. FormattaValore picks a conversion from the first letter of a format code. For "A" codes it
' first passes the text through FormattaDataAPW, which turns short digit forms into dd/mm/yyyy,
' then checks it against one of the pattern fields. It records the outcome in ValoreValido, which
' callers read after the call. FiltraInput rejects single keystrokes by TipoInput, DataValida and
' EmailValida check whole values, and CaricaDatiControlli uses GetAllControlsOfType to find
' controls and bind each one by its name.
Imports System.Text.RegularExpressions

Public Class GestioneInput
    ''' <summary>
    ''' Day 00–31, month 01–15, year 1900–2099; used by the "AMY" format, which then replaces the
    ''' day with 00.
    ''' </summary>
    Public RegExpAMY As String = "^(0[0-9]|[12][0-9]|3[01])/(0[1-9]|1[0-5])/(19|20)\d{2}$"
    ''' <summary>
    ''' Day 01–31, month 01–15, year 1900–2099; used by "ADMY", which keeps the text as it is.
    ''' </summary>
    Public RegExpADMY As String = "^(0[1-9]|[12][0-9]|3[01])/(0[1-9]|1[0-5])/(19|20)\d{2}$"
    ''' <summary>
    ''' Like RegExpAMY, but the month may also be 00; used by "AY".
    ''' </summary>
    Public RegExpAY As String = "^(0[0-9]|[12][0-9]|3[01])/(0[0-9]|1[0-5])/(19|20)\d{2}$"

    ''' <summary>
    ''' Day 01–31, month 01–15, and the year may also start with 00, so 0000 passes; used by "ADM".
    ''' </summary>
    Public RegExpADM As String = "^(0[1-9]|[12][0-9]|3[01])/(0[1-9]|1[0-5])/(00|19|20)\d{2}$"
    ''' <summary>
    ''' Loosest pattern: day and month may be 00 and the year may start with 00; used when the
    ''' format is just "A".
    ''' </summary>
    Public RegExpA As String = "^(0[0-9]|[12][0-9]|3[01])/(0[0-9]|1[0-5])/(00|19|20)\d{2}$"
    ''' <summary>
    ''' Day 00–31, month 01–15, year starting 00, 19 or 20; used by "AM".
    ''' </summary>
    Public RegExpAM As String = "^(0[0-9]|[12][0-9]|3[01])/(0[1-9]|1[0-5])/(00|19|20)\d{2}$"

    ''' <summary>
    ''' Outcome of the latest FormattaValore call, reset to False at the start of each call.
    ''' </summary>
    Dim m_ValoreValido As Boolean
    Public Enum TipoInput
        TestoNumerico = 1
        Data = 2
        NumeroDecimale = 3
        NumeroIntero = 4
        TipologiaDP = 5
        GiornoLavorato = 6
        CauPresTipoCopertura = 7
        CauPresOperazione = 8
    End Enum
    Public Property ValoreValido() As Boolean
        Get
            Return m_ValoreValido
        End Get
        Set(value As Boolean)
            m_ValoreValido = value
        End Set
    End Property
    Public Function FormattaValore(ByVal Valore As Object, ByVal Formato As String) As String
        Dim StrFormattato As String = String.Empty
        Try
            ' Cleared first, so a caught exception or a date that fails its pattern leaves an
            ' empty result reported as invalid.
            m_ValoreValido = False
            ' An empty Formato makes Substring throw, which lands in the Catch and returns an
            ' empty string.
            Select Case Formato.Substring(0, 1)
                Case "F"
                    If APWUtilityCore.CodFisPIVA.ZalberixTestCfPIVA(Valore.ToString().ToUpper()) Then
                        StrFormattato = Valore.ToString().ToUpper()
                        m_ValoreValido = True
                    End If
                Case "A"
                    ' Short entries are expanded first, e.g. "032024" becomes "00/03/2024", so
                    ' that they can match the slashed patterns below.
                    Valore = FormattaDataAPW(Valore)
                    ' The rest of the code picks the pattern and which parts are kept; an unknown
                    ' suffix leaves the result empty and invalid.
                    Select Case Formato.Substring(1)
                        Case "DMY"
                            If Regex.IsMatch(Valore, RegExpADMY) Then
                                StrFormattato = Valore
                                m_ValoreValido = True
                            End If
                        Case "MY"
                            If Regex.IsMatch(Valore, RegExpAMY) Then
                                ' Example: "15/03/2024" becomes "00/03/2024".
                                StrFormattato = "00/" & Valore.substring(3)
                                m_ValoreValido = True
                            End If
                        Case "Y"
                            If Regex.IsMatch(Valore, RegExpAY) Then
                                ' Example: "15/03/2024" becomes "00/00/2024".
                                StrFormattato = "00/00/" & Valore.substring(6)
                                m_ValoreValido = True
                            End If
                        Case "M"
                            If Regex.IsMatch(Valore, RegExpAM) Then
                                ' Example: "15/03/2024" becomes "00/03/0000".
                                StrFormattato = "00/" & Valore.substring(3, 2) & "/0000"
                                m_ValoreValido = True
                            End If
                        Case "DM"
                            If Regex.IsMatch(Valore, RegExpADM) Then
                                ' The first six characters include the trailing slash, so
                                ' "15/03/2024" becomes "15/03/0000".
                                StrFormattato = Valore.substring(0, 6) & "0000"
                                m_ValoreValido = True
                            End If
                        Case String.Empty
                            If Regex.IsMatch(Valore, RegExpA) Then
                                StrFormattato = Valore
                                m_ValoreValido = True
                            End If
                    End Select

                Case "N", "C", "P"
                    ' If Valore cannot be converted, CDbl throws before the assignment, so the
                    ' result stays empty and invalid.
                    StrFormattato = Format(CDbl(Valore), Formato)
                    m_ValoreValido = True
                Case "D"
                    StrFormattato = Format(CDate(Valore), Formato)
                    m_ValoreValido = True
                Case "T", "t"
                    StrFormattato = Format(CDate(Valore), Formato)
                    m_ValoreValido = True
                Case "L"
                    StrFormattato = LCase(Valore)
                    m_ValoreValido = True
                Case "U"
                    StrFormattato = UCase(Valore)
                    m_ValoreValido = True
                ' Any other first letter passes the whole format string to Format unchanged.
                Case Else
                    StrFormattato = Format(Valore, Formato)
                    m_ValoreValido = True
            End Select

        Catch ex As Exception

        End Try
        Return StrFormattato

    End Function
    ''' <summary>
    ''' Expands compact date entries to dd/mm/yyyy, with 00 for an omitted day. The length checks
    ''' run in sequence, and each expansion yields ten characters, so at most one rule applies. Any
    ''' other input is returned unchanged.
    ''' </summary>
    Public Function FormattaDataAPW(ByVal testo As String) As String
        'Facciamo tutti gli Aggiustamenti previsti 

        Dim CarAcapire As String = testo

        If Len(CarAcapire) = 5 Then
            ' Example: "12024" (month 1, year 2024) becomes "00/01/2024".
            If IsNumeric(CarAcapire) Then CarAcapire = "00/0" & Mid(CarAcapire, 1, 1) & "/" & Mid(CarAcapire, 2)
        End If

        If Len(CarAcapire) = 6 Then
            If IsNumeric(CarAcapire) Then
                ' Example: "032024" becomes "00/03/2024".
                CarAcapire = "00/" & Mid(CarAcapire, 1, 2) & "/" & Mid(CarAcapire, 3)
            ElseIf Mid(CarAcapire, 2, 1) = "/" Then
                ' A one-digit month typed with a slash, "3/2024", becomes "00/03/2024".
                CarAcapire = "00/0" & CarAcapire
            End If
        End If

        ' Any seven-character text gets the prefix without further checks, e.g. "03/2024" becomes
        ' "00/03/2024".
        If Len(CarAcapire) = 7 Then CarAcapire = "00/" & CarAcapire

        If Len(CarAcapire) = 8 Then
            ' Example: "15032024" becomes "15/03/2024".
            If IsNumeric(CarAcapire) Then CarAcapire = Left(CarAcapire, 2) & "/" & Mid(CarAcapire, 3, 2) & "/" & Mid(CarAcapire, 5)
        End If
        FormattaDataAPW = CarAcapire
    End Function
    ''' <summary>
    ''' Checks a character already entered and, if it is not allowed for Tipo, sends a Backspace
    ''' keystroke through SendKeys. The keystroke goes to the focused control, so this must run
    ''' while the control that got the character still has focus. Codes are ASCII: 8 Backspace, 27
    ''' Esc, 44 comma, 45 minus, 47 slash, 48–57 digits.
    ''' </summary>
    Public Sub FiltraInput(ByVal Tipo As TipoInput, ByVal carattere As Char)
        Select Case Tipo
            Case TipoInput.Data
                Select Case Asc(carattere)
                    'se è il Backspace = 8 o ESC=27 diciamo BINGO!!!
                    Case 8, 27
                    ' Slash and digits.
                    Case 47 To 57
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.TestoNumerico
                Select Case Asc(carattere)
                    'se è il Backspace = 8 o ESC=27 diciamo BINGO!!!
                    Case 8, 27
                    Case 48 To 57
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.NumeroDecimale
                Select Case Asc(carattere)
                    'se è il Backspace = 8 o ESC=27 diciamo BINGO!!!
                    Case 8, 27
                    ' Comma and minus pass one character at a time, so their position and count
                    ' are not checked here.
                    Case 44 To 45
                    Case 48 To 57
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.NumeroIntero
                'niente virgola
                Select Case Asc(carattere)
                    'se è il Backspace = 8 o ESC=27 diciamo BINGO!!!
                    Case 8, 27, 45
                    ' Together with the case above, which also lets minus (45) through, only a
                    ' sign and digits pass.
                    Case 48 To 57
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.TipologiaDP
                ' Letters are compared upper-cased, so "c" passes as well as "C".
                Select Case UCase(carattere)
                    Case "C", "D", "N"
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.GiornoLavorato
                Select Case UCase(carattere)
                    Case "N", "S"
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.CauPresTipoCopertura
                Select Case UCase(carattere)
                    Case "0", "1", "2", "X"
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
            Case TipoInput.CauPresOperazione
                Select Case UCase(carattere)
                    Case "C", "S", "X", "Y"
                    Case Else
                        System.Windows.Forms.SendKeys.Send("{BACKSPACE}")
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' An empty or blank address counts as valid. Otherwise the address needs one @, with letters,
    ''' digits or ._%+- before it, and a domain ending in a dot and at least two letters.
    ''' </summary>
    Public Function EmailValida(email As String) As Boolean
        Dim rtn As Boolean = False
        If String.IsNullOrWhiteSpace(email) Then
            rtn = True
        Else
            Dim pattern As String = "^[a-zA-Z0-9._%+-]+@[a-zA-Z0-9.-]+\.[a-zA-Z]{2,}$"
            rtn = Regex.IsMatch(email, pattern)
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' Blank input counts as valid. Eight digits are rewritten in place to dd/mm/yyyy, and since
    ''' data is ByRef the caller sees the slashed text. Without Speciale the date must match day
    ''' 01–31, month 01–12 and year 1900–2099, and it must also pass IsDate.
    ''' </summary>
    Public Function DataValida(ByRef data As String, Optional Speciale As Boolean = False) As Boolean

        Dim rtn As Boolean = False
        If String.IsNullOrWhiteSpace(data) Then
            rtn = True
        Else
            If data.Length = 8 And IsNumeric(data) Then data = $"{data.Substring(0, 2)}/{data.Substring(2, 2)}/{data.Substring(4, 4)}"
            Dim pattern As String
            If Speciale Then
                ' Speciale allows 00 for the day or month, 0000 for the year, and months 13–15.
                ' Such values fail IsDate and are judged by the rules below.
                pattern = "^((0[1-9]|[12][0-9]|3[01]|00)\/(0[1-9]|1[0-5]|00)\/((19|20)\d{2}|0000)|(0[1-9]|[12][0-9]|3[01]|00)(0[1-9]|1[0-5]|00)((19|20)\d{2}|0000))$"
                If Regex.IsMatch(data, pattern) Then
                    If IsDate(data) Then
                        rtn = True
                    Else
                        ' These substring positions assume the slashed form, which the rewrite
                        ' above gives for eight-digit input.
                        Dim giorno As Integer = data.Substring(0, 2)
                        Dim mese As Integer = data.Substring(3, 2)
                        Dim anno As Integer = data.Substring(6, 4)
                        ' A 00 day passes whatever month and year follow, e.g. "00/14/0000".
                        If giorno = 0 Then
                            rtn = True
                        ElseIf mese <> 0 And anno <> 0 Then
                            ' With both month and year given, the day is compared with FineMese
                            ' for them, e.g. "31/04/2023" against FineMese(4, 2023).
                            rtn = (giorno <= APWUtilityCore.Utilità.FineMese(mese, anno))
                        ElseIf mese > 0 And mese <= 12 Then
                            ' Year 0000 with a real month: the day is compared with FineMese using
                            ' the year 2024.
                            rtn = (giorno <= APWUtilityCore.Utilità.FineMese(mese, 2024))
                        ElseIf mese >= 13 And mese <= 15 Then
                            ' Months 13–15 with year 0000 pass for any day 01–31. A month of 00
                            ' with a non-zero day matches none of these branches and stays False.
                            rtn = True
                        End If
                    End If
                End If
            Else
                pattern = "^((0[1-9]|[12][0-9]|3[01])\/(0[1-9]|1[0-2])\/(19|20)\d{2}|(0[1-9]|[12][0-9]|3[01])(0[1-9]|1[0-2])(19|20)\d{2})$"
                If Regex.IsMatch(data, pattern) Then
                    ' Returns at once; when the pattern fails, rtn stays False.
                    Return IsDate(data)
                End If
            End If
        End If
        Return rtn

    End Function

    ''' <summary>
    ''' Walks the control tree depth-first and returns every descendant of parent that is a T, each
    ''' one ahead of its own descendants; parent itself is not included.
    ''' </summary>
    Public Function GetAllControlsOfType(Of T As Control)(parent As Control) As List(Of T)
        Dim controlList As New List(Of T)()

        For Each ctrl As Control In parent.Controls
            If TypeOf ctrl Is T Then
                controlList.Add(DirectCast(ctrl, T))
            End If

            If ctrl.HasChildren Then
                controlList.AddRange(GetAllControlsOfType(Of T)(ctrl))
            End If
        Next

        Return controlList
    End Function

    ''' <summary>
    ''' Each control whose name starts with its type's two-letter prefix is bound to the member
    ''' named by the rest of the name, so TXImporto binds to "Importo", of the item DataSource(DataSourceIndex).
    ''' </summary>
    Public Sub CaricaDatiControlli(ByRef DataSource As Object, ByVal FormChiamante As System.Windows.Forms.Control)
        ' Each control type has its own Try. An exception in one group, such as a name shorter
        ' than two characters or a bad DataSourceIndex, stops only the rest of that group.
        Dim w_TN As List(Of ucTextBox)

        Try
            Try
                Dim controlList = GetAllControlsOfType(Of ucTX)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "TX" Then
                        ' DataSource is late-bound and indexed by the control's DataSourceIndex,
                        ' so one form can draw from several items.
                        ctrl.DataSource = DataSource(ctrl.DataSourceIndex)
                        ctrl.DataMember = ctrl.Name.Substring(2)
                    End If

                Next
            Catch ex As Exception
            End Try

            Try
                Dim controlList = GetAllControlsOfType(Of ucCF)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "CF" Then
                        ctrl.DataSource = DataSource(ctrl.DataSourceIndex)
                        ctrl.DataMember = ctrl.Name.Substring(2)
                    End If

                Next
            Catch ex As Exception
            End Try

            ' Both ucTN and ucNI controls are collected, but only those whose names start with TN
            ' are bound. Each control has its own Try, so a failure skips just that control.
            w_TN = GetAllControlsOfType(Of ucTextBox)(FormChiamante).Where(Function(c) TypeOf c Is ucTN OrElse TypeOf c Is ucNI).ToList
            For Each ctrl In w_TN
                Try
                    If ctrl.Name.Substring(0, 2) = "TN" Then
                        ' An existing Testo binding is removed first, since Windows Forms refuses
                        ' two bindings on one property; this lets repeated calls rebind to a new
                        ' DataSource with formatting enabled.
                        If ctrl.DataBindings("Testo") IsNot Nothing Then ctrl.DataBindings.Remove(ctrl.DataBindings("Testo"))
                        If ctrl.DataBindings("Testo") Is Nothing Then ctrl.DataBindings.Add("Testo", DataSource(ctrl.DataSourceIndex), ctrl.Name.Substring(2), True)
                    End If
                Catch ex As Exception

                End Try
            Next
            Try
                Dim controlList = GetAllControlsOfType(Of ucEM)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "EM" Then
                        ctrl.DataSource = DataSource(ctrl.DataSourceIndex)
                        ctrl.DataMember = ctrl.Name.Substring(2)
                    End If

                Next
            Catch ex As Exception
            End Try

            Try
                Dim controlList = GetAllControlsOfType(Of ucPI)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "PI" Then
                        ctrl.DataSource = DataSource(ctrl.DataSourceIndex)
                        ctrl.DataMember = ctrl.Name.Substring(2)
                    End If

                Next
            Catch ex As Exception
            End Try

            Try
                Dim controlList = GetAllControlsOfType(Of ucDT)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "DT" Then
                        ctrl.DataSource = DataSource(ctrl.DataSourceIndex)
                        ctrl.DataMember = ctrl.Name.Substring(2)
                    End If

                Next
            Catch ex As Exception
            End Try
            Try
                Dim controlList = GetAllControlsOfType(Of ucSX)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "SX" Then
                        ctrl.DataSource = DataSource(ctrl.DataSourceIndex)
                        ctrl.DataMember = ctrl.Name.Substring(2)
                    End If

                Next
            Catch ex As Exception
            End Try

            Try
                Dim controlList = GetAllControlsOfType(Of ucCheckBox)(FormChiamante)

                For Each ctrl In controlList
                    ' Check boxes are bound through their Checked property rather than DataSource
                    ' and DataMember.
                    If ctrl.Name.Substring(0, 2) = "CH" Then
                        If ctrl.DataBindings("Checked") IsNot Nothing Then ctrl.DataBindings.Remove(ctrl.DataBindings("Checked"))
                        If ctrl.DataBindings("Checked") Is Nothing Then ctrl.DataBindings.Add("Checked", DataSource(ctrl.DataSourceIndex), ctrl.Name.Substring(2), True)
                    End If
                Next
            Catch ex As Exception
            End Try

            Try
                Dim controlList = GetAllControlsOfType(Of ucND)(FormChiamante)

                For Each ctrl In controlList
                    If ctrl.Name.Substring(0, 2) = "ND" Then
                        ' Same remove-then-add rebinding of Testo as for the TN controls.
                        If ctrl.DataBindings("Testo") IsNot Nothing Then ctrl.DataBindings.Remove(ctrl.DataBindings("Testo"))
                        If ctrl.DataBindings("Testo") Is Nothing Then ctrl.DataBindings.Add("Testo", DataSource(ctrl.DataSourceIndex), ctrl.Name.Substring(2), True)
                    End If
                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Binds the combo box's Valore property to NomeCampo of DataSource, removing any earlier
    ''' binding first so the call can be repeated.
    ''' </summary>
    Public Sub AssegnaValoreVociComboBox(ByVal ComboBox As ucComboBox, ByRef DataSource As Object, ByVal NomeCampo As String)

        If ComboBox.DataBindings("Valore") IsNot Nothing Then ComboBox.DataBindings.Remove(ComboBox.DataBindings("Valore"))
        ComboBox.DataBindings.Add("Valore", DataSource, NomeCampo, True)
    End Sub
End Class
