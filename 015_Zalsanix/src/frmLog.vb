''' <summary>
''' Shows the event log in a grid, with combo boxes for filtering it by date, user, description and
''' singer. On load, several table adapters are pointed at the current user's connection strings and
''' fill the dataset tables that feed the grid and the combos. Any change to a filter control
''' rebuilds the grid's column filters. Double-clicking a row opens a detail dialog for that row's
''' id. Errors are logged through mdlEventi.RegistraEvento and not rethrown.
''' </summary>
Public Class frmLog

    Private Sub frmLog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CaricaDati()
    End Sub

    Private Sub CaricaDati()

        Try

            ' The log views use ConStr, while the events combo uses ConStrGen. Each connection
            ' string is set before its own Fill call.
            Me.VW_logTableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            Me.VW_logTableAdapter.Fill(Me.DataSet1.VW_log)
            Me.VW_log1TableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            Me.VW_log1TableAdapter.Fill_Cantante(Me.DataSet1.VW_log1)
            Me.VW_log2TableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStr
            Me.VW_log2TableAdapter.Fill_NomeUtente(Me.DataSet1.VW_log2)

            Me.E_EventiTableAdapter.Connection.ConnectionString = VarGlob.GlobUtente.ConStrGen
            Me.E_EventiTableAdapter.FillCombo(Me.DataSet11.E_Eventi)


        Catch ex As System.Exception

            ' If any fill fails, loading stops there and the tables after it stay empty.
            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "CaricaDati - frmLog", ex.Message, True)
        End Try


    End Sub
    Public Sub Chiudi()
        Me.Close()
    End Sub
    Public Function getData() As String
        ' A Text of Nothing comes back as "", so callers can compare the result with "".
        If IsNothing(Me.FiltroData.Text) Then
            Return ""
        Else
            Return Me.FiltroData.Text
        End If
    End Function

    Public Function getUser() As String
        Return Me.FiltroUtente.Text
    End Function

    Public Function getDesc() As String
        Return Me.FiltroDesc.Text
    End Function
    Public Function getCantante() As String
        Return Me.FiltroCantante.Text
    End Function
    Private Sub btnPulisciFIltro_Click(sender As System.Object, e As System.EventArgs) Handles btnPulisciFIltro.Click

        ' Clearing FiltroData raises its TextChanged event, so the shared filter handler below
        ' rebuilds the grid filters.
        Me.FiltroData.Clear()
        Me.FiltroUtente.Text = ""
        Me.FiltroCantante.Text = ""
        Me.FiltroDesc.Text = ""
    End Sub

    Private Sub GridLog_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridLog.DoubleClick

        Try

            Dim R As Integer
            R = Me.GridLog.MouseRow

            ' Row 0 and negative values are skipped, so only rows below the first open the detail
            ' dialog.
            If R > 0 Then

                Dim id As Integer
                ' Column 11 holds the id passed to frmLogDettaglio. CInt throws on an empty cell,
                ' and the catch below logs it.
                id = CInt(Me.GridLog(R, 11))

                Dim F As New frmLogDettaglio(id)
                F.ShowDialog()
                ' A dialog shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here.
                F.Dispose()

            End If

        Catch ex As System.Exception

            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "GridLog_DoubleClick - frmLog", ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' One handler serves all four filter controls. It clears every column filter and then
    ''' reapplies each non-empty one, so the filters combine.
    ''' </summary>
    Private Sub FiltroDesc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FiltroDesc.SelectedIndexChanged, FiltroData.TextChanged, FiltroCantante.SelectedIndexChanged, FiltroUtente.SelectedIndexChanged

        Dim cf As New C1.Win.C1FlexGrid.ConditionFilter

        Try

            GridLog.ClearFilter()


            If getData() <> "" Then
                cf.Condition1.Parameter = Me.getData & " 00:00:00"
                cf.Condition1.Operator = C1.Win.C1FlexGrid.ConditionOperator.GreaterThanOrEqualTo
                cf.Condition2.Parameter = Me.getData & " 23:59:59"
                cf.Condition2.Operator = C1.Win.C1FlexGrid.ConditionOperator.LessThanOrEqualTo
                ' With AndConditions set, column 1 keeps only values from the date text plus "
                ' 00:00:00" through the same text plus " 23:59:59", which is that whole day.
                cf.AndConditions = True
                Me.GridLog.Cols(1).Filter = cf
            End If
            If getUser() <> "" Then

                ' A fresh ConditionFilter is made for each column, since the previous instance may
                ' already be attached to another column.
                cf = New C1.Win.C1FlexGrid.ConditionFilter()
                cf.Condition1.Parameter = Me.getUser()
                cf.Condition1.Operator = C1.Win.C1FlexGrid.ConditionOperator.EqualTo
                Me.GridLog.Cols(2).Filter = cf
            End If
            If getDesc() <> "" Then

                cf = New C1.Win.C1FlexGrid.ConditionFilter()
                ' This filter matches on SelectedValue, while the check above tests the displayed
                ' Text.
                cf.Condition1.Parameter = Me.FiltroDesc.SelectedValue
                cf.Condition1.Operator = C1.Win.C1FlexGrid.ConditionOperator.EqualTo
                Me.GridLog.Cols(3).Filter = cf
                Me.GridLog.Cols(3).Filter.Apply(cf)
            End If
            If getCantante() <> "" Then

                cf = New C1.Win.C1FlexGrid.ConditionFilter()
                cf.Condition1.Parameter = Me.getCantante()
                cf.Condition1.Operator = C1.Win.C1FlexGrid.ConditionOperator.EqualTo
                Me.GridLog.Cols(7).Filter = cf
            End If

            ' All the column filters assigned above are applied together in this one call.
            Me.GridLog.ApplyFilters()

        Catch ex As System.Exception

            mdlEventi.RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "FiltroDesc_SelectedIndexChanged - frmLog", ex.Message, True)
        End Try

    End Sub
End Class
