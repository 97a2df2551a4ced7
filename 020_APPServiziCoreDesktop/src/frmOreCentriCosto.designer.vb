<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOreCentriCosto
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOreCentriCosto))
        Pulsantiera = New FeniceUCCore.ucPulsantiera()
        Grid1 = New C1.Win.FlexGrid.C1FlexGrid()
        CType(Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Location = New Point(2, 395)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(590, 53)
        Pulsantiera.TabIndex = 0
        ' 
        ' Grid1
        ' 
        Grid1.AllowFiltering = True
        Grid1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Grid1.ColumnInfo = "6,1,0,0,0,-1,Columns:1{Caption:""CodErogante"";Style:""Font:Arial, 9pt;BackColor:Window;"";}" & vbTab & "2{Caption:""CodDipendente"";}" & vbTab & "3{Caption:""CC"";}" & vbTab & "4{Caption:""Descrizione"";}" & vbTab & "5{Caption:""Valore"";}" & vbTab & ""
        Grid1.Location = New Point(2, 2)
        Grid1.Name = "Grid1"
        Grid1.Rows.Count = 1
        Grid1.Size = New Size(590, 387)
        Grid1.StyleInfo = resources.GetString("Grid1.StyleInfo")
        Grid1.TabIndex = 1
        Grid1.UseCompatibleTextRendering = True
        ' 
        ' frmOreCentriCosto
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(593, 450)
        Controls.Add(Grid1)
        Controls.Add(Pulsantiera)
        Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point)
        Name = "frmOreCentriCosto"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Inserimento ore per cento di costo"
        TopMost = True
        CType(Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Pulsantiera As FeniceUCCore.ucPulsantiera
    Friend WithEvents Grid1 As C1.Win.FlexGrid.C1FlexGrid
End Class
