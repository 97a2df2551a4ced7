''' <summary>
''' Builds a filter clause from ten combo boxes and passes it to listeners through the
''' E_Totalizzatori event, then closes the form. Each box matches one column, D201 to D210, and adds
''' a condition for that column only when it selects index 1 ('+') or index 2 ('-'). Conditions are
''' joined in box order. The event is raised only if at least one condition was added. The form
''' closes in either case.
''' </summary>
Public Class RicercaSuTestate

    ''' <summary>
    ''' Every condition in the text starts with " AND ", so a handler must append it after an
    ''' existing condition.
    ''' </summary>
    Friend Event E_Totalizzatori(ByVal strData As String)

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnRicerca_Click(sender As Object, e As EventArgs) Handles btnRicerca.Click


        ' For example, cmbDP1201 at index 1 and cmbDP1205 at index 2 give " AND D201 = '+' AND
        ' D205 = '-'".
        Dim strData As String = ""

        ' Index 0, or -1 when nothing is selected, adds no condition and leaves that column
        ' unfiltered.
        If Me.cmbDP1201.SelectedIndex = 1 Then
            strData += " AND D201 = '+'"
        ElseIf Me.cmbDP1201.SelectedIndex = 2 Then
            strData += " AND D201 = '-'"
        End If

        If Me.cmbDP1202.SelectedIndex = 1 Then
            strData += " AND D202 = '+'"
        ElseIf Me.cmbDP1202.SelectedIndex = 2 Then
            strData += " AND D202 = '-'"
        End If

        If Me.cmbDP1203.SelectedIndex = 1 Then
            strData += " AND D203 = '+'"
        ElseIf Me.cmbDP1203.SelectedIndex = 2 Then
            strData += " AND D203 = '-'"
        End If

        If Me.cmbDP1204.SelectedIndex = 1 Then
            strData += " AND D204 = '+'"
        ElseIf Me.cmbDP1204.SelectedIndex = 2 Then
            strData += " AND D204 = '-'"
        End If

        If Me.cmbDP1205.SelectedIndex = 1 Then
            strData += " AND D205 = '+'"
        ElseIf Me.cmbDP1205.SelectedIndex = 2 Then
            strData += " AND D205 = '-'"
        End If

        If Me.cmbDP1206.SelectedIndex = 1 Then
            strData += " AND D206 = '+'"
        ElseIf Me.cmbDP1206.SelectedIndex = 2 Then
            strData += " AND D206 = '-'"
        End If

        If Me.cmbDP1207.SelectedIndex = 1 Then
            strData += " AND D207 = '+'"
        ElseIf Me.cmbDP1207.SelectedIndex = 2 Then
            strData += " AND D207 = '-'"
        End If

        If Me.cmbDP1208.SelectedIndex = 1 Then
            strData += " AND D208 = '+'"
        ElseIf Me.cmbDP1208.SelectedIndex = 2 Then
            strData += " AND D208 = '-'"
        End If

        If Me.cmbDP1209.SelectedIndex = 1 Then
            strData += " AND D209 = '+'"
        ElseIf Me.cmbDP1209.SelectedIndex = 2 Then
            strData += " AND D209 = '-'"
        End If

        If Me.cmbDP1210.SelectedIndex = 1 Then
            strData += " AND D210 = '+'"
        ElseIf Me.cmbDP1210.SelectedIndex = 2 Then
            strData += " AND D210 = '-'"
        End If

        ' An empty string means no condition was chosen, so no listener is notified.
        If strData <> "" Then
            RaiseEvent E_Totalizzatori(strData)
        End If

        ' RaiseEvent runs its handlers before returning, so they finish before the form closes.
        Me.Close()

    End Sub

End Class
