''' <summary>
''' A row of buttons named cmd_1 to cmd_10, reporting which one was pressed and laid out and styled
''' at runtime. Every button's MouseUp passes the sender's name to Comandi, which reads the number
''' after "cmd_" and raises TastoPremuto with it. Configura applies caption, image, tooltip and
''' StatoBottone flags per index, then sets each button's size and position and widens the control
''' to reach the highest visible index. StatoAbilitazionePulsante reads one button's state back as
''' the same flags.
''' </summary>
Public Class ucPulsantiera
    ''' <summary>
    ''' Index of the last pressed button; it keeps its value between presses.
    ''' </summary>
    Public Tasto As Integer

#Region "DEFINIZIONE EVENTI"
    ''' <summary>
    ''' Raised on mouse release rather than click, carrying the button index.
    ''' </summary>
    Public Event TastoPremuto(ByVal Tasto As Integer)
    Public Const LarghTastoSTD As Integer = 112
    Public Const AltezzaTastoSTD As Integer = 51
#End Region

#Region "EVENT HDL"

    Private Sub cmd_MUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd_1.MouseUp, cmd_2.MouseUp, cmd_3.MouseUp, cmd_4.MouseUp, cmd_5.MouseUp, cmd_6.MouseUp, cmd_7.MouseUp, cmd_8.MouseUp, cmd_9.MouseUp, cmd_10.MouseUp
        Comandi(sender.name)
    End Sub
#End Region


#Region "PROCEDURE PRIVATE"
    Private Sub Comandi(ByVal name As String)
        ' The four characters skipped are "cmd_", so "cmd_7" gives 7.
        Select Case CInt(name.Substring(4))
            Case 1 To 10
                Tasto = name.Substring(4)
        End Select
        ' Raised even when the index is outside 1 to 10, in which case Tasto still holds the
        ' earlier value.
        RaiseEvent TastoPremuto(Tasto)
    End Sub
#End Region

