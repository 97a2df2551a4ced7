Imports C1.Win.C1SuperTooltip
Imports System.Text
Imports System.Net

''' <summary>
''' classe per la creazione dei tooltip generici
''' </summary>
''' <remarks></remarks>
Public Class clsToolTip
	Private m_toolTip As C1SuperTooltip
	''' <summary>
	''' costruttore della classe
	''' </summary>
	''' <remarks></remarks>
	Public Sub New()
	End Sub
	''' <summary>
	''' setta il tooltip data la stringa in input
	''' </summary>
	''' <param name="oggetto">control bersaglio del tooltip</param>
	''' <param name="testo">stringa in input</param>
	''' <remarks></remarks>
	Public Sub SetToolTip(ByVal oggetto As Control, ByVal testo As String)
		Dim heading As String = ""
		' If there is no '#', ParseText replaces this with a one-element array, so text(0) below
		' is always valid.
		Dim text() As String = New String(-1) {}

		If Not String.IsNullOrEmpty(testo) Then
			' Separa il testo in due parti
			ParseText(testo, heading, text)
			' Genera un testo (con titolo e icona come html)
			Dim icon As String = String.Empty

			Dim html As New StringBuilder
			' Only the heading is HTML-encoded. Body lines are inserted as they are, so markup in
			' them is rendered.
			html.AppendFormat("<table><tr><td><img src='{0}'><td style='font:bold 10pt Tahoma'>{1}</table>", icon, WebUtility.HtmlEncode(heading))

			' Aggiunge il resto (se esiste)
			' e si usa una stringa per processare un'immagine sencondaria
			' più piccola
			If Not String.IsNullOrEmpty(text(0)) Then
				' The body appears only when the part after '#' starts with text:
				' "Totale#riga1§riga2" gives heading "Totale" and two rows, while "Totale#" gives
				' the heading alone.
				html.Append("<hr noshade size=1 color=lightBlue>")
				For i As Integer = 0 To text.Length - 1
					html.AppendFormat("<table><tr><td><img src='{0}'><td>{1}</table>", "res://helpToolStripButton.Image", text(i))
				Next
			End If
			If m_toolTip Is Nothing Then
				m_toolTip = New C1SuperTooltip()
				m_toolTip.IsBalloon = True
				m_toolTip.RoundedCorners = True
			End If
			m_toolTip.SetToolTip(oggetto, html.ToString)
		End If
	End Sub
	''' <summary>
	''' crea la stringa html pe il tooltyp dati i parametri in input
	''' </summary>
	''' <param name="testo"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function CreateToolTip(ByVal testo As String) As String
		Dim heading As String = ""
		Dim text() As String = New String(0) {""}

		If Not String.IsNullOrEmpty(testo) Then
			' Separa il testo in due parti
			ParseText(testo, heading, text)
			' Genera un testo (con titolo e icona come html)
			Dim icon As String = String.Empty

			Dim html As New StringBuilder
			html.AppendFormat("<table><tr><td><img src='{0}'><td style='font:bold 10pt Tahoma'>{1}</table>", icon, WebUtility.HtmlEncode(heading))

			' Aggiunge il resto (se esiste)
			' e si usa una stringa per processare un'immagine sencondaria
			' più piccola
			If Not String.IsNullOrEmpty(text(0)) Then
				html.Append("<hr noshade size=1 color=lightBlue>")
				For i As Integer = 0 To text.Length - 1
					html.AppendFormat("<table><tr><td><img src='{0}'><td>{1}</table>", "res://helpToolStripButton.Image", text(i))
				Next
			End If
			Return html.ToString
		Else
			' Null or empty input gives an empty string instead of an empty heading table.
			Return ""
		End If
	End Function
	''' <summary>
	''' separa il testo scritto con la # per separare titolo e testo e lo scrive nelle variabili
	''' di input heading e text
	''' </summary>
	''' <param name="Testo">testo da analizzare</param>
	''' <param name="heading">intestzione prima della #</param>
	''' <param name="text">testo dopo la #</param>
	''' <remarks></remarks>
	Private Sub ParseText(ByVal Testo As String, ByRef heading As String, ByRef text As String())
		Dim appo() As String
		' Only the first two parts are used: with "A#b#c", the text "c" is dropped.
		appo = Testo.Split(New Char() {"#"})
		heading = appo(0)
		If appo.Length > 1 Then
			text = appo(1).Split(New Char() {"§"})
		Else
			' This leaves a single Nothing element, which callers read as "no body".
			ReDim text(0)
		End If
	End Sub
End Class
