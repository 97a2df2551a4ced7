' Wraps a single button, cmd, in a control that Init sizes and fills with text, image and tooltip.
' Init then sets enabled and visible state from StatoBottone bit flags; AbilitaDisabilitaPulsante
' applies the same flags later. A mouse-up on the button raises TastoPremuto.
Imports C1.Win.C1SuperTooltip
Imports System.Windows

Public Class ucPulsante

	Private Tips As New clsToolTip

	''' <summary>
	''' Bit flags that can be combined with Or; Nullo leaves the button's state as it is.
	''' </summary>
	Public Enum StatoBottone As Integer

		Nullo = 0
		Abilitato = 1
		Disabilitato = 2
		Visibile = 4
		NonVisibile = 8

		''' <summary>
		''' 1 Or 4 = 5: enabled and visible.
		''' </summary>
		AbilitatoVisibile = Abilitato Or Visibile
		DisabilitatoVisibile = Disabilitato Or Visibile

	End Enum

	''' <summary>
	''' Button style, passed where the state goes: a command button is enabled and visible.
	''' </summary>
	Public Enum TipoStileBottoneEnum As Byte
		CommandButton = StatoBottone.AbilitatoVisibile
	End Enum

	Public Event TastoPremuto()

	Private Sub cmd_MUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmd.MouseUp
		' Fires on mouse-up of any mouse button, not only on Click.
		RaiseEvent TastoPremuto()

	End Sub


	Public Sub Init( _
	Optional ByVal Testo As String = "", _
	Optional ByVal Abilitazione As Byte = StatoBottone.AbilitatoVisibile, _
	Optional ByVal Images As Image = Nothing, _
	Optional ByVal Tooltip As String = "", _
	Optional ByVal LarghezzaTasto As Integer = 112, _
	Optional ByVal AltezzaTasto As Integer = 51 _
		)

		Me.Height = AltezzaTasto

		Me.Width = LarghezzaTasto

		cmd.Width = LarghezzaTasto

		cmd.Height = AltezzaTasto


		' With neither text nor image the button is hidden and disabled, but the flags below run
		' afterwards: the default 5 makes it enabled and visible again. It stays hidden only if
		' Abilitazione is 0 or carries NonVisibile.
		If Testo <> "" Or Not IsNothing(Images) Then

			cmd.Visible = True

			cmd.Text = Testo

			' With text, the image sits on top and the text at the bottom; an image alone is
			' centred.
			If Testo <> "" Then

				cmd.ImageAlign = ContentAlignment.TopCenter

			Else

				cmd.ImageAlign = ContentAlignment.MiddleCenter

			End If

			If Not IsNothing(Images) Then

				cmd.TextAlign = ContentAlignment.BottomCenter

			Else

				cmd.TextAlign = ContentAlignment.MiddleCenter


			End If

			If Not IsNothing(Images) Then

				cmd.Image = Images

			End If

			If Not String.IsNullOrEmpty(Tooltip) Then

				' Clears earlier tips so a repeated Init does not leave the old one. An empty
				' Tooltip keeps whatever tip was set before.
				Tooltip1.RemoveAll()

				Tooltip1.SetToolTip(Me.cmd, Tips.CreateToolTip(Tooltip))

			End If

		Else

			cmd.Enabled = False

			cmd.Visible = False

			cmd.Text = ""

		End If

		If Abilitazione <> 0 Then


			If Abilitazione And StatoBottone.Abilitato Then

				cmd.Enabled = True

			End If


			' The Disabilitato check runs after Abilitato, so if both bits are set the button ends
			' disabled; NonVisibile likewise wins over Visibile.
			If Abilitazione And StatoBottone.Disabilitato Then

				cmd.Enabled = False

			End If


			If Abilitazione And StatoBottone.Visibile Then

				cmd.Visible = True

			End If

			If Abilitazione And StatoBottone.NonVisibile Then

				cmd.Visible = False

			End If

		End If

		Me.BorderStyle = BorderStyle.None

	End Sub

	''' <summary>
	''' Same flag logic as the end of Init: for 5, 5 And 1 = 1 enables and 5 And 4 = 4 shows. The
	''' argument is never changed, even though it is passed ByRef.
	''' </summary>
	Public Sub AbilitaDisabilitaPulsante(ByRef Abilitazione As Byte)

		If Abilitazione <> 0 Then


			If Abilitazione And StatoBottone.Abilitato Then

				cmd.Enabled = True

			End If


			If Abilitazione And StatoBottone.Disabilitato Then

				cmd.Enabled = False

			End If


			If Abilitazione And StatoBottone.Visibile Then

				cmd.Visible = True

			End If

			If Abilitazione And StatoBottone.NonVisibile Then

				cmd.Visible = False

			End If

		End If
	End Sub

End Class
