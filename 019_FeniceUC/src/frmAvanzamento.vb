' A progress window with two bars whose layout and captions depend on the type code passed to
' Init. PBPrima sits over OpStatus and PBSeco over OpStatus1. The caller must call Init first: it
' sizes the bars, stores the mode and custom texts, and shows the form without blocking. The
' caller then advances the bars with IncBar, or resets them with AzzeraBarra, while its own work
' runs. SettaBarre turns the stored mode into the base captions s1 and s2, which IncBar reuses as
' prefixes.
Imports APWUtility.Utilità
Public Class frmAvanzamento
    Dim s1 As String = ""
    Dim s2 As String = ""
    Dim LocType As Integer
    Dim mTesto1 As String
    Dim mTesto2 As String

    ''' <summary>
    ''' These are progress-bar message codes built from the Win32 bases: PBM_SETBARCOLOR is WM_USER
    ''' + 9 = &amp;H409, and PBM_SETBKCOLOR equals CCM_SETBKCOLOR = &amp;H2001.
    ''' </summary>
    Private WM_USER As Long = &H400&
    Private CCM_FIRST As Long = &H2000
    Private CCM_SETBKCOLOR As Long = CCM_FIRST + 1
    Private PBM_SETBKCOLOR As Long = CCM_SETBKCOLOR
    Private PBM_SETBARCOLOR As Long = WM_USER + 9
    ''' <summary>
    ''' Passes the message unchanged to Win32.User32.SendMessage and returns its result.
    ''' </summary>
    Public Function SendMessage(ByVal hwnd As Long, ByVal wMsg As Long, ByVal _
        wParam As Long, ByVal lParam As Long) As Long
        Return Win32.User32.SendMessage(hwnd, wMsg, wParam, lParam)
    End Function
    ''' <summary>
    ''' Derives the base captions from LocType; modes 5 to 7 use the texts saved by Init, and a mode
    ''' outside 0 to 7 leaves both captions empty, so no prefix is shown.
    ''' </summary>
    Private Sub SettaBarre()
        s1 = ""
        s2 = ""

        Select Case LocType
            Case 0
                s1 = "Importazione"
                s2 = "Avanzamento generale"
            Case 1
                s2 = "Avanzamento generale"
            Case 2
                s1 = "Esportazione"
            Case 3
                s1 = "Rigenerazione"
            Case 4
                s1 = ""
                s2 = "Esportazione"
            Case 5
                s1 = mTesto1
            Case 6
                s1 = mTesto1
                s2 = mTesto2
            Case 7
                s1 = mTesto1
        End Select
    End Sub

    ''' <summary>
    ''' Each Maximum is set one above the requested count because IncBar only accepts values
    ''' strictly below Maximum; with NPrima = 10 the maximum becomes 11 and the bar can reach 10.
    ''' Bars that the chosen mode does not configure keep their designer settings.
    ''' </summary>
    Public Sub Init(ByVal IMGSfondo As Image, ByVal IMGLogo As Image, ByVal NPrima As Integer, ByVal tipo As Integer, NSeco As Integer, Optional Testo1 As String = "", Optional Testo2 As String = "", Optional ColoreScritte As Color = Nothing, Optional GIFPicture As Image = Nothing)
        LocType = tipo
        TopMost = True
        mTesto1 = Testo1
        mTesto2 = Testo2
        Select Case LocType
            Case 0  'IMPORTAZIONE (PRIMA E SECONDA BARRA VISIBILI)
                PBPrima.Minimum = 0
                PBPrima.Maximum = NPrima + 1
                PBPrima.Value = 0
                PBSeco.Minimum = 0
                PBSeco.Maximum = NSeco + 1
                PBSeco.Value = 0
            Case 1  'IMPORTAZIONE (VISIBILE SOLO LA SECONDA BARRA = AVANZAMENTO GENERALE)
                PBSeco.Minimum = 0
                PBSeco.Maximum = NSeco + 1
                PBSeco.Value = 0
            Case 2  'ESPORTAZIONE singola
                PBPrima.Minimum = 0
                PBPrima.Maximum = NPrima + 1
                PBPrima.Value = 0

                PBSeco.Visible = False
                OpStatus1.Visible = False
            Case 3  'RIGENERAZIONE
                PBPrima.Minimum = 0
                PBPrima.Maximum = NPrima + 1
                PBPrima.Value = 0

                PBSeco.Visible = False
                OpStatus1.Visible = False
            Case 4  'ESPORTAZIONE
                PBPrima.Minimum = 0
                PBPrima.Maximum = NPrima + 1
                PBPrima.Value = 0
                PBSeco.Minimum = 0
                PBSeco.Maximum = NSeco + 1
                PBSeco.Value = 0
            Case 5  'Generica 1
                PBPrima.Minimum = 0
                PBPrima.Maximum = NPrima + 1
                PBPrima.Value = 0

                PBSeco.Visible = False
                OpStatus1.Visible = False
            Case 6  'Generica 1 + Generica2
                PBPrima.Minimum = 0
                PBPrima.Maximum = NPrima + 1
                PBPrima.Value = 0
                PBSeco.Minimum = 0
                PBSeco.Maximum = NSeco + 1
                PBSeco.Value = 0
            Case 7  'Gif
                PBPrima.Visible = False
                PBSeco.Visible = False
                OpStatus1.Visible = False
                GifPictureBox.Image = GIFPicture
                GifPictureBox.Visible = True
            Case Else

        End Select

        SettaBarre()

        ' An omitted colour arrives as the default Color, which is empty, so the captions fall
        ' back to black.
        If ColoreScritte.IsEmpty Then
            ColoreScritte = Color.Black
        End If

        OpStatus.ForeColor = ColoreScritte
        OpStatus1.ForeColor = ColoreScritte
        OpStatus.Text = s1
        OpStatus1.Text = s2

        Me.BackgroundImage = IMGSfondo
        LogoPictureBox.BackgroundImage = IMGLogo

        ' Show is non-modal, so Init returns to the caller; DoEvents lets the form paint before
        ' the caller's work starts.
        Me.Show()
        Application.DoEvents()
    End Sub

    Property Max1() As Integer
        Get
            Max1 = PBPrima.Maximum
        End Get

        Set(ByVal NewValue As Integer)
            PBPrima.Maximum = NewValue
        End Set
    End Property

    Property Max2() As Integer
        Get
            Max2 = PBSeco.Maximum
        End Get

        Set(ByVal NewValue As Integer)
            PBSeco.Maximum = NewValue
        End Set
    End Property

    Property Min1() As Integer
        Get
            Min1 = PBPrima.Minimum
        End Get

        Set(ByVal NewValue As Integer)
            PBPrima.Minimum = NewValue
        End Set
    End Property


    Property Min2() As Integer
        Get
            Min2 = PBSeco.Minimum
        End Get

        Set(ByVal NewValue As Integer)
            PBSeco.Minimum = NewValue
        End Set
    End Property

    ''' <summary>
    ''' Bar is "P" for the first bar or "S" for the second; any other value only pumps messages.
    ''' </summary>
    Sub IncBar(ByVal Bar As String, Optional ByVal valore As Long = 1, Optional ByVal TestoPrima As String = "", Optional ByVal TestoSeconda As String = "")
        Dim Incr As Long
        ' Incr falls back to 1 only when IsMissing reports the argument as missing.
        If Not IsMissing(valore) Then
            Incr = valore
        Else
            Incr = 1
        End If

        Dim ValBar As Long

        Select Case Bar
            Case "P"
                ValBar = PBPrima.Value
                ' A step that would reach Maximum, or drop to zero or below, is skipped rather
                ' than clamped; with value 10, Maximum 11 and Incr 1, the sum 11 is not below 11,
                ' so the bar stays at 10.
                If ValBar + Incr < PBPrima.Maximum And ValBar + Incr > 0 Then PBPrima.Value += Incr
                If TestoPrima <> "" Then
                    ' The caption becomes the mode label, a dash and TestoPrima, for example
                    ' "Esportazione - " plus the text in mode 2; a mode without a label shows
                    ' TestoPrima alone.
                    SettaBarre()
                    If s1 <> "" Then
                        OpStatus.Text = s1 & " - " & TestoPrima
                    Else
                        OpStatus.Text = TestoPrima
                    End If
                Else
                    ' Without new text, the caption returns to the plain mode label and drops the
                    ' detail added by an earlier call; if the label is empty, the old text stays.
                    If s1 <> "" Then OpStatus.Text = s1
                End If

            Case "S"
                ValBar = PBSeco.Value
                ' The same rules as for the first bar, applied to PBSeco and OpStatus1.
                If ValBar + Incr < PBSeco.Maximum And ValBar + Incr > 0 Then PBSeco.Value += Incr
                If TestoSeconda <> "" Then
                    SettaBarre()
                    If s2 <> "" Then
                        OpStatus1.Text = s2 & " - " & TestoSeconda
                    Else
                        OpStatus1.Text = TestoSeconda
                    End If
                Else
                    If s2 <> "" Then OpStatus1.Text = s2
                End If

        End Select
        ' Pumping messages here lets the form repaint between calls from the caller's loop.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sets the chosen bar back to zero and leaves its caption unchanged; values other than "P" and
    ''' "S" are ignored.
    ''' </summary>
    Sub AzzeraBarra(ByVal Bar As String)
        Select Case Bar
            Case "P"
                PBPrima.Value = 0
            Case "S"
                PBSeco.Value = 0
        End Select

    End Sub

    ''' <summary>
    ''' Runs when Init first shows the form, after the bars have been sized.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        ' Imposta il colore delle barre
        Call pbarForeColor(PBPrima.Handle, 255)   'RED
        Call pbarForeColor(PBSeco.Handle, 49152)  'GREEN

    End Sub

    ''' <summary>
    ''' The colour travels as the message's lParam in Win32 COLORREF form.
    ''' </summary>
    Private Sub pbarForeColor(ByVal hwnd As Integer, ByVal color As Integer)
        Call SendMessage(hwnd, PBM_SETBARCOLOR, 0, color)
    End Sub

    Private Sub pbarBackColor(ByVal hwnd As Integer, ByVal color As Integer)
        Call SendMessage(hwnd, PBM_SETBKCOLOR, 0, color)
    End Sub

End Class
