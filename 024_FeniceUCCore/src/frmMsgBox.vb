''' <summary>
''' Custom modal message box that replaces MsgBox. Init stores the message, style, title, timer,
''' font size, key preview and button captions in fields, then calls ShowDialog, so everything the
''' Load handler reads must be set before that call. Load uses the stored style to choose an icon,
''' header colour and five button slots for the Pulsantiera control. Pulsantiera_TastoPremuto turns
''' the pressed slot into Risultato and an ApplicaATutti code and closes the form, after which Init
''' returns Risultato. The timer and the Enter key close the form without touching Risultato.
''' </summary>
Public Class frmMsgBox
  Private mButton As MsgBoxStyle
  Private Risultato As MsgBoxResult
  Private mKeyPrev As Boolean
  Private m_ApplicaATutti As Integer
  Private mTestoBtn1 As String
  Private mTestoBtn2 As String
  Private mTestoBtn3 As String
  Private mTestoBtn4 As String
  Private mTestoBtn5 As String
  Private lButtonProperty As New List(Of clsButtonProperty)

  Private Sub FrmMsgBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    lButtonProperty.Clear()
    ' Order matters because the style bits overlap. Exclamation is 48 (32 Or 16), so it must be
    ' tested before Question (32) and Critical (16), which would otherwise also match it. A style
    ' with none of these bits, such as OkOnly, keeps the designer's icon and colours.
    If (mButton And vbInformation) = MsgBoxStyle.Information Then
      Pb.Image = My.Resources.information
      Panel1.BackColor = Color.PaleGreen
    ElseIf (mButton And vbExclamation) = MsgBoxStyle.Exclamation Then
      Pb.Image = My.Resources.exclamation
      Panel1.BackColor = Color.SandyBrown
    ElseIf (mButton And vbQuestion) = MsgBoxStyle.Question Then
      Pb.Image = My.Resources.help
      Panel1.BackColor = Color.RoyalBlue
      lblTitolo.ForeColor = Color.White
    ElseIf (mButton And vbCritical) = MsgBoxStyle.Critical Then
      Pb.Image = My.Resources.cancel
      Panel1.BackColor = Color.Crimson
      lblTitolo.ForeColor = Color.White
    End If

    ' The mask is 3 Or 4 = 7. YesNo (4) gives 4 and YesNoCancel (3) gives 3. OkCancel (1),
    ' AbortRetryIgnore (2) and RetryCancel (5) give other values and fall to the Else branch with
    ' the OK button.
    If (mButton And (vbYesNoCancel Or vbYesNo)) = vbYesNo Then
      lButtonProperty.Add(New clsButtonProperty(1, CStr(IIf(mTestoBtn1 <> String.Empty, mTestoBtn1, "SI")), ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(2, CStr(IIf(mTestoBtn2 <> String.Empty, mTestoBtn2, "NO")), ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(3, mTestoBtn3, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(4, mTestoBtn4, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(5, mTestoBtn5, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
    ElseIf (mButton And (vbYesNoCancel Or vbYesNo)) = vbYesNoCancel Then
      lButtonProperty.Add(New clsButtonProperty(1, CStr(IIf(mTestoBtn1 <> String.Empty, mTestoBtn1, "SI")), ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(2, CStr(IIf(mTestoBtn2 <> String.Empty, mTestoBtn2, "NO")), ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(3, mTestoBtn3, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(4, mTestoBtn4, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(5, CStr(IIf(mTestoBtn5 <> String.Empty, mTestoBtn5, "ANNULLA")), ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty))
    Else
      lButtonProperty.Add(New clsButtonProperty(1, mTestoBtn1, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(2, mTestoBtn2, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(3, CStr(IIf(mTestoBtn3 <> String.Empty, mTestoBtn3, "OK")), ucPulsantiera.StatoBottone.AbilitatoVisibile, Nothing, String.Empty, String.Empty))
      lButtonProperty.Add(New clsButtonProperty(4, mTestoBtn4, ucPulsantiera.StatoBottone.NonVisibile, Nothing, String.Empty, String.Empty))
      ' The fifth slot's state comes from bit 1 of the style. RetryCancel (5) and OkCancel (1)
      ' have that bit set and get state 5; OkOnly (0) gets state 8.
      lButtonProperty.Add(New clsButtonProperty(5, CStr(IIf(mTestoBtn5 <> String.Empty, mTestoBtn5, "ANNULLA")), IIf((mButton And vbOKCancel) <> 0, 5, 8), Nothing, String.Empty, String.Empty))
    End If

    Pulsantiera.Configura(lButtonProperty, 91, 0, 51)
    ' When KeyPreview is True, the form's KeyUp handler sees Enter before the focused child
    ' control does.
    Me.KeyPreview = mKeyPrev
  End Sub

  Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
    ' Verifica quale tasto è stato premuto
    Select Case Tasto
      Case 1
        Risultato = MsgBoxResult.Yes
        If (chkTutti.Checked) Then
          m_ApplicaATutti = 2
        Else
          m_ApplicaATutti = 0
        End If
      Case 2
        Risultato = MsgBoxResult.No
        If (chkTutti.Checked) Then
          m_ApplicaATutti = 3
        Else
          m_ApplicaATutti = 1
        End If
      Case 3
        Risultato = MsgBoxResult.Ok
      Case 5
        Risultato = MsgBoxResult.Cancel
    End Select
    ' Chiude la finestra
    Me.Close()
  End Sub

  Public Function Init(messaggio As String, Optional button As MsgBoxStyle = MsgBoxStyle.Information, Optional titolo As String = "",
                    Optional AbilitaTimer As Integer = 0, Optional FontSize As Single = 14.0F, Optional KeyPrev As Boolean = True,
                    Optional MostraApplicaTutti As Boolean = False,
                    Optional TestoBtn1 As String = "", Optional TestoBtn2 As String = "", Optional TestoBtn3 As String = "", Optional TestoBtn4 As String = "", Optional TestoBtn5 As String = "") As MsgBoxResult
    Try
      txMex.Text = messaggio
      Dim f As Font = txMex.Font
      txMex.Font = New Font(f.Name, FontSize)
      mButton = button
      mKeyPrev = KeyPrev
      If titolo = String.Empty Then titolo = Application.ProductName
      lblTitolo.Text = titolo
      ' The timer interval is given in seconds. For example, 5 becomes 5000 ms. Zero or a negative
      ' value leaves the timer as the designer set it.
      If AbilitaTimer > 0 Then
        Timer1.Enabled = True
        Timer1.Interval = AbilitaTimer * 1000
      End If
      chkTutti.Visible = MostraApplicaTutti
      ' The code is reset so a value from an earlier showing of the same instance does not carry
      ' over.
      m_ApplicaATutti = 0
      mTestoBtn1 = TestoBtn1
      mTestoBtn2 = TestoBtn2
      mTestoBtn3 = TestoBtn3
      mTestoBtn4 = TestoBtn4
      mTestoBtn5 = TestoBtn5
      ' This call blocks until the form closes through a button, the timer or Enter.
      Me.ShowDialog()
    Catch ex As Exception

    End Try
    ' When the form closes without a mapped button, or an exception is swallowed above, this
    ' returns whatever Risultato already holds. That is the field's default on a new instance.
    Return Risultato
  End Function

  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    ' Closing here returns to Init with Risultato unchanged.
    Me.Close()
  End Sub

  Private Sub frmMsgBox_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
    If e.KeyCode = Keys.Enter Then
      'Se è un messaggio di informazione 
      If mButton = MsgBoxStyle.Information Then
        Me.Close()
      End If
    End If
  End Sub

  Public ReadOnly Property ApplicaATutti As Integer
    Get
      Return m_ApplicaATutti
    End Get
  End Property
End Class