#Region "PROCEDURE PUBBLICHE"
    ''' <summary>
    ''' A Nothing list still runs the layout pass, so every button gets the default size and
    ''' position.
    ''' </summary>
    Public Sub Configura(Optional ByVal lbp As List(Of clsButtonProperty) = Nothing, _
                            Optional ByVal LarghezzaTasto As Integer = LarghTastoSTD, _
                            Optional ByVal DistanzaTasti As Integer = 0, _
                            Optional ByVal AltezzaTasto As Integer = AltezzaTastoSTD)
        Dim i, tmax As Integer
        tmax = 0
        Me.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mDistanzaTasti = DistanzaTasti
        Me.mLarghezzaTasto = LarghezzaTasto
        Me.Height = AltezzaTasto

        For Each dd As clsButtonProperty In If(lbp, New List(Of clsButtonProperty))

            If Not IsNothing(dd) Then

                ' Finds the button by building its name from dd.Index.
                Dim mpb As C1.Win.Input.C1Button = Me.Controls.OfType(Of C1.Win.Input.C1Button).FirstOrDefault(Function(b As C1.Win.Input.C1Button) b.Name = "cmd_" & dd.Index)
                If Not IsNothing(dd.Testo) Or Not IsNothing(dd.Image) Then
                    If Not IsNothing(dd.Testo) Then
                        mpb.Text = dd.Testo
                    End If
                    If Not IsNothing(dd.Image) Then
                        mpb.Image = dd.Image
                    End If
                    ' With a caption the image moves to the top; with an image the text moves to
                    ' the bottom, so both can show together.
                    If mpb.Text <> String.Empty Then
                        mpb.ImageAlign = ContentAlignment.TopCenter
                    Else
                        mpb.ImageAlign = ContentAlignment.MiddleCenter
                    End If
                    If Not IsNothing(mpb.Image) Then
                        mpb.TextAlign = ContentAlignment.BottomCenter
                    Else
                        mpb.TextAlign = ContentAlignment.MiddleCenter
                    End If
                End If
                If Not String.IsNullOrEmpty(dd.Tooltip) Then
                    ' A title selects the titled tooltip with the information icon.
                    If dd.TitoloTooltip <> String.Empty Then
                        ctooltip.SetToolTip(mpb, Tips.CreateToolTip(dd.TitoloTooltip, dd.Tooltip, C1.Win.SuperTooltip.SuperTooltipIcon.Information))
                    Else
                        ctooltip.SetToolTip(mpb, Tips.CreateToolTip(dd.Tooltip))
                    End If
                End If

                ' Flags are checked in order, so when a value has both bits of a pair,
                ' Disabilitato overrides Abilitato and NonVisibile overrides Visibile.
                If dd.Abilitazione <> 0 Then
                    If (dd.Abilitazione And StatoBottone.Abilitato) Then
                        mpb.Enabled = True
                    End If
                    If (dd.Abilitazione And StatoBottone.Disabilitato) Then
                        mpb.Enabled = False
                    End If
                    If (dd.Abilitazione And StatoBottone.Visibile) Then
                        tmax = Math.Max(tmax, i - 1)
                        mpb.Visible = True
                    End If
                    If (dd.Abilitazione And StatoBottone.NonVisibile) Then
                        mpb.Visible = False
                    End If
                End If
            End If
        Next
        For Each b As C1.Win.Input.C1Button In Me.Controls
            Dim pb As Control = b
            pb.Width = LarghezzaTasto
            pb.Height = AltezzaTasto
            ' The index is again taken from the name, and it sets the horizontal slot.
            i = pb.Name.Substring(4)
            ' Buttons sit side by side. For example, index 3 with width 112 and gap 4 gets Left =
            ' 116 * 2 = 232.
            pb.Left = ((LarghezzaTasto + Me.mDistanzaTasti) * (i - 1))
            If pb.Visible Then
                tmax = Math.Max(tmax, i)
            End If
        Next
        ' Width fits tmax + 1 buttons and tmax gaps. For example, tmax 3, width 112 and gap 4 give
        ' 448 + 12 = 460.
        Me.Width = LarghezzaTasto * (tmax + 1) + Me.mDistanzaTasti * tmax
    End Sub
    ''' <summary>
    ''' Always sets exactly one bit of each pair, for example enabled and hidden gives 1 Or 8 = 9.
    ''' </summary>
    Public Function StatoAbilitazionePulsante(ByVal indicePulsante As Integer) As Byte
        Dim pb As Control = CType(Me.Controls.Item("cmd_" & indicePulsante), C1.Win.Input.C1Button)
        If pb.Enabled Then
            StatoAbilitazionePulsante = StatoAbilitazionePulsante Or StatoBottone.Abilitato
        Else
            StatoAbilitazionePulsante = StatoAbilitazionePulsante Or StatoBottone.Disabilitato
        End If
        If pb.Visible Then
            StatoAbilitazionePulsante = StatoAbilitazionePulsante Or StatoBottone.Visibile
        Else
            StatoAbilitazionePulsante = StatoAbilitazionePulsante Or StatoBottone.NonVisibile
        End If
    End Function

#End Region

#Region "VARIABILI LOCALI"
    ''' <summary>
    ''' Bit flags combined with And/Or. The later names are aliases of the basic sums.
    ''' </summary>
    Public Enum StatoBottone
        Nullo = 0
        Abilitato = 1
        Disabilitato = 2
        Visibile = 4
        NonVisibile = 8
        AbilitatoVisibile = Abilitato + Visibile
        DisabilitatoVisibile = Disabilitato + Visibile
        Attivo = AbilitatoVisibile
        Disattivato = DisabilitatoVisibile
        Invisibile = NonVisibile
        NonAbilitato = Disabilitato
    End Enum
    ''' <summary>
    ''' Buttons of the login toolbar.
    ''' </summary>
    Public Enum enumPulsanti
        Login = 1
        Annulla = 2
    End Enum
    ''' <summary>
    ''' Buttons of the event-log toolbar, in the places the older toolbar gave them.
    ''' </summary>
    Public Enum Tasti
        Esci = 1
        Dettaglio = 2
        AnnullaFiltri = 3
        Aggiorna = 4
        ARP = 5
        AD = 6
    End Enum
    Private Tips As New clsToolTip
    Private ctooltip As New C1.Win.SuperTooltip.C1SuperTooltip
    ''' <summary>
    ''' Stored by Configura; only the gap is read back, during layout.
    ''' </summary>
    Private mDistanzaTasti As Integer
    Private mLarghezzaTasto As Integer
#End Region

End Class
