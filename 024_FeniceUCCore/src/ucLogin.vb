''' <summary>
''' Login panel that exposes the typed user name and password and turns the button panel's presses
''' into e_logged or Esci for the host, which reads Username and Password once e_logged is raised.
''' Init builds the Login and Annulla buttons and resets the text boxes, so it must be called before
''' the panel is used. Resizing keeps a minimum size and stretches both text boxes.
''' </summary>
Public Class ucLogin

    '********************
    '*  EventiPubblici  *
    '********************
    Public Event e_logged()
    Public Event Esci()

    '*************
    '*  PROP.PU  *
    '*************
    Public ReadOnly Property Username() As String
        Get
            Return txtNomeUtente.Text
        End Get
    End Property
    Public ReadOnly Property Password() As String
        Get
            Return txtPassword.Text
        End Get
    End Property

    Private Const MinWidth As Integer = 277
    Private Const MinHeight As Integer = 185

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Init(Optional TextColor As System.Drawing.Color = Nothing, Optional UsernameDefault As String = "")

        'init pulsantiera
        If Not IsNothing(TextColor) Then
            Me.UsernameLabel.ForeColor = TextColor
            Me.PasswordLabel.ForeColor = TextColor
        End If
        With Me.Pulsantiera
            Dim ListaP As New List(Of clsButtonProperty)
            ListaP.Add(New clsButtonProperty(ucPulsantiera.enumPulsanti.Login, String.Empty, 5, My.Resources.OK24, "LOGIN", "Effettua il login"))
            ListaP.Add(New clsButtonProperty(ucPulsantiera.enumPulsanti.Annulla, String.Empty, 5, My.Resources.Cancel24, "ANNULLA", "Annulla e chiude l'applicazione"))
            .Configura(ListaP, 91, 0, 51)
        End With

        'init textbox
        Me.txtNomeUtente.Text = UsernameDefault
        ' The password is cleared on every Init, even when a default user name is supplied.
        Me.txtPassword.Text = String.Empty

    End Sub

    Public Sub Pulsantiera_TastoPremuto(ByVal Tasto As Integer) Handles Pulsantiera.TastoPremuto

        ' Codes other than Login and Annulla are ignored.
        Select Case Tasto
            Case ucPulsantiera.enumPulsanti.Login
                RaiseEvent e_logged()
            Case ucPulsantiera.enumPulsanti.Annulla
                RaiseEvent Esci()
        End Select

    End Sub

    Public Sub CompilaPassword()
        ' Copies the user name into the password box, replacing whatever was typed there.
        Me.txtPassword.Text = Me.txtNomeUtente.Text
    End Sub

    '*************
    '*.RESIZE   *
    '*************
    Private Sub ucLogin_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        ' Clamps the size to the minimum, e.g. a width of 200 becomes 277.
        Me.Width = Math.Max(MinWidth, Me.Width)
        Me.Height = Math.Max(MinHeight, Me.Height)

        ' Each text box is kept 10 pixels narrower than the control, e.g. 267 at the minimum width
        ' of 277.
        Me.txtNomeUtente.Width = Me.Width - 10
        Me.txtPassword.Width = Me.Width - 10

    End Sub

End Class
