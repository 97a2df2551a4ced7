''' <summary>
''' Check box with the input controls' conventions: bindable Checked, DataSourceIndex, tooltip
''' properties and a CheckChanged event carrying the new state.
''' </summary>
Public Class ucCheckBox
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The inner CheckBox fills the whole user control. It is declared WithEvents so that
    ''' CHK_CheckedChanged can handle its event.
    ''' </summary>
    Friend WithEvents CHK As New System.Windows.Forms.CheckBox With {.Dock = DockStyle.Fill, .AutoSize = False}
    Private mTooltip, mTooltipIntestazione As String
    ''' <summary>
    ''' Tips builds the tooltip content and STT shows it on CHK.
    ''' </summary>
    Private Tips As New clsToolTip
    Private STT As New C1.Win.SuperTooltip.C1SuperTooltip

    Public Event CheckChanged(ByVal checked As Boolean)

    Public Sub New()
        ' CHK is added to Controls in the constructor, so the box is visible as soon as the
        ' control is created.
        Me.Controls.Add(CHK)
    End Sub

    Private Sub CHK_CheckedChanged(sender As Object, e As EventArgs) Handles CHK.CheckedChanged
        ' The event is raised for any change, including one made in code through Checked, and it
        ' carries the new state.
        RaiseEvent CheckChanged(CHK.Checked)
    End Sub

    Public Property Checked As Boolean
        Get
            Return CHK.Checked
        End Get
        Set(value As Boolean)
            CHK.Checked = value
        End Set
    End Property

    Public Property CheckBoxText As String
        Get
            Return CHK.Text
        End Get
        Set(value As String)
            CHK.Text = value
        End Set
    End Property

    ''' <summary>
    ''' DataMember and DataSourceIndex are only stored here, for the binding code to read.
    ''' </summary>
    Public Property DataMember As String
    Public Property DataSourceIndex As Integer

    Public Property ImpostaFont As Font
        Get
            Return CHK.Font
        End Get
        Set(value As Font)
            CHK.Font = value
        End Set
    End Property

    Public Property TooltipIntestazione As String
        Get
            Return mTooltipIntestazione
        End Get
        Set(value As String)
            ' Nothing becomes "", so ImpostaTooltip never concatenates a null.
            mTooltipIntestazione = If(value, "")
            ImpostaTooltip()
        End Set
    End Property

    Public Property Tooltip As String
        Get
            Return mTooltip
        End Get
        Set(value As String)
            mTooltip = If(value, "")
            ImpostaTooltip()
        End Set
    End Property

    ''' <summary>
    ''' As ucTextBox: "Intestazione#Testo" from the header, else the Tooltip text.
    ''' </summary>
    Private Sub ImpostaTooltip()
        ' With header "Nome" and text "Inserire", the result is "Nome#Inserire". With an empty
        ' header, only the Tooltip text is used.
        Dim Testo As String = If(String.IsNullOrEmpty(mTooltipIntestazione), mTooltip, mTooltipIntestazione & "#" & mTooltip)
        ' Old tooltips are removed first, so a cleared text leaves no stale tooltip behind. When
        ' both values are empty, none is set.
        STT.RemoveAll()
        If Not String.IsNullOrEmpty(Testo) Then STT.SetToolTip(CHK, Tips.CreateToolTip(Testo))
    End Sub
End Class
