' Lays out a horizontal row of up to ten C1Button controls, named cmd_1 to cmd_10, and reports
' which one the user clicks. Init sizes and positions every button from per-button arrays, shows
' buttons that have text or an image, attaches tooltips and applies StatoBottone flags. It then
' widens the control to reach the last button flagged visible. The AbilitaDisabilitaPulsanti
' overloads later change enabled and visible state by the same flag rules, and the single-button
' overload also recomputes the width using the spacing Init stored. A left-button release over a
' button stores its number in Tasto and raises TastoPremuto.
Imports C1.Win.C1SuperTooltip
Imports C1.Win.C1Input

Public Class ucPulsantiera

    ''' <summary>
    ''' Values are bit flags tested with And, so they combine: AbilitatoVisibile is 1 + 4, and
    ''' Nascosto is the same bit as NonVisibile.
    ''' </summary>
    Public Enum StatoBottone As Integer
        Nullo = 0
        Abilitato = 1
        Disabilitato = 2
        Visibile = 4
        NonVisibile = 8
        Nascosto = NonVisibile
        AbilitatoVisibile = 5
        DisabilitatoVisibile = 6
    End Enum

    ''' <summary>
    ''' Holds the 1-based number of the last button released, set just before TastoPremuto is
    ''' raised.
    ''' </summary>
    Public Tasto As Integer
    Public Event TastoPremuto(ByVal Tasto As Integer)

    ''' <summary>
    ''' Builds the tooltip content that Init hands to the Tooltip1 to Tooltip10 components.
    ''' </summary>
    Private Tips As New clsToolTip
    ''' <summary>
    ''' Kept from Init so the single-button AbilitaDisabilitaPulsanti can recompute the width with
    ''' the same spacing.
    ''' </summary>
    Private mDistanzaTasti As Integer

    Private Sub cmd_MDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_3.MouseDown, cmd_2.MouseDown, _
        cmd_10.MouseDown, cmd_9.MouseDown, cmd_8.MouseDown, cmd_7.MouseDown, cmd_6.MouseDown, _
        cmd_5.MouseDown, cmd_4.MouseDown, cmd_1.MouseDown

    End Sub

    Private Sub cmd_MUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_3.MouseUp, cmd_2.MouseUp, _
        cmd_10.MouseUp, cmd_9.MouseUp, cmd_8.MouseUp, cmd_7.MouseUp, cmd_6.MouseUp, _
        cmd_5.MouseUp, cmd_4.MouseUp, cmd_1.MouseUp

        ' Raised on MouseUp, only for the left button released over the button; keyboard
        ' activation never reaches it.
        If e.Button = MouseButtons.Left AndAlso sender.ClientRectangle.Contains(e.Location) Then Call Comandi(sender.name)

    End Sub

    Private Sub Comandi(ByVal name As String)
        ' The number follows the four-character "cmd_" prefix, so "cmd_7" gives 7.
        Dim Tasto As Integer = CInt(name.Substring(4))
        Select Case Tasto
            Case 1 To 10
                Me.Tasto = name.Substring(4)
        End Select
        RaiseEvent TastoPremuto(Me.Tasto)
    End Sub

    Public Sub Init(ByVal Testo As String(), ByVal Abilitazione As Byte(), ByVal Images As Image(), ByVal Tooltip As String(), ByVal TitoloTooltip As String(), Optional ByVal LarghezzaTasto As Integer = 112, Optional ByVal DistanzaTasti As Integer = 0, Optional ByVal AltezzaTasto As Integer = 51)
        Dim cnt As Integer
        Dim TotPulsanti As Integer = 0

        ' Each array is resized to exactly ten entries, indices 0 to 9, so shorter arrays are
        ' accepted: missing text, images and tooltips become Nothing and missing flags become 0
        ' (Nullo). The parameters are ByVal, so the caller's own arrays keep their size.
        ReDim Preserve Testo(9)
        ReDim Preserve Abilitazione(9)
        ReDim Preserve Images(9)
        ReDim Preserve Tooltip(9)
        ReDim Preserve TitoloTooltip(9)

        mDistanzaTasti = DistanzaTasti

        Me.Height = AltezzaTasto

        ' Every control on the surface is cast to C1Button, and its array index comes from its
        ' name, so cmd_1 reads element 0.
        For Each bt As C1Button In Me.Controls
            bt.Width = LarghezzaTasto
            bt.Height = AltezzaTasto
            cnt = CInt(bt.Name.Substring(4)) - 1
            ' Buttons sit side by side from the left edge: width 112, spacing 5, cmd_3 (cnt 2)
            ' gives Left = 117 * 2 = 234.
            bt.Left = (LarghezzaTasto + mDistanzaTasti) * cnt
            ' In Visual Basic, Nothing compares equal to "", so padded entries count as having no
            ' text.
            If Testo(cnt) <> "" Or Not IsNothing(Images(cnt)) Then
                bt.Visible = True
                bt.Text = Testo(cnt)
                ' With both text and an image, the image goes to the top and the text to the
                ' bottom; with only one of them, it is centred.
                If Testo(cnt) <> "" Then bt.ImageAlign = ContentAlignment.TopCenter Else bt.ImageAlign = ContentAlignment.MiddleCenter
                If Not IsNothing(Images(cnt)) Then bt.TextAlign = ContentAlignment.BottomCenter Else bt.TextAlign = ContentAlignment.MiddleCenter

                If Not IsNothing(Images(cnt)) Then bt.Image = Images(cnt)

                ' Each button has its own tooltip component. RemoveAll clears what an earlier Init
                ' call set before the new tip is attached. A non-empty title selects the titled
                ' CreateToolTip overload.
                If Not String.IsNullOrEmpty(Tooltip(cnt)) Then
                    Select Case cnt
                        Case 0
                            Me.Tooltip1.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip1.SetToolTip(cmd_1, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip1.SetToolTip(cmd_1, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 1
                            Me.Tooltip2.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip2.SetToolTip(cmd_2, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip2.SetToolTip(cmd_2, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 2
                            Me.Tooltip3.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip3.SetToolTip(cmd_3, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip3.SetToolTip(cmd_3, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 3
                            Me.Tooltip4.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip4.SetToolTip(cmd_4, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip4.SetToolTip(cmd_4, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 4
                            Me.Tooltip5.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip5.SetToolTip(cmd_5, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip5.SetToolTip(cmd_5, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 5
                            Me.Tooltip6.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip6.SetToolTip(cmd_6, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip6.SetToolTip(cmd_6, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 6
                            Me.Tooltip7.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip7.SetToolTip(cmd_7, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip7.SetToolTip(cmd_7, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 7
                            Me.Tooltip8.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip8.SetToolTip(cmd_8, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip8.SetToolTip(cmd_8, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 8
                            Me.Tooltip9.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip9.SetToolTip(cmd_9, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip9.SetToolTip(cmd_9, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                        Case 9
                            Me.Tooltip10.RemoveAll()
                            If TitoloTooltip(cnt) <> "" Then
                                Me.Tooltip10.SetToolTip(cmd_10, Tips.CreateToolTip(TitoloTooltip(cnt), Tooltip(cnt), 2))
                            Else
                                Me.Tooltip10.SetToolTip(cmd_10, Tips.CreateToolTip(Tooltip(cnt)))
                            End If
                    End Select
                End If
            Else
                ' A button with neither text nor image is hidden, disabled and blanked, though the
                ' flags below can still enable or show it.
                bt.Enabled = False
                bt.Visible = False
                bt.Text = ""
            End If
            ' Nullo leaves the state chosen above untouched. The remaining checks run in order, so
            ' when both bits of a pair are set the later one wins: 3 ends disabled and 12 ends
            ' hidden.
            If Abilitazione(cnt) <> StatoBottone.Nullo Then
                If Abilitazione(cnt) And StatoBottone.Abilitato Then
                    bt.Enabled = True
                End If
                If Abilitazione(cnt) And StatoBottone.Disabilitato Then
                    bt.Enabled = False
                End If
                If Abilitazione(cnt) And StatoBottone.Visibile Then
                    ' Only buttons explicitly flagged Visibile count toward the width; a button
                    ' shown only because it has text or an image does not stretch the control.
                    TotPulsanti = Math.Max(TotPulsanti, cnt)
                    bt.Visible = True
                End If
                If Abilitazione(cnt) And StatoBottone.NonVisibile Then
                    bt.Visible = False
                End If
            End If
        Next

        ' With cmd_4 (cnt 3) as the highest flagged button, width 100 and spacing 10: 100 * 4 + 10
        ' * 3 = 430. With no button flagged, TotPulsanti stays 0 and the control is one button
        ' wide.
        Me.Width = LarghezzaTasto * (TotPulsanti + 1) + (mDistanzaTasti * TotPulsanti)

    End Sub

    Public Sub CambiaTestoPulsante(ByVal indicePulsante As Integer, ByVal Testo As String)

        ' The index is 1-based, unlike the array positions in Init. A name with no matching
        ' control yields Nothing from the Controls lookup, so the Text assignment then fails.
        Dim pulsante As C1Button = Me.Controls("cmd_" & CStr(indicePulsante))
        pulsante.Text = Testo

    End Sub

    ''' <summary>
    ''' Because the array is ByRef, the ReDim below replaces the caller's array with a ten-element
    ''' copy. This overload changes state only and leaves the control's width as it was.
    ''' </summary>
    Public Sub AbilitaDisabilitaPulsanti(ByRef Abilitazione As Byte())

        Dim cnt As Integer

        ReDim Preserve Abilitazione(9)

        For Each bt As C1Button In Me.Controls

            cnt = CInt(bt.Name.Substring(4)) - 1

            If Abilitazione(cnt) <> StatoBottone.Nullo Then
                If Abilitazione(cnt) And StatoBottone.Abilitato Then
                    bt.Enabled = True
                End If
                If Abilitazione(cnt) And StatoBottone.Disabilitato Then
                    bt.Enabled = False
                End If
                If Abilitazione(cnt) And StatoBottone.Visibile Then
                    bt.Visible = True
                End If
                If Abilitazione(cnt) And StatoBottone.NonVisibile Then
                    bt.Visible = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Applies one flag value to one button, chosen by its 1-based number, with the same order
    ''' rules as Init.
    ''' </summary>
    Public Sub AbilitaDisabilitaPulsanti(ByRef Abilitazione As Byte, ByVal indicePulsante As Integer)

        Dim bt As C1Button = Me.Controls("cmd_" & CStr(indicePulsante))

        If Abilitazione <> StatoBottone.Nullo Then
            If Abilitazione And StatoBottone.Abilitato Then
                bt.Enabled = True
            End If
            If Abilitazione And StatoBottone.Disabilitato Then
                bt.Enabled = False
            End If
            If Abilitazione And StatoBottone.Visibile Then
                bt.Visible = True
            End If
            If Abilitazione And StatoBottone.NonVisibile Then
                bt.Visible = False
            End If
        End If

        Dim TotPulsanti As Integer
        ' Unlike Init, this scan reads each button's current Visible state, including buttons
        ' shown by text or image, and uses the 1-based number from the name. If no button is
        ' visible, TotPulsanti stays 0.
        For Each bt1 As C1Button In Me.Controls
            If bt1.Visible Then
                TotPulsanti = Math.Max(TotPulsanti, CInt(bt1.Name.Substring(4)))
            End If
        Next

        ' Reaches the highest-numbered visible button, using this button's width for all of them.
        ' With button 3 as the highest, width 112 and spacing 5: 112 * 3 + 5 * 2 = 346.
        Me.Width = bt.Width * TotPulsanti + mDistanzaTasti * Math.Max(TotPulsanti - 1, 0)

    End Sub

End Class
