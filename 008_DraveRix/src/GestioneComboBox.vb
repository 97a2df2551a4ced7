''' <summary>
''' Rebinds a combo box's SelectedValue to the DataMember of the list entry selected by the box's
''' own DataSourceIndex.
''' </summary>
Module GestioneComboBox

    Public Sub AssegnaDataSourceAndMember(ByRef DataSource As List(Of Object), ByVal cmbBox As ucComboBox, Optional ByVal NullValue As Object = Nothing)
        'Resetto l'oggetto databindings
        Const propertyToBind = "SelectedValue"

        Try
            ' Any existing SelectedValue binding is dropped first, because Windows Forms rejects a
            ' second binding on the same property.
            If (cmbBox.DataBindings(propertyToBind) IsNot Nothing) Then
                cmbBox.DataBindings.Remove(cmbBox.DataBindings(propertyToBind))
            End If

            'Forzo il DataBinding dell'oggetto
            If cmbBox.DataBindings(propertyToBind) Is Nothing AndAlso cmbBox.DataMember <> String.Empty Then
                ' Writes back on every selection change and shows NullValue for null or DBNull.
                cmbBox.DataBindings.Add(propertyToBind, DataSource(cmbBox.DataSourceIndex), cmbBox.DataMember, True, DataSourceUpdateMode.OnPropertyChanged, NullValue)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Module
