' Wraps an inner text box (C1TX) and a tooltip component (C1STT) as a user control, forwarding
' text, layout and data-binding properties to the inner box. The trimmed text is captured on focus
' and compared on validation to tint a changed field, and ImpostaColoreDefault removes the tint.
' Validation and a double click detected from mouse-down timing are re-raised as txtValidated and
' txtDoubleClick. The tooltip setters rebuild the tooltip whenever any part changes, and setting
' DataSource derives a maximum length from data-annotation attributes on the bound property.
Imports System.ComponentModel.DataAnnotations
Imports System.Reflection
Imports System.Windows.Forms.Appearance
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports C1.Win.Input.Base
Public Class ucTextBox

    ''' <summary>
    ''' Only stored and returned by DataSourceIndex; nothing here reads it.
    ''' </summary>
    Private mDataSourceIndex As Integer = 0
    ''' <summary>
    ''' Environment.TickCount of the previous mouse down on the inner box.
    ''' </summary>
    Dim lastClickTime As Integer = 0
    ''' <summary>
    ''' Trimmed text captured on GotFocus; Validated compares against it to decide whether the field
    ''' was changed.
    ''' </summary>
    Private mValue As String = String.Empty
    Private mObbligatorio As Boolean = False
    ''' <summary>
    ''' Tooltip parts; ImpostaTooltip prefers heading and text, and falls back to mTooltip only when
    ''' both are empty.
    ''' </summary>
    Private mTooltip, mTooltipIntestazione, mTooltipTesto As String
    Private mAbilitaColoreModifica As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Event txtValidated(sender As Object, e As System.EventArgs)
    Public Event txtDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs)

    ''' <summary>
    ''' Raises txtDoubleClick whenever a mouse down follows the previous one within the system
    ''' double-click time; each press updates the reference time.
    ''' </summary>
    Private Sub C1TX_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles C1TX.MouseDown
        ' Ottieni il tempo corrente
        Dim currentTime As Integer = Environment.TickCount

        ' Controlla se il tempo tra le due ultime chiamate è inferiore alla soglia del doppio click
        If ((CLng(currentTime) - lastClickTime) And &HFFFFFFFFL) <= SystemInformation.DoubleClickTime Then
            RaiseEvent txtDoubleClick(sender, e)
        End If

        ' Aggiorna il tempo dell'ultima chiamata
        lastClickTime = currentTime
    End Sub

    ''' <summary>
    ''' The sender is read late-bound through its value member. Any failure there is swallowed, so
    ''' txtValidated is still raised. The tint is only ever set here, never cleared.
    ''' </summary>
    Private Sub C1TX_Validated(sender As Object, e As System.EventArgs) Handles C1TX.Validated

        Try
            If AbilitaColoreModifica Then
                ' Because GotFocus turns AbilitaColoreModifica on, this comparison runs after any
                ' focus, whatever the designer set.
                If sender.value.trim <> mValue.Trim Then
                    C1TX.BackColor = clsControlliInput.GlobBackColorModified
                End If
            End If
        Catch ex As Exception

        End Try
        RaiseEvent txtValidated(sender, e)
    End Sub

