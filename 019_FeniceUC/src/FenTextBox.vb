' Extends the Windows Forms text box so that, when focus leaves it, the text is checked against
' the rule chosen in CriterioControllo. The result is shown only as a background colour: the
' default colour when the text passes, ColorAvviso for inexact but tolerated text, and ColorErrore
' when the rule is broken. The Validating handler adjusts case where needed and calls one check
' routine. It then reads the colour back, so the colour is the only record of the result shared
' between the routines and the handler.
Imports APWUtility

Public Class FenTextBox
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' With criterion None, or any value not listed, no check runs and the colour from the previous
    ''' check stays, so the ForzaValidazione test below acts on that colour.
    ''' </summary>
    Private Sub FenTextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        Select Case CriterioControllo
            Case DataParse.CodiceFiscale_Piva
                Me.Text = UCase(Me.Text)
                ControlloCodFiscale()
            Case DataParse.Email
                ControlloEmail()
            Case DataParse.IBAN
                ControlloIBAN()
            Case DataParse.CapItalia
                ControlloSemplice(5, TipoFiltro.soloNumeri)
            Case DataParse.CapSvizzera
                ControlloSemplice(4, TipoFiltro.soloNumeri)
            Case DataParse.Provincia
                Me.Text = UCase(Me.Text)
                ControlloSemplice(2, TipoFiltro.soloCaratteri)
            Case Else
        End Select
        If Me.ForzaValidazione Then
            ' Only ColorErrore keeps focus in the box; a ColorAvviso result, such as a rejected
            ' email or a mismatched IBAN, lets focus move on even when ForzaValidazione is set.
            If Me.BackColor = ColorErrore Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The trimmed length must equal Lunghezza, and the pattern then runs on the untrimmed text,
    ''' with \s* allowing blanks around it. With length 5 and soloNumeri, "12345" passes, while
    ''' "1234" fails the length and "12A45" fails the pattern, both giving ColorErrore. An empty box
    ''' is always an error here, whatever CampoObbligatorio says.
    ''' </summary>
    Private Sub ControlloSemplice(ByVal Lunghezza As Integer, Filtro As TipoFiltro)

        If Len(Trim(Me.Text)) = Lunghezza Then
            Select Case Filtro
                Case TipoFiltro.none
                    Me.BackColor = Control.DefaultBackColor
                Case TipoFiltro.soloCaratteri
                    ' Only uppercase letters match, which is why the Provincia case upper-cases
                    ' the text before calling.
                    If System.Text.RegularExpressions.Regex.IsMatch(Me.Text, "^\s*[A-Z]*\s*$") Then
                        Me.BackColor = Control.DefaultBackColor
                    Else
                        Me.BackColor = ColorErrore
                    End If
                Case TipoFiltro.soloNumeri
                    If System.Text.RegularExpressions.Regex.IsMatch(Me.Text, "^\s*[0-9]*\s*$") Then
                        Me.BackColor = Control.DefaultBackColor
                    Else
                        Me.BackColor = ColorErrore
                    End If
            End Select
        Else
            Me.BackColor = ColorErrore
        End If
    End Sub

    Private Sub ControlloIBAN()
        Dim MyCheck As New CheckBancari, IBAN As String, BBAN As String

        ' IBAN checks never set ColorErrore: empty text stays default, and any length other than
        ' 27 gets ColorAvviso.
        Me.BackColor = Control.DefaultBackColor
        If Len(Me.Text) = 0 Then
            'nulla da controllare
            Me.BackColor = Control.DefaultBackColor
        ElseIf Len(Me.Text) = 27 Then
            ' Zero-based positions 5-9 become Abi, 10-14 become Cab and 15 onward becomes
            ' ContoCorrente. The code that CheckBancari rebuilds from them must equal the typed
            ' text exactly; a blank result skips the comparison.
            MyCheck.Abi = Me.Text.Substring(5, 5)
            MyCheck.Cab = Me.Text.Substring(10, 5)
            MyCheck.ContoCorrente = Me.Text.Substring(15)
            BBAN = MyCheck.CalcolaBBAN()
            IBAN = MyCheck.CalcolaIBAN("", BBAN)
            If Trim(IBAN) <> "" Then
                If IBAN <> Me.Text Then
                    Me.BackColor = ColorAvviso
                End If
            End If
        Else
            Me.BackColor = ColorAvviso
        End If
    End Sub


    Private Sub ControlloEmail()
        Dim l As Integer

        l = Len(Trim(Me.Text))
        If l <> 0 Then
            ' A text that MailAddress rejects is only a warning, while an empty box is an error
            ' only when CampoObbligatorio is set.
            If IsValidEmailFormat(Me.Text) Then
                Me.BackColor = Control.DefaultBackColor
            Else
                Me.BackColor = ColorAvviso
            End If
        Else
            If Me.CampoObbligatorio Then
                Me.BackColor = ColorErrore
            Else
                Me.BackColor = Control.DefaultBackColor
            End If
        End If
    End Sub

    Private Function IsValidEmailFormat(ByVal s As String) As Boolean
        Try
            ' The MailAddress constructor throws on text it cannot parse, and that exception
            ' becomes False.
            Dim m As New System.Net.Mail.MailAddress(s)
        Catch
            Return False
        End Try

        Return True
    End Function

    Private Sub ControlloCodFiscale()
        ' The length decides the path: 0 depends on CampoObbligatorio, 11 or 16 characters go to
        ' CodFisPIVA.ZalberixTestCfPIVA with a failure shown as ColorAvviso, and any other length,
        ' for example 15, gives ColorErrore.
        Select Case Len(Trim(Me.Text))
            Case 0
                If Me.CampoObbligatorio Then
                    Me.BackColor = ColorErrore
                Else
                    Me.BackColor = Control.DefaultBackColor
                End If
            Case 11, 16
                If CodFisPIVA.ZalberixTestCfPIVA(Me.Text) Then
                    Me.BackColor = Control.DefaultBackColor
                Else
                    Me.BackColor = ColorAvviso
                End If
            Case Else
                Me.BackColor = ColorErrore
        End Select

    End Sub

    <System.ComponentModel.Category("Controllo Contenuto"), _
     System.ComponentModel.Description("Determina la tipologia di parsing associata al componente"), _
     System.ComponentModel.DefaultValue(DataParse.None)> _
    Property CriterioControllo As DataParse

    <System.ComponentModel.Category("Controllo Contenuto"), _
    System.ComponentModel.Description("Impedisce di lasciare la casella di testo fintanto che è vuota"), _
    System.ComponentModel.DefaultValue(False)> _
    Property CampoObbligatorio As Boolean

    <System.ComponentModel.Category("Controllo Contenuto"), _
    System.ComponentModel.Description("Impedisce di lasciare la casella di testo fintanto che è rilevato un errore"), _
    System.ComponentModel.DefaultValue(False)> _
    Property ForzaValidazione As Boolean

    ''' <summary>
    ''' DefaultValue only tells the designer which value counts as default for serialisation; it
    ''' does not assign the property at run time.
    ''' </summary>
    <System.ComponentModel.Category("Controllo Contenuto"), _
    System.ComponentModel.Description("Il colore della casella di testo qualora il testo digitato non rispettasse il criterio di controllo"), _
    System.ComponentModel.DefaultValue(GetType(Color), "Red")> _
    Property ColorErrore As Color

    <System.ComponentModel.Category("Controllo Contenuto"), _
    System.ComponentModel.Description("Il colore della casella di testo qualora il testo digitato presentasse inesattezze"), _
    System.ComponentModel.DefaultValue(GetType(Color), "Yellow")> _
    Property ColorAvviso As Color


End Class
