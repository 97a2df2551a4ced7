' A progress window with up to two bars (PBPrima, PBSeco), each with a status label above it. Init
' uses a mode number to choose which bars are visible, set their ranges and pick fixed label
' prefixes, then shows the form without blocking and lets it paint. IncBar then moves one bar by a
' signed step and updates its label, rebuilding the prefix through SettaBarre; AzzeraBarra puts a
' bar back to zero. The mode (LocType) and the texts (mTesto1, mTesto2) are set by Init, so Init
' must run before IncBar.
Imports APWUtilityCore
Public Class frmAvanzamento
    ' Gestione Barre: Passa Stringa per 2 barre su label a destra (DIFFERENTI) sopra a ognuna
    ' Gestione Barre: Passa valore di incremento con segno (Neg o Pos) e bar di riferimento

#Region "GESTIONE AVANZAMENTO"
	Private s1 As String = String.Empty
	Private s2 As String = String.Empty
	Private LocType As Integer ' Locale
	Private mTesto1 As String
	Private mTesto2 As String

	Private WM_USER As Integer = 1024
	Private CCM_FIRST As Integer = &H2000
	''' <summary>
	''' Works out to &amp;H2001, and PBM_SETBKCOLOR takes the same value.
	''' </summary>
	Private CCM_SETBKCOLOR As Integer = CCM_FIRST + 1
	Private PBM_SETBKCOLOR As Integer = CCM_SETBKCOLOR
	''' <summary>
	''' Works out to 1024 + 9 = 1033, the common-controls message that sets a progress bar's fill
	''' colour.
	''' </summary>
	Private PBM_SETBARCOLOR As Integer = WM_USER + 9
	Public Function SendMessage(ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
		Return Win32.User32.SendMessage(hwnd, wMsg, wParam, lParam)
	End Function

	''' <summary>
	''' Rebuilds the two label prefixes from LocType. Modes 5 to 7 take them from the texts given to
	''' Init, and any unlisted mode leaves both empty.
	''' </summary>
	Private Sub SettaBarre()
		s1 = String.Empty
		s2 = String.Empty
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
				s1 = String.Empty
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

	Public Sub Init(ByVal IMGSfondo As Image, ByVal IMGLogo As Image, ByVal NPrima As Integer, ByVal tipo As Integer, ByVal NSeco As Integer, Optional ByVal Testo1 As String = "", Optional ByVal Testo2 As String = "", Optional ByVal ColoreScritte As Color = Nothing, Optional ByVal GIFPicture As Image = Nothing, Optional ByVal Font As Font = Nothing)

		LocType = tipo 'Tipo avanzamento
		Me.TopMost = True

		mTesto1 = Testo1
		mTesto2 = Testo2
		If Not IsNothing(Font) Then
			Me.EFont = Font
		End If

		' Assegno il massimo ad ogni barra
		Select Case LocType
			' Prima barra
			Case 0
				' evita 0 visuale
				PBPrima.Minimum = 0
				' The maximum is one above the requested count because IncBar moves only while the
				' new value stays below Maximum. With NPrima = 10 the bar can reach 10 but never
				' 11.
				PBPrima.Maximum = NPrima + 1
				PBPrima.Value = 0
			Case 1
				' evita 0 visuale
				PBSeco.Minimum = 0
				PBSeco.Maximum = NSeco + 1
				PBSeco.Value = 0
			' These modes use only the first bar, so the second bar and its label are hidden.
			Case 2, 3, 5
				' evita 0 visuale
				PBPrima.Minimum = 0
				PBPrima.Maximum = NPrima + 1
				PBPrima.Value = 0
				PBSeco.Visible = False
				OpStatus1.Visible = False
			Case 4, 6
				' evita 0 visuale
				PBPrima.Minimum = 0
				PBPrima.Maximum = NPrima + 1
				PBPrima.Value = 0
				' evita 0 visuale
				PBSeco.Minimum = 0
				PBSeco.Maximum = NSeco + 1
				PBSeco.Value = 0
			' This mode hides both bars and the second label and shows the image passed as
			' GIFPicture instead.
			Case 7
				PBPrima.Visible = False
				PBSeco.Visible = False
				OpStatus1.Visible = False
				GifPictureBox.Image = GIFPicture
				GifPictureBox.Visible = True

		End Select
		SettaBarre()

		' A colour argument left as Nothing arrives as an empty Color, so the labels fall back to
		' black.
		If ColoreScritte.IsEmpty Then
			ColoreScritte = Color.Black
		End If
		OpStatus.ForeColor = ColoreScritte
		OpStatus1.ForeColor = ColoreScritte
		OpStatus.Text = s1
		OpStatus1.Text = s2

		Me.BackgroundImage = IMGSfondo
		LogoPictureBox.BackgroundImage = IMGLogo

		' Show does not block. DoEvents lets the form paint before control goes back to the
		' caller's work.
		Me.Show()
		System.Windows.Forms.Application.DoEvents()
	End Sub

    ''' <summary>
    ''' These range properties write straight to the bars and skip the +1 that Init adds.
    ''' </summary>
    Public Property Max1() As Integer
        Get
            Max1 = PBPrima.Maximum
        End Get
        Set(ByVal Value As Integer)
            PBPrima.Maximum = Value
        End Set
    End Property
    Public Property Max2() As Integer
        Get
            Max2 = PBSeco.Maximum
        End Get
        Set(ByVal Value As Integer)
            PBSeco.Maximum = Value
        End Set
    End Property

    Public Property Min1() As Integer
        Get
            Min1 = PBPrima.Minimum
        End Get
        Set(ByVal Value As Integer)
            PBPrima.Minimum = Value
        End Set
    End Property
    Public Property Min2() As Integer
        Get
            Min2 = PBSeco.Minimum
        End Get
        Set(ByVal Value As Integer)
            PBSeco.Minimum = Value
        End Set
    End Property


	Public Sub IncBar(ByVal Bar As String, Optional ByVal valore As Long = 1, Optional ByVal TestoPrima As String = "", Optional ByVal TestoSeconda As String = "")
		Dim Inc As Long
		Dim t As Long
		If Not Utilità.IsMissing(valore) Then
			Inc = valore
		Else
			Inc = 1
		End If

		Select Case Bar
			Case "P"
				t = PBPrima.Value
				' The step is applied only if the result stays strictly between 0 and Maximum.
				' From 9 with Maximum 11, a step of 3 (giving 12) is ignored, and a negative step
				' can never bring the bar to 0, which needs AzzeraBarra.
				If t + Inc < PBPrima.Maximum And t + Inc > 0 Then PBPrima.Value = PBPrima.Value + Inc
				If TestoPrima <> String.Empty Then
					' With a text, the label becomes "prefix - text", or just the text if there is
					' no prefix. Without a text, an empty prefix leaves the previous label as it
					' was.
					SettaBarre()
					If s1 <> String.Empty Then
						OpStatus.Text = s1 & " - " & TestoPrima
					Else
						OpStatus.Text = TestoPrima
					End If
				Else
					If s1 <> String.Empty Then OpStatus.Text = s1
				End If
				PBPrima.Refresh()

			Case "S"
				t = PBSeco.Value
				If t + Inc < PBSeco.Maximum And t + Inc > 0 Then PBSeco.Value = PBSeco.Value + Inc
				If TestoSeconda <> String.Empty Then
					SettaBarre()
					If s2 <> String.Empty Then
						OpStatus1.Text = s2 & " - " & TestoSeconda
					Else
						OpStatus1.Text = TestoSeconda
					End If
				Else
					If s2 <> String.Empty Then OpStatus1.Text = s2
				End If
				PBSeco.Refresh()
		End Select

		' Lets the window repaint while the caller runs a long loop on the UI thread.
		System.Windows.Forms.Application.DoEvents()
		Me.Refresh()
	End Sub

	''' <summary>
	''' Any code other than "P" or "S" is ignored, and the labels are left as they are.
	''' </summary>
	Public Sub AzzeraBarra(ByVal Bar As String)
		Select Case Bar
			Case "P"
				PBPrima.Value = 0
			Case "S"
				PBSeco.Value = 0
		End Select
	End Sub

	Private Sub Form_Load() Handles MyBase.Load
		' The colours are Win32 COLORREF values (0x00BBGGRR): &HFF is red for the first bar and
		' &HC000 is green for the second.
		pbarForeColor(PBPrima.Handle, &HFF)
		pbarForeColor(PBSeco.Handle, &HC000)
	End Sub

	Private Sub pbarForeColor(ByVal hwnd As Integer, ByVal color As Integer)
		SendMessage(hwnd, PBM_SETBARCOLOR, 0, color)
	End Sub

	Private Sub pbarBackColor(ByVal hwnd As Integer, ByVal color As Integer)
		SendMessage(hwnd, PBM_SETBKCOLOR, 0, color)
	End Sub
	''' <summary>
	''' The getter returns the first label's font, while the setter applies the font to both labels.
	''' </summary>
	Public Property EFont() As Font
		Get
			Return OpStatus.Font
		End Get
		Set(ByVal Value As Font)
			OpStatus.Font = Value
			OpStatus1.Font = Value
		End Set
	End Property

#End Region
End Class