#Region "Proprietà ucTextBox"

    <System.ComponentModel.Category("Comportamento")>
    <System.ComponentModel.Description("Testo di default della casella")>
    <System.ComponentModel.DefaultValue("")>
    Public Property Testo As String
        Get
            ' Text comes back trimmed; if reading fails, the getter ends without a Return and
            ' gives Nothing.
            Try
                Return C1TX.Text.Trim
            Catch ex As Exception

            End Try
        End Get
        Set(value As String)
            Try
                ' Nothing is stored as an empty string, and other values are trimmed before they
                ' reach the inner box.
                If Not IsNothing(value) Then
                    C1TX.Text = value.Trim
                Else
                    C1TX.Text = String.Empty
                End If
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Tag() As String

        Get
            Return CStr(C1TX.Tag)
        End Get

        Set(ByVal Value As String)
            C1TX.Tag = Value
        End Set

    End Property

    Public Property Name() As String

        Get
            Return C1TX.Name
        End Get

        Set(ByVal Value As String)
            C1TX.Name = Value
        End Set

    End Property

    ''' <summary>
    ''' Reads and writes the inner box's color, not the user control's own, so the tint logic below
    ''' always acts on C1TX.
    ''' </summary>
    Public Property BackColor() As Color

        Get
            Return C1TX.BackColor
        End Get

        Set(ByVal Value As Color)
            C1TX.BackColor = Value
        End Set

    End Property

    Public ReadOnly Property BackColorModified() As Color
        Get
            Return clsControlliInput.GlobBackColorModified
        End Get
    End Property

    Public Property CharacterCasing() As System.Windows.Forms.CharacterCasing

        Get
            Return C1TX.CharacterCasing
        End Get

        Set(ByVal Value As Windows.Forms.CharacterCasing)
            C1TX.CharacterCasing = Value
        End Set

    End Property

    Public Property ImpostaFont As Font
        Get
            Return C1TX.Font
        End Get
        Set(value As Font)
            ' This applies the assigned font to the inner box.
            C1TX.Font = value
        End Set
    End Property

    Public Property DataSource() As Object

        Get
            Return C1TX.DataSource
        End Get

        Set(ByVal Value As Object)
            ' Only this setter recomputes the maximum length, and ImpostaMaxLength needs
            ' DataMember, so DataMember must be set before DataSource for the limit to apply.
            C1TX.DataSource = Value
            Me.ImpostaMaxLength()
        End Set

    End Property

    Public Property DataMember() As String

        Get
            Return C1TX.DataMember
        End Get

        Set(ByVal Value As String)
            C1TX.DataMember = Value
        End Set

    End Property

    Public Property DataSourceIndex() As Integer
        Get
            Return mDataSourceIndex
        End Get
        Set(value As Integer)
            mDataSourceIndex = value
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return C1TX.MaxLength
        End Get
        Set(ByVal Value As Integer)
            C1TX.MaxLength = Value
        End Set
    End Property

    Public Property TextAlign() As System.Windows.Forms.HorizontalAlignment
        Get
            Return C1TX.TextAlign
        End Get
        Set(ByVal Value As System.Windows.Forms.HorizontalAlignment)
            C1TX.TextAlign = Value
        End Set
    End Property

    <System.ComponentModel.Category("Comportamento")>
    <System.ComponentModel.Description("Indica se il campo è di tipo a inserimento obbligatorio")>
    <System.ComponentModel.DefaultValue(False)>
    Public Property Obbligatorio() As Boolean
        Get
            Return mObbligatorio
        End Get
        Set(ByVal Value As Boolean)
            mObbligatorio = Value
        End Set
    End Property

    <System.ComponentModel.Category("Tooltip")>
    <System.ComponentModel.Description("Intestazione del tooltip")>
    <System.ComponentModel.DefaultValue("")>
    Public Property TooltipIntestazione() As String
        Get
            Return mTooltipIntestazione
        End Get
        Set(ByVal Value As String)

            ' Nothing is kept as an empty string so ImpostaTooltip can test the parts with
            ' IsNullOrEmpty.
            Value = If(Value, "")
            mTooltipIntestazione = Value
            ImpostaTooltip()
        End Set
    End Property

    <System.ComponentModel.Category("Tooltip")>
    <System.ComponentModel.Description("Descrizione del tooltip§newline descrizione")>
    <System.ComponentModel.DefaultValue("")>
    Public Property TooltipTesto() As String
        Get
            Return mTooltipTesto
        End Get
        Set(ByVal Value As String)

            Value = If(Value, "")
            mTooltipTesto = Value
            ImpostaTooltip()
        End Set
    End Property

    <System.ComponentModel.Category("Tooltip")>
    <System.ComponentModel.Description("Inserire: Intestazione#descrizione§newline descrizione")>
    <System.ComponentModel.DefaultValue("")>
    Public Property Tooltip() As String
        Get
            Return mTooltip
        End Get
        Set(ByVal Value As String)

            Value = If(Value, "")
            mTooltip = Value
            ImpostaTooltip()
        End Set
    End Property

    <System.ComponentModel.Category("Comportamento")>
    <System.ComponentModel.Description("Indica se è consentito il cambio colore di sfondo a seguito di modifica manuale del dato")>
    <System.ComponentModel.DefaultValue(False)>
    Public Property AbilitaColoreModifica() As Boolean
        Get
            Return mAbilitaColoreModifica
        End Get
        Set(ByVal Value As Boolean)
            mAbilitaColoreModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds "heading#text" when either part is set, for example heading "Codice" with empty text
    ''' gives "Codice#". When both are empty the full Tooltip string is used as given. Old tips are
    ''' always removed first, so an empty result leaves the box with no tooltip.
    ''' </summary>
    Sub ImpostaTooltip()

        Dim ToolTip As String = String.Format("{0}#{1}", mTooltipIntestazione, mTooltipTesto)

        If String.IsNullOrEmpty(mTooltipIntestazione) And
            String.IsNullOrEmpty(mTooltipTesto) Then
            ToolTip = mTooltip
        End If

        Dim frmtt As New clsToolTip
        C1STT.RemoveAll()
        If Not String.IsNullOrEmpty(ToolTip) Then
            Me.C1STT.SetToolTip(Me.C1TX, frmtt.CreateToolTip(ToolTip))
        End If

    End Sub

    ''' <summary>
    ''' Resets only the modified tint back to the original color; an error color or any other color
    ''' is left as it is.
    ''' </summary>
    Public Sub ImpostaColoreDefault(ByVal VisMsgBoxStop As Boolean)
        If Me.C1TX.BackColor = clsControlliInput.GlobBackColorModified Then
            Me.C1TX.BackColor = clsControlliInput.GlobBackColorOriginal
        End If
        If BackColor = clsControlliInput.GlobBackColorModified Then
            BackColor = clsControlliInput.GlobBackColorOriginal
        End If
    End Sub

#End Region

#Region "Funzioni Private"

    ''' <summary>
    ''' Enter is swallowed and turned into a Tab so it moves focus instead of reaching the box.
    ''' </summary>
    Private Sub C1TX_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles C1TX.KeyPress
        Dim KeyPressed As Char = e.KeyChar

        Select Case KeyPressed
            Case Chr(13)
                SendKeys.Send("{TAB}")
                e.Handled = True
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Picks a color from content: any non-blank text gives the modified color, blank text gives
    ''' the error color if the field is mandatory, otherwise the original color. The chosen color,
    ''' the label "Testo" and the flag are then passed to clsControlliInput.VisMsgBox.
    ''' </summary>
    Private Function Impcolor(ByVal VisMsgBoxStop As Boolean) As System.Drawing.Color

        Dim ImpColorRis As Color

        If Trim(Me.Testo) <> String.Empty Then
            ImpColorRis = clsControlliInput.GlobBackColorModified
        Else
            If Me.Obbligatorio Then
                ImpColorRis = clsControlliInput.GlobBackColorError
            Else
                ImpColorRis = clsControlliInput.GlobBackColorOriginal
            End If
        End If

        Dim ver As New clsControlliInput
        ver.VisMsgBox(ImpColorRis, "Testo", VisMsgBoxStop)

        Return ImpColorRis

    End Function

#End Region

    ''' <summary>
    ''' Captures the baseline for the change check and turns on change coloring for the rest of the
    ''' control's life.
    ''' </summary>
    Private Sub C1TX_GotFocus(sender As System.Object, e As System.EventArgs) Handles C1TX.GotFocus
        mValue = Testo
        Me.AbilitaColoreModifica = True
    End Sub

    Private Sub ImpostaMaxLength()

        Dim maxLength As Integer = 0

        Try
            ' The limit is derived only when both a source and a member are set and the member is
            ' a String property.
            If Me.DataSource IsNot Nothing AndAlso Not String.IsNullOrEmpty(Me.DataMember) Then
                Dim dataSourceType As Type = Me.DataSource.GetType()

                ' For a BindingSource the property is looked up on its Current item; with no
                ' current item this throws, the Catch swallows it and MaxLength stays unchanged.
                If TypeOf (Me.DataSource) Is BindingSource Then
                    dataSourceType = CType(Me.DataSource, BindingSource).Current.GetType()
                End If
                Dim prop As PropertyInfo = dataSourceType.GetProperty(Me.DataMember)

                If prop IsNot Nothing AndAlso prop.PropertyType.Name = "String" Then

                    ' MaxLengthAttribute wins over StringLengthAttribute when a property carries
                    ' both.
                    Dim maxCharAttr = prop.GetCustomAttributes(GetType(MaxLengthAttribute), True).Cast(Of MaxLengthAttribute)().FirstOrDefault()

                    If maxCharAttr IsNot Nothing Then
                        maxLength = maxCharAttr.Length
                    Else
                        ' Cerchiamo l'attributo StringLength
                        Dim stringLengthAttr = prop.GetCustomAttributes(GetType(StringLengthAttribute), True).Cast(Of StringLengthAttribute)().FirstOrDefault()

                        If stringLengthAttr IsNot Nothing Then
                            maxLength = stringLengthAttr.MaximumLength
                        End If
                    End If
                    ' Example: existing 0 with attribute 50 gives 50. Existing 30 with attribute
                    ' 50 gives 30. With no attribute the existing value is kept.
                    Me.C1TX.MaxLength = If(maxLength = 0, Me.C1TX.MaxLength, If(Me.C1TX.MaxLength = 0, maxLength, Math.Min(maxLength, Me.C1TX.MaxLength)))
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub
End Class
