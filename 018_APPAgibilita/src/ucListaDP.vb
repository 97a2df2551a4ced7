' The list of the DP fields (general T_CampiDP and the employer's Z_CampiDP) that frmMainXLSEsegui
' shows beside the import schema, written because it was not in the project. The same control with
' Init(CodErogante, ConnString, ConnStringGEN) is 008's DraveRix.ucListaDP; this one takes the
' employer only and reads through the program's clsCampiDP (GlobConnString).
Imports System.Data.SqlClient

Public Class ucListaDP
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Grid1 As C1.Win.C1FlexGrid.C1FlexGrid

    Public Event DoppioClick(ByVal DP As String, ByVal Descrizione As String)
    Public Event SingleClick(ByVal DP As String, ByVal Descrizione As String)

    Public Sub New()
        Grid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Grid1.Dock = DockStyle.Fill
        Grid1.AllowEditing = False
        Grid1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Grid1.Cols.Count = 3
        Grid1.Rows.Count = 1
        Grid1(0, 1) = "DP"
        Grid1(0, 2) = "Descrizione"
        Me.Controls.Add(Grid1)
        Me.Size = New System.Drawing.Size(246, 291)
    End Sub

    Public Sub Init(ByVal CodErogante As Integer)
        Dim cCampi As New clsCampiDP
        Dim campi As New SortedDictionary(Of Integer, String)
        Grid1.Rows.Count = 1
        Try
            For Each rs As SqlDataReader In {cCampi.CaricaTCampiDP(), cCampi.CaricaZCampiDP(CodErogante)}
                If rs IsNot Nothing Then
                    While rs.Read
                        campi(CInt(rs!IDDP)) = APWUtility.Utilità.Nz(rs!Deco, "", True)
                    End While
                    rs.Close()
                End If
            Next
            For Each c In campi
                Grid1.AddItem(vbTab & c.Key & vbTab & c.Value)
            Next
            Grid1.AutoSizeCols()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "in Init of ucListaDP", vbExclamation)
        End Try
    End Sub

    Private Sub Grid1_DoubleClick(sender As Object, e As EventArgs) Handles Grid1.DoubleClick
        If Grid1.RowSel > 0 Then RaiseEvent DoppioClick(Grid1(Grid1.RowSel, 1), Grid1(Grid1.RowSel, 2))
    End Sub

    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles Grid1.Click
        If Grid1.RowSel > 0 Then RaiseEvent SingleClick(Grid1(Grid1.RowSel, 1), Grid1(Grid1.RowSel, 2))
    End Sub

End Class
