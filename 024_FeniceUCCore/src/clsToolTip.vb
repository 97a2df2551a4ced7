' Turns text of the form "title#line§line" into HTML markup for C1SuperTooltip. ParseText splits
' the text. SetToolTip attaches the markup to a control through one tooltip kept in _tooltip,
' created on the first call. The CreateToolTip overloads only return the markup string. The
' three-argument overload adds an icon chosen by Tipo and puts Titolo above the parsed heading.
Imports System.Text
Imports System.Net
Imports C1.Win.SuperTooltip

Public Class clsToolTip
  Private _tooltip As C1SuperTooltip
  Enum E_TipoImmagineTooltip
    Errore = 1
    Informazione = 2
    Help = 3
  End Enum

  Sub New()
  End Sub

  Sub SetToolTip(oggetto As System.Windows.Forms.Control, testo As String)
    Dim titolo As String = ""
    ' ParseText always replaces this empty array with at least one element, so buffer(0) below
    ' exists.
    Dim buffer() As String = {}
    ' Empty text returns at once, leaving any tooltip already on the control as it was.
    If testo = String.Empty Then Exit Sub
    ParseText(testo, titolo, buffer)

    Dim image As String

    image = String.Empty
    ' costruisce il testo da visualizzare nel tooltip
    Dim text As New StringBuilder
    ' Only the title is HTML-encoded; the lines after the rule go into the markup as written. The
    ' image source here is always empty.
    text.AppendFormat("<table>" + _
    "<tr>" + _
    "<td><img src='{0}'>" + _
    "<td style='font:bold 10pt Tahoma'>{1}" + _
    "</table>", image, WebUtility.HtmlEncode(titolo))
    ' Without "#" the only element is Nothing, so just the title shows. "Salva#Dati§Chiude" gives
    ' title "Salva" and two lines, each with the help image.
    If Not String.IsNullOrEmpty(buffer(0)) Then
      text.Append("<hr noshade size=1 color=lightBlue>")
      For iLine As Integer = 0 To buffer.Length - 1
        text.AppendFormat("<table>" + _
        "<tr>" + _
        "<td><img src='{0}'>" + _
        "<td>{1}" + _
        "</table>", "res://helpToolStripButton.Image", buffer(iLine))
      Next
    End If
    ' A single C1SuperTooltip is shared by all calls.
    If _tooltip Is Nothing Then _tooltip = New C1SuperTooltip()
    Dim tooltip As C1SuperTooltip = _tooltip
    tooltip.IsBalloon = True
    tooltip.RoundedCorners = True
    tooltip.SetToolTip(oggetto, text.ToString())
  End Sub


  Function CreateToolTip(testo As String) As String
    Dim titolo As String = ""
    Dim buffer() As String = {""}
    If testo = String.Empty Then Return ""
    ParseText(testo, titolo, buffer)

    Dim image As String

    image = String.Empty
    ' costruisce il testo da visualizzare nel tooltip
    Dim text As New StringBuilder
    text.AppendFormat("<table>" + _
    "<tr>" + _
    "<td><img src='{0}'>" + _
    "<td style='font:bold 10pt Tahoma'>{1}" + _
    "</table>", image, WebUtility.HtmlEncode(titolo))
    If Not String.IsNullOrEmpty(buffer(0)) Then
      text.Append("<hr noshade size=1 color=lightBlue>")
      For iLine As Integer = 0 To buffer.Length - 1
        text.AppendFormat("<table>" + _
        "<tr>" + _
        "<td><img src='{0}'>" + _
        "<td>{1}" + _
        "</table>", "res://helpToolStripButton.Image", buffer(iLine))
      Next
    End If
    Return text.ToString
  End Function

  Function CreateToolTip(Titolo As String, testo As String, Tipo As Integer) As String
    Dim titolo_secondario As String = ""
    Dim buffer() As String = {""}
    If testo = String.Empty Then Return ""
    ParseText(testo, titolo_secondario, buffer)

    Dim image As String = String.Empty
    ' Tipo 1, 2 and 3 match the E_TipoImmagineTooltip values; any other number leaves the icon
    ' source empty.
    Select Case Tipo
      Case 1
        image = "res://Alert24"
      Case 2
        image = "res://Information24"
      Case 3
        image = "res://Help24"
    End Select

    ' costruisce il testo da visualizzare nel tooltip
    Dim text As New StringBuilder
    ' This is appended as plain text, so braces in Titolo or the secondary heading are kept
    ' as written.
    text.Append("<table>" & _
    "<tr>" & _
    "<td><parm><img src='" & image & "'></parm></td>" & _
    "<td><b><parm>" & Titolo & "</parm></b></td>" & _
    "</tr></table>" & _
    "<parm><hr noshade size=1 style='margin:2' color=darker></parm>" & _
    "<div style='margin:1 12'><parm>" & titolo_secondario & "</parm></div>" & _
    "<parm></parm><table>" & _
    "<tr>" & _
    "<td><parm></parm></td>" & _
    "<td><b><parm></parm></b></td>" & _
    "</tr></table>")
    If Not String.IsNullOrEmpty(buffer(0)) Then
      text.Append("<hr noshade size=1 color=lightBlue>")
      For iLine As Integer = 0 To buffer.Length - 1
        text.AppendFormat("<table>" + _
        "<tr>" + _
        "<td><img src='{0}'>" + _
        "<td>{1}" + _
        "</table>", "res://helpToolStripButton.Image", buffer(iLine))
      Next
    End If

    Return text.ToString

  End Function

  Private Sub ParseText(ByVal Testo As String, ByRef s1 As String, ByRef s2 As String())
    ' Only the first two parts count: "a#b#c" gives title "a" and lines from "b" only. With no
    ' "#", ReDim gives one element that is Nothing.
    Dim a_tooltip() As String = Testo.Split("#")
    s1 = a_tooltip(0)
    If a_tooltip.Length > 1 Then
      s2 = a_tooltip(1).Split("§")
    Else
      ReDim s2(0)
    End If
  End Sub

End Class
