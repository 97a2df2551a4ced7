' Shows a combo box of municipalities read through EvmeLin.APWGENContext, listing each main name
' and each alternative name, and exposes the chosen code with its name, province and postal code.
' Init must run first: it stores the connection string that the Comune, Provincia and CAP lookups
' reuse, and it binds the list. Picking an entry copies its code into CodComune and raises
' SceltaEffettuata. The lookups then query the table again by that code.
Imports EvmeLinFunzioni = EvmeLin

Public Class ucListaComuni
    Public Event SceltaEffettuata(Focused As Boolean)
    Dim mConnstring As String
    ''' <summary>
    ''' Code of the current selection, set by the SelectedIndexChanged handler or written directly
    ''' through the CodiceComune setter.
    ''' </summary>
    Dim CodComune As String
    Private ComuniTA
    ''' <summary>
    ''' A Larghezza of zero or less keeps the designer width of the combo box.
    ''' </summary>
    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then
            cmbComuni.Width = Larghezza
        End If
        mConnstring = ConnString
        Try
            ' The blank row comes from Take(1), so an empty table gives a list with no empty
            ' choice.
            Using ctx As New EvmeLin.APWGENContext(ConnString)

                ' Union of a blank row, one row per municipality and one per non-empty alternative
                ' name. Alternative-name rows keep the main Codice, so two entries can select the
                ' same code. The blank row has an empty Comune, so it sorts first and gives an
                ' empty choice. The blank row is made in memory from one record (EF Core 3.1 refuses a union of
                ' text constants with columns of other sizes); the union then runs in memory.
                ComuniTA = (From a In ctx.CoAnagraficas.Take(1).AsEnumerable() Select New With {.Codice = String.Empty, .Comune = String.Empty, .Provincia = String.Empty, .CAP = String.Empty, .Comune1 = String.Empty, .Comune2 = String.Empty, .Prov1 = String.Empty, .C = String.Empty}).Union(
                           (From a In ctx.CoAnagraficas Select New With {.Codice = a.Codice, .Comune = a.Comune, .Provincia = a.Provincia, .CAP = a.Cap, .Comune1 = a.Comune1, .Comune2 = a.Comune2, .Prov1 = a.Prov1, .C = a.Comune & " (" & a.Provincia & ")"})).Union(
                          (From a In ctx.CoAnagraficas Where a.Comune1 <> String.Empty Select New With {.Codice = a.Codice, .Comune = a.Comune1, .Provincia = a.Provincia, .CAP = a.Cap, .Comune1 = a.Comune2, .Comune2 = a.Comune, .Prov1 = a.Prov1, .C = a.Comune1 & " (" & a.Provincia & ")"})).Union(
                          (From a In ctx.CoAnagraficas Where a.Comune2 <> String.Empty Select New With {.Codice = a.Codice, .Comune = a.Comune2, .Provincia = a.Provincia, .CAP = a.Cap, .Comune1 = a.Comune1, .Comune2 = a.Comune, .Prov1 = a.Prov1, .C = a.Comune2 & " (" & a.Provincia & ")"})).OrderBy(Function(a) a.Comune).ToList()


                ' Each entry shows as "Comune (Provincia)" and carries Codice as its value. For
                ' example, an alternative-name row displays its alternative name but still selects
                ' the main record's code.
                cmbComuni.ValueMember = "Codice"
                cmbComuni.DisplayMember = "C"


                cmbComuni.DataSource = ComuniTA

            End Using
        Catch ex As Exception
            ' On a failed connection or query the error is only shown to the user, and the combo
            ' box is left unbound.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbComuni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbComuni.SelectedIndexChanged
        CodComune = cmbComuni.SelectedValue
        ' Passes whether the combo box had focus, so handlers can tell a user's pick from a
        ' selection set in code.
        RaiseEvent SceltaEffettuata(sender.focused)
    End Sub

    Public Property CodiceComune As String
        Get
            ' Empty combo text yields an empty code even if CodComune still holds an older value.
            If cmbComuni.Text <> String.Empty Then
                Return CodComune
            Else
                Return String.Empty
            End If
        End Get
        Set(value As String)
            ' Writes only the field and leaves the combo selection unchanged. ImpostaComune moves
            ' the selection.
            CodComune = value
        End Set
    End Property
    Public ReadOnly Property Comune As String
        Get
            If cmbComuni.Text <> String.Empty Then
                Using ctx = New EvmeLin.APWGENContext(mConnstring)
                    ' Reads the main record by code, so picking an alternative name still returns
                    ' the main Comune.
                    Dim Rec = (From a In ctx.CoAnagraficas Where a.Codice.Equals(CodComune)).ToList()
                    If Rec.Any() Then
                        Return Rec(0).Comune
                    End If
                End Using
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property Provincia As String
        Get
            If cmbComuni.Text <> String.Empty Then
                ' Opens a new context on each read, so every access to the property queries the
                ' database.
                Using ctx = New EvmeLin.APWGENContext(mConnstring)
                    Dim Rec = From a In ctx.CoAnagraficas Where a.Codice.Equals(CodComune)
                    If Rec.Any Then
                        Return Rec(0).Provincia
                    End If
                End Using
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Public ReadOnly Property CAP As String
        Get
            If cmbComuni.Text <> String.Empty Then
                Using ctx = New EvmeLin.APWGENContext(mConnstring)
                    Dim Rec = From a In ctx.CoAnagraficas Where a.Codice.Equals(CodComune)
                    If Rec.Any Then
                        Return Rec(0).Cap
                    End If
                End Using
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Public Sub ImpostaComune(CodiceComune As String)
        If CodiceComune <> String.Empty Then
            ' An empty code is ignored and the current selection stays. Setting the value raises
            ' SelectedIndexChanged, which updates CodComune.
            Me.cmbComuni.SelectedValue = CodiceComune
        End If
    End Sub

    Public Property ImpostaFont As Font
        Get
            Return cmbComuni.Font
        End Get
        Set(value As Font)
            cmbComuni.Font = value
        End Set
    End Property
    ''' <summary>
    ''' Untyped pass-through to the combo box value, with no check on empty text.
    ''' </summary>
    Public Property SelectedValue
        Get
            Return cmbComuni.SelectedValue
        End Get
        Set(value)
            cmbComuni.SelectedValue = value
        End Set
    End Property
End Class
