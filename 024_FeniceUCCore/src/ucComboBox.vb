' Wraps the combo box cmbBox in a reusable control whose items come either from a list the caller
' passes in or from the TVociComboBoxs rows whose Oggetto equals a given name. Init must run
' first: it loads the items and sets m_DatiCaricati, and the Valore and Descrizione setters do
' nothing until that flag is True. Each selection change copies the selected value and display
' text into m_Valore and m_Descrizione and raises SceltaEffettuata, so the getters return the last
' selection rather than reading the box. A tooltip follows the shown text.
Imports EvmeLin.Models
Imports QUARETROEntity.DBModels
Imports EvmeLin


Public Class ucComboBox
#Region "Proprieta pubbliche"
    Public Event SceltaEffettuata(Focused As Boolean)
    Private mConnstring As String
    Dim VociComboBoxTA
    ''' <summary>
    ''' A Larghezza of 0 or less keeps the current width; DisplayMember names the property shown,
    ''' while the value is always bound to Valore.
    ''' </summary>
    Public Sub Init(ConnString As String, NomeOggetto As String, Optional DisplayMember As String = "Descrizione", Optional Larghezza As Integer = 0, Optional DataSet As List(Of EvmeLin.Models.TVociComboBox) = Nothing)

        If Larghezza > 0 Then
            cmbBox.Width = Larghezza
        End If

        mConnstring = ConnString
        ' Cleared before loading so the setters are ignored during the load; it becomes True only
        ' if loading completes, and an exception leaves it False after the message box.
        m_DatiCaricati = False

        Try
            If Not IsNothing(DataSet) Then
                cmbBox.ItemsDataSource = Nothing
                cmbBox.ItemsValueMember = "Valore"
                cmbBox.ItemsDisplayMember = DisplayMember
                cmbBox.ItemsDataSource = DataSet
                ' Resetting index and text leaves no item chosen after a caller-supplied list is
                ' bound.
                cmbBox.SelectedIndex = -1
                cmbBox.Text = String.Empty
            Else
                Using DBGEN As APWGENContext = New APWGENContext(ConnString)
                    ' Equals is an exact match on Oggetto, so an unknown name loads an empty list;
                    ' ToList runs the query before the context is disposed.
                    VociComboBoxTA = DBGEN.TVociComboBoxs.Where(Function(x) x.Oggetto.Equals(NomeOggetto)).ToList
                    cmbBox.ItemsValueMember = "Valore"
                    cmbBox.ItemsDisplayMember = DisplayMember
                    cmbBox.ItemsDataSource = VociComboBoxTA
                End Using
            End If

            C1SuperTooltip1.SetToolTip(cmbBox, cmbBox.Text)
            m_DatiCaricati = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbCodAtt_TextChanged(sender As Object, e As EventArgs) Handles cmbBox.TextChanged
        C1SuperTooltip1.SetToolTip(cmbBox, sender.text)
    End Sub

    ''' <summary>
    ''' An empty SelectedValue, for example after SelectedIndex = -1, stores "0" in m_Valore and an
    ''' empty m_Descrizione; the event fires in both cases, passing whether the box had focus.
    ''' </summary>
    Private Sub cmbBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBox.SelectedIndexChanged
        If (Not IsNothing(cmbBox.SelectedValue)) Then
            m_Valore = cmbBox.SelectedValue
            m_Descrizione = cmbBox.SelectedItem.DisplayText
        Else
            m_Valore = 0
            m_Descrizione = String.Empty
        End If
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub

    Private m_Valore As String
    Public Property Valore() As String
        Get
            Return m_Valore
        End Get
        Set(ByVal value As String)
            ' Assigning SelectedValue goes through cmbBox_SelectedIndexChanged, which is what
            ' updates m_Valore; any exception is swallowed.
            Try
                If Me.m_DatiCaricati Then
                    cmbBox.SelectedValue = value
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property


    Private m_Descrizione As String
    Private m_DatiCaricati As Boolean = False
    Public Property Descrizione() As String
        Get
            Return m_Descrizione
        End Get
        Set(ByVal value As String)
            Try
                If Me.m_DatiCaricati Then
                    ' Renames the selected item's text; m_Descrizione is not updated here.
                    cmbBox.SelectedItem.DisplayText = value
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property ImpostaFont As Font
        Get
            Return cmbBox.Font
        End Get
        Set(ByVal value As Font)
            cmbBox.Font = value
        End Set
    End Property

    Public Property DataSource() As Object
        Get
            Return cmbBox.DataSource
        End Get
        Set(ByVal Value As Object)
            cmbBox.DataSource = Value
        End Set
    End Property

    Public Property DataMember() As String
        Get
            Return cmbBox.DataMember
        End Get
        Set(ByVal Value As String)
            cmbBox.DataMember = Value
        End Set
    End Property

    Public Property ItemsDataSource As Object
        Get
            Return cmbBox.ItemsDataSource
        End Get
        Set(value As Object)
            cmbBox.ItemsDataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Casts ItemsDataSource to a list of TVociComboBox, the type Init loads, and collects each
    ''' Valore.
    ''' </summary>
    Public ReadOnly Property ListaValori As List(Of String)
        Get
            Dim ValoriCombo As New List(Of String)
            Dim VociCombo As New List(Of TVociComboBox)
            VociCombo = cmbBox.ItemsDataSource
            For Each Voce In VociCombo
                ValoriCombo.Add(Voce.Valore)
            Next
            Return ValoriCombo
        End Get
    End Property

#End Region
#Region "Proprieta ereditate"
    Private m_croToolTip As C1.Win.SuperTooltip.C1SuperTooltip

    Private Sub ucComboBox_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If m_croToolTip IsNot Nothing Then
            m_croToolTip.Dispose()
            m_croToolTip = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Null or empty text leaves any existing tooltip unchanged; otherwise the tooltip is created
    ''' on first use and its content built by clsToolTip.CreateToolTip.
    ''' </summary>
    Public Property TXTooltip As String
        Set(ByVal Value As String)
            If Not String.IsNullOrEmpty(Value) Then
                Dim sTT As New clsToolTip
                If m_croToolTip Is Nothing Then
                    m_croToolTip = New C1.Win.SuperTooltip.C1SuperTooltip
                End If
                m_croToolTip.SetToolTip(cmbBox, sTT.CreateToolTip(Value))
            End If
        End Set
        Get

        End Get
    End Property
#End Region
#Region "Proprieta interne controllo"
#End Region
End Class
