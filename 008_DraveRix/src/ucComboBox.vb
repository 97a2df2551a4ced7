' Wraps the inner combo box `cmbBox` as a reusable selector whose items come either from a
' caller-supplied list or from the `TVociComboBoxs` rows whose `Oggetto` matches a given name.
' `Init` must run first: it loads the items and sets `m_DatiCaricati`, and the `Valore` and
' `Descrizione` setters do nothing until that flag is true. When the selection changes, the
' handler caches the value and display text and raises both public events. The tooltip on `cmbBox`
' is written from three places: `Init`, every text change, and `ImpostaTooltip`.
Imports QUARETROEntityExt
Imports EvmeLin
Imports EvmeLin.Models
Imports FeniceUCCore

Public Class ucComboBox

#Region "Dichiarazione delle variabili"
    Private mDataSourceIndex As Integer = 0
    Private mConnstring As String
    Private VociComboBoxTA
#End Region

    ''' <summary>
    ''' When `DataSet` is given, the database is not queried. Clearing `ItemsDataSource` before
    ''' setting the members and the new list, then forcing index -1 and empty text, leaves the box
    ''' with no selection. On any exception a message box is shown and `m_DatiCaricati` stays False.
    ''' </summary>
    Public Sub Init(ConnString As String, NomeOggetto As String, Optional DisplayMember As String = "Descrizione", Optional Larghezza As Integer = 0, Optional DataSet As List(Of TVociComboBox) = Nothing)

        If Larghezza > 0 Then
            cmbBox.Width = Larghezza
        End If

        mConnstring = ConnString
        m_DatiCaricati = False

        Try
            If Not IsNothing(DataSet) Then
                cmbBox.ItemsDataSource = Nothing
                cmbBox.ItemsValueMember = "Valore"
                cmbBox.ItemsDisplayMember = DisplayMember
                cmbBox.ItemsDataSource = DataSet
                cmbBox.SelectedIndex = -1
                cmbBox.Text = String.Empty
            Else

                Using dbGEN As New APWGENContext(mConnstring)
                    ' `ToList` materializes the rows inside the `Using` block, so the list stays
                    ' usable after the context is disposed.
                    VociComboBoxTA = dbGEN.TVociComboBoxs.Where(Function(x) x.Oggetto.Equals(NomeOggetto)).ToList
                    cmbBox.ItemsValueMember = "Valore"
                    cmbBox.ItemsDisplayMember = DisplayMember
                    cmbBox.ItemsDataSource = VociComboBoxTA
                End Using
            End If

            ' This seeds the tooltip with the current text; later text changes replace it in
            ' `cmbCodAtt_TextChanged`.
            c1STT.SetToolTip(cmbBox, cmbBox.Text)

            m_DatiCaricati = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


#Region "cmbBox"
    Private Sub cmbCodAtt_TextChanged(sender As Object, e As EventArgs) Handles cmbBox.TextChanged
        c1STT.SetToolTip(cmbBox, sender.text)
    End Sub

    ''' <summary>
    ''' Evento che fa scattare l'evento che segnala la scelta effettuata
    ''' </summary>
    Private Sub cmbBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBox.SelectedIndexChanged
        ' With no selection, `m_Valore` becomes "0" (the integer 0 converted to String), not an
        ' empty string.
        If Not IsNothing(cmbBox.SelectedValue) Then
            m_Valore = cmbBox.SelectedValue
            m_Descrizione = cmbBox.SelectedItem.DisplayText
        Else
            m_Valore = 0
            m_Descrizione = String.Empty
        End If

        ' The event reports whether `cmbBox` had focus when the index changed, then the standard
        ' `SelectedValueChanged` follows.
        RaiseEvent SceltaEffettuata(sender.focused)
        RaiseEvent SelectedValueChanged(Me, e)
    End Sub

    Public Event SceltaEffettuata(Focused As Boolean)
    Public Event SelectedValueChanged As EventHandler

#End Region

#Region "Codice"
    Private m_Valore As String

    ''' <summary>
    ''' The getter returns the value cached by `cmbBox_SelectedIndexChanged`, not a live read. The
    ''' setter is ignored before `Init` succeeds, and errors from an unmatched value are swallowed.
    ''' </summary>
    Public Property Valore() As String
        Get
            Return m_Valore
        End Get
        Set(ByVal value As String)
            Try
                If m_DatiCaricati Then
                    cmbBox.SelectedValue = value
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

#End Region

#Region "Descrizione"

    Private m_Descrizione As String

    Public Property Descrizione() As String
        Get
            Return m_Descrizione
        End Get
        Set(ByVal value As String)
            Try
                If m_DatiCaricati Then
                    ' This overwrites the display text of the currently selected item. With no
                    ' selection the resulting exception is swallowed.
                    cmbBox.SelectedItem.DisplayText = value
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property
#End Region


