Imports System.Drawing
Imports System.Net
Imports System.Text
Imports C1.Win.C1SuperTooltip
Imports System.Windows.Forms

''' <summary>
''' Builds HTML-like markup for C1SuperTooltip: a bold title, then optionally a rule and one row per
''' description line, from text shaped like title#line1§line2.
''' </summary>
Public Class clsToolTip

    Public Enum E_TipoImmagineTooltip
        Errore = 1
        Informazione = 2
        Help = 3
    End Enum

    ''' <summary>
    ''' Shared by all instances, so the IsBalloon and RoundedCorners settings made in SetToolTip
    ''' apply to every control it serves.
    ''' </summary>
    Private Shared ReadOnly superTooltip As New C1.Win.C1SuperTooltip.C1SuperTooltip()

    Public Sub SetToolTip(oggetto As Control, testo As String)
        Dim Titolo As String = ""
        Dim testoDesc As String() = New String() {}

        ' Empty text skips everything, so a tooltip already on the control is left unchanged.
        If (Not String.IsNullOrEmpty(testo)) Then
            ParseText(testo, Titolo, testoDesc)

            Dim imageUrl As String = String.Empty
            Dim sb As New StringBuilder()

            ' imageUrl stays empty, so the title image has no source; the title is HTML-encoded
            ' but the description lines are inserted raw.
            sb.AppendFormat("<table><tr><td><img src='{0}'><td style='font:bold 10pt Tahoma'>{1}</table>", imageUrl, WebUtility.HtmlEncode(Titolo))
            ' ParseText always leaves at least one element, a null one when there is no #, so
            ' index 0 exists; "Salva#Premi§Ctrl+S" gives the title "Salva" and two rows, "Premi"
            ' and "Ctrl+S".
            If Not String.IsNullOrEmpty(testoDesc(0)) Then
                sb.Append("<hr noshade size=1 color=lightBlue>")
                For i As Integer = 0 To testoDesc.Length - 1
                    sb.AppendFormat("<table><tr><td><img src='{0}'><td>{1}</table>", "res://helpToolStripButton.Image", testoDesc(i))
                Next
            End If

            superTooltip.IsBalloon = True
            superTooltip.RoundedCorners = True
            superTooltip.SetToolTip(oggetto, sb.ToString())
        End If
    End Sub

    ''' <summary>
    ''' Produces the same markup as SetToolTip but returns it instead of attaching it; empty text
    ''' yields an empty string.
    ''' </summary>
    Public Function CreateToolTip(testo As String) As String
        Dim Titolo As String = ""
        Dim testoDesc As String() = New String() {""}

        If (Not String.IsNullOrEmpty(testo)) Then
            ParseText(testo, Titolo, testoDesc)

            Dim imageUrl As String = String.Empty
            Dim sb As New StringBuilder()

            sb.AppendFormat("<table><tr><td><img src='{0}'><td style='font:bold 10pt Tahoma'>{1}</table>", imageUrl, WebUtility.HtmlEncode(Titolo))
            If Not String.IsNullOrEmpty(testoDesc(0)) Then
                sb.Append("<hr noshade size=1 color=lightBlue>")
                For i As Integer = 0 To testoDesc.Length - 1
                    sb.AppendFormat("<table><tr><td><img src='{0}'><td>{1}</table>", "res://helpToolStripButton.Image", testoDesc(i))
                Next
            End If

            Return sb.ToString()
        Else
            Return ""
        End If
    End Function

    Public Function CreateToolTip(Titolo As String, testo As String, Tipo As Integer) As String
        Dim testoPrincipale As String = ""
        Dim testoDesc As String() = New String() {""}

        If (Not String.IsNullOrEmpty(testo)) Then
            ParseText(testo, testoPrincipale, testoDesc)

            Dim immagine As String = String.Empty
            ' The codes match E_TipoImmagineTooltip; any other value leaves an empty image source.
            Select Case Tipo
                Case 1
                    immagine = "res://Alert24"
                Case 2
                    immagine = "res://Information24"
                Case 3
                    immagine = "res://Help24"
            End Select

            Dim sb As New StringBuilder()
            ' Here the title comes from the parameter and the text before # becomes the body;
            ' neither of them is HTML-encoded.
            sb.Append("<table><tr><td><parm><img src='" & immagine & "'></parm></td><td><b><parm>" & Titolo & "</parm></b></td></tr></table><parm><hr noshade size=1 style='margin:2' color=darker></parm><div style='margin:1 12'><parm>" & testoPrincipale & "</parm></div><parm></parm><table><tr><td><parm></parm></td><td><b><parm></parm></b></td></tr></table>")

            If Not String.IsNullOrEmpty(testoDesc(0)) Then
                sb.Append("<hr noshade size=1 color=lightBlue>")
                For i As Integer = 0 To testoDesc.Length - 1
                    sb.AppendFormat("<table><tr><td><img src='{0}'><td>{1}</table>", "res://helpToolStripButton.Image", testoDesc(i))
                Next
            End If
            Return sb.ToString()
        Else
            Return ""
        End If
    End Function

    Private Sub ParseText(Testo As String, ByRef s1 As String, ByRef s2() As String)
        ' Only the first two #-segments are used and anything after a second # is dropped; without
        ' a #, s2 becomes a one-element array holding Nothing.
        Dim s() As String = Testo.Split("#")
        s1 = s(0)
        If s.Length > 1 Then
            s2 = s(1).Split("§")
        Else
            ReDim s2(0)
        End If
    End Sub

End Class
