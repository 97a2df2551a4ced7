' A user control that lists municipalities in a combo box. Init sets the connection and fills the
' list, and it must run first. Picking an entry stores its code and raises SceltaEffettuata. The
' name, province and postal code are then looked up by that code on each read.
Imports System.Windows.Forms

Public Class ucListaComuni
    Public Event SceltaEffettuata(ByVal Focused As Boolean)
    Dim CodComune As String

    ''' <summary>
    ''' The properties below query through ComuniTA, so they depend on the connection string set
    ''' here.
    ''' </summary>
    Sub Init(ByVal ConnString As String, ByVal Larghezza As Integer)

        cmbComuni.Width = Larghezza
        ComuniTA.Connection.ConnectionString = ConnString
        ComuniTA.Fill(DataSetGen.Comuni)

    End Sub

    Private Sub cmbComuni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComuni.SelectedIndexChanged
        ' The getters read this stored code, not the combo's current value.
        CodComune = cmbComuni.SelectedValue
        ' This passes whether the combo had focus when the selection changed.
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub

    Public Property CodiceComune As String
        Get
            ' Empty combo text returns "", even if the setter stored a code.
            If cmbComuni.Text <> "" Then
                Return CodComune
            Else
                Return ""
            End If
        End Get
        Set(value As String)
            ' This only stores the code and leaves the combo selection unchanged. ImpostaComune
            ' moves the selection.
            CodComune = value
        End Set
    End Property

    Public ReadOnly Property Comune As String
        Get
            If cmbComuni.Text <> "" Then
                ' Each read runs a new query and takes the first matching row. A code with no rows
                ' throws.
                Return ComuniTA.GetDataByCodComune(CodComune)(0).Comune
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Provincia As String
        Get
            If cmbComuni.Text <> "" Then
                Return ComuniTA.GetDataByCodComune(CodComune)(0).Provincia
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property CAP As String
        Get
            If cmbComuni.Text <> "" Then
                Return ComuniTA.GetDataByCodComune(CodComune)(0).CAP
            Else
                Return ""
            End If
        End Get
    End Property

    Public Sub ImpostaComune(ByVal CodiceComune As String)
        ' A changed selection fires SelectedIndexChanged, which updates CodComune and raises
        ' SceltaEffettuata.
        cmbComuni.SelectedValue = CodiceComune
    End Sub
End Class