#Region "ImpostaFont"


    Public Property ImpostaFont As Drawing.Font
        Get
            Return cmbBox.Font
        End Get
        Set(value As Drawing.Font)
            cmbBox.Font = value
        End Set
    End Property

#End Region

#Region "DataSource"


    Public Property DataSource As Object
        Get
            Return cmbBox.DataSource
        End Get
        Set(value As Object)
            cmbBox.DataSource = value
        End Set
    End Property

#End Region

#Region "DataMember"

    Public Property DataMember As String
        Get
            Return cmbBox.DataMember
        End Get
        Set(value As String)
            cmbBox.DataMember = value
        End Set
    End Property

    Public Property DataSourceIndex As Integer
        Get
            Return mDataSourceIndex
        End Get
        Set(value As Integer)
            mDataSourceIndex = value
        End Set
    End Property
#End Region

#Region "ItemsDataSource"

    Public Property ItemsDataSource As Object
        Get
            Return cmbBox.ItemsDataSource
        End Get
        Set(value As Object)
            cmbBox.ItemsDataSource = value
        End Set
    End Property

    ''' <summary>
    ''' This assumes `ItemsDataSource` holds a `List(Of TVociComboBox)`, which both `Init` paths
    ''' set. It returns each item's `Valore` in list order.
    ''' </summary>
    Public ReadOnly Property ListaValori() As List(Of String)
        Get
            Dim listavoci As New List(Of String)
            Dim WkListaVoci As New List(Of TVociComboBox)
            WkListaVoci = cmbBox.ItemsDataSource
            For Each o As TVociComboBox In WkListaVoci
                listavoci.Add(o.Valore)
            Next
            Return listavoci
        End Get
    End Property


#End Region

#Region "SelectedValue"

    <System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property SelectedValue() As String
        Get
            ' As in the selection handler, an empty selection reads as "0".
            If cmbBox.SelectedValue Is Nothing Then
                Return 0
            Else
                Return cmbBox.SelectedValue
            End If
        End Get
        Set(ByVal value As String)
            Try
                cmbBox.SelectedValue = Nz(value, "", True)
            Catch ex As Exception
            End Try
        End Set
    End Property


#End Region

#Region "ToolTip"

    Private mTooltip As String
    Private mTooltipIntestazione As String
    Private mTooltipTesto As String

    ''' <summary>
    ''' Intestazione del tooltip
    ''' </summary>
    <System.ComponentModel.Category("Tooltip"), System.ComponentModel.Description("Intestazione del tooltip")> _
    <System.ComponentModel.DefaultValue("")>
    Public Property TooltipIntestazione() As String
        Get
            Return Me.mTooltipIntestazione
        End Get
        Set(ByVal value As String)
            Me.mTooltipIntestazione = If(value, "")
            Me.ImpostaTooltip()
        End Set
    End Property

    ''' <summary>
    ''' Descrizione del tooltip
    ''' </summary>
    <System.ComponentModel.Category("Tooltip"), System.ComponentModel.Description("Descrizione del tooltip")> _
    <System.ComponentModel.DefaultValue("")>
    Public Property TooltipTesto() As String
        Get
            Return Me.mTooltipTesto
        End Get
        Set(ByVal value As String)
            Me.mTooltipTesto = If(value, "")
            Me.ImpostaTooltip()
        End Set
    End Property

    ''' <summary>
    ''' Tooltip
    ''' </summary>
    <System.ComponentModel.Category("Tooltip"), System.ComponentModel.Description("Tooltip")> _
    <System.ComponentModel.DefaultValue("")>
    Public Property Tooltip() As String
        Get
            Return Me.mTooltip
        End Get
        Set(ByVal value As String)
            Me.mTooltip = If(value, "")
            Me.ImpostaTooltip()
        End Set
    End Property

    Public Sub ImpostaTooltip()
        Dim strTooltip As String = Me.mTooltip
        ' Example: header "Cliente" and text "Codice" give "Cliente#Codice". If neither has been
        ' set, the result is "#", which is not empty, so a tooltip is still created.
        If String.IsNullOrEmpty(Me.mTooltip) Then 'se non è stato specificato il tooltip compilato viene ricomposto con i valori intestazione testo
            strTooltip = String.Format("{0}#{1}", Me.mTooltipIntestazione, Me.mTooltipTesto)
        End If

        Dim clTT As New clsToolTip
        ' Existing tooltips are removed first, so an empty composed string leaves `cmbBox` with no
        ' tooltip.
        Me.c1STT.RemoveAll()
        If Not String.IsNullOrEmpty(strTooltip) Then Me.c1STT.SetToolTip(Me.cmbBox, clTT.CreateToolTip(strTooltip))
    End Sub

#End Region

#Region "Stato e Dati di Riferimento"
    ''' <summary>
    ''' This flag is true only after `Init` finished without error. It gates the `Valore` and
    ''' `Descrizione` setters.
    ''' </summary>
    Private m_DatiCaricati As Boolean = False

#End Region

End Class
