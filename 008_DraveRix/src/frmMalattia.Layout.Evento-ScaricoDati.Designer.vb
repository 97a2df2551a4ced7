Partial Class frmMalattia
    Inherits System.Windows.Forms.Form



    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        DTDT13.DataSource = Nothing
        DTDT13.DataSourceIndex = 0
        DTDT13.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT13.Location = New Point(550, 124)
        DTDT13.MaxLength = 10
        DTDT13.Name = "DTDT13"
        DTDT13.Size = New Size(76, 23)
        DTDT13.TabIndex = 33
        DTDT13.Tag = Nothing
        DTDT13.TextAlign = HorizontalAlignment.Center
        DTDT13.TooltipIntestazione = "DATA"
        DTDT13.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT11.CharacterCasing = CharacterCasing.Upper
        DTDT11.DataMember = "DT11"
        DTDT11.DataSource = Nothing
        DTDT11.DataSourceIndex = 0
        DTDT11.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT11.Location = New Point(550, 100)
        DTDT11.MaxLength = 10
        DTDT11.Name = "DTDT11"
        DTDT11.Size = New Size(76, 23)
        DTDT11.TabIndex = 32
        DTDT11.Tag = Nothing
        DTDT11.TextAlign = HorizontalAlignment.Center
        DTDT11.TooltipIntestazione = "DATA"
        DTDT11.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        Label17.AutoSize = True
        Label17.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label17.Location = New Point(515, 80)
        Label17.Name = "Label17"
        Label17.Size = New Size(29, 14)
        Label17.TabIndex = 31
        Label17.Text = "DAL"
        Label16.AutoSize = True
        Label16.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label16.Location = New Point(515, 56)
        Label16.Name = "Label16"
        Label16.Size = New Size(29, 14)
        Label16.TabIndex = 30
        Label16.Text = "DAL"
        Label15.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label15.Font = New Font("Arial", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label15.ForeColor = Color.White
        Label15.Location = New Point(517, 29)
        Label15.Name = "Label15"
        Label15.Size = New Size(220, 20)
        Label15.TabIndex = 29
        Label15.Text = "RICOVERI OSPEDALIERI"
        Label15.TextAlign = ContentAlignment.MiddleLeft
        Label14.AutoSize = True
        Label14.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label14.Location = New Point(367, 107)
        Label14.Name = "Label14"
        Label14.Size = New Size(74, 14)
        Label14.TabIndex = 28
        Label14.Text = "FINE EVENTO"
        CBFineEvento.DataMember = "FineEvento"
        CBFineEvento.DataSource = Nothing
        CBFineEvento.DataSourceIndex = 0
        CBFineEvento.Descrizione = Nothing
        CBFineEvento.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBFineEvento.ItemsDataSource = Nothing
        CBFineEvento.Location = New Point(447, 103)
        CBFineEvento.Name = "CBFineEvento"
        CBFineEvento.Size = New Size(51, 23)
        CBFineEvento.TabIndex = 9
        CBFineEvento.Tooltip = Nothing
        CBFineEvento.TooltipIntestazione = Nothing
        CBFineEvento.Valore = Nothing
        Label13.AutoSize = True
        Label13.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label13.Location = New Point(9, 107)
        Label13.Name = "Label13"
        Label13.Size = New Size(77, 14)
        Label13.TabIndex = 26
        Label13.Text = "TIPO EVENTO"
        CBTipoEvento.DataMember = "TipoEvento"
        CBTipoEvento.DataSource = Nothing
        CBTipoEvento.DataSourceIndex = 0
        CBTipoEvento.Descrizione = Nothing
        CBTipoEvento.Enabled = False
        CBTipoEvento.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBTipoEvento.ItemsDataSource = Nothing
        CBTipoEvento.Location = New Point(163, 103)
        CBTipoEvento.Name = "CBTipoEvento"
        CBTipoEvento.Size = New Size(198, 23)
        CBTipoEvento.TabIndex = 8
        CBTipoEvento.Tooltip = Nothing
        CBTipoEvento.TooltipIntestazione = Nothing
        CBTipoEvento.Valore = Nothing
        Label12.AutoSize = True
        Label12.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label12.Location = New Point(9, 84)
        Label12.Name = "Label12"
        Label12.Size = New Size(92, 14)
        Label12.TabIndex = 24
        Label12.Text = "CODICE EVENTO"
        CBCodEvento.DataMember = "CodEvento"
        CBCodEvento.DataSource = Nothing
        CBCodEvento.DataSourceIndex = 0
        CBCodEvento.Descrizione = Nothing
        CBCodEvento.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBCodEvento.ItemsDataSource = Nothing
        CBCodEvento.Location = New Point(163, 80)
        CBCodEvento.Name = "CBCodEvento"
        CBCodEvento.Size = New Size(335, 23)
        CBCodEvento.TabIndex = 7
        CBCodEvento.Tooltip = Nothing
        CBCodEvento.TooltipIntestazione = Nothing
        CBCodEvento.Valore = Nothing
        Label11.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label11.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Label11.ForeColor = Color.White
        Label11.Location = New Point(0, 29)
        Label11.Name = "Label11"
        Label11.Size = New Size(498, 20)
        Label11.TabIndex = 22
        Label11.Text = "INFORMAZIONI GENERALI"
        Label11.TextAlign = ContentAlignment.MiddleLeft
        CBPratiche.FormattingEnabled = True
        CBPratiche.Location = New Point(163, 3)
        CBPratiche.Name = "CBPratiche"
        CBPratiche.Size = New Size(198, 23)
        CBPratiche.TabIndex = 2
        CBPratiche.Visible = False
        TXTX11.CharacterCasing = CharacterCasing.Normal
        TXTX11.DataMember = "TX11"
        TXTX11.DataSource = Nothing
        TXTX11.DataSourceIndex = 0
        TXTX11.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXTX11.Location = New Point(285, 195)
        TXTX11.MaxLength = 32767
        TXTX11.Name = "TXTX11"
        TXTX11.Size = New Size(213, 23)
        TXTX11.TabIndex = 17
        TXTX11.Tag = Nothing
        TXTX11.TextAlign = HorizontalAlignment.Left
        TXTX11.TooltipIntestazione = Nothing
        TXTX11.TooltipTesto = Nothing
        TXTX10.CharacterCasing = CharacterCasing.Normal
        TXTX10.DataMember = "TX10"
        TXTX10.DataSource = Nothing
        TXTX10.DataSourceIndex = 0
        TXTX10.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXTX10.Location = New Point(285, 172)
        TXTX10.MaxLength = 32767
        TXTX10.Name = "TXTX10"
        TXTX10.Size = New Size(213, 23)
        TXTX10.TabIndex = 16
        TXTX10.Tag = Nothing
        TXTX10.TextAlign = HorizontalAlignment.Left
        TXTX10.TooltipIntestazione = Nothing
        TXTX10.TooltipTesto = Nothing
        Label7.AutoSize = True
        Label7.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label7.Location = New Point(247, 199)
        Label7.Name = "Label7"
        Label7.Size = New Size(36, 14)
        Label7.TabIndex = 19
        Label7.Text = "PROT"
        Label8.AutoSize = True
        Label8.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label8.Location = New Point(247, 176)
        Label8.Name = "Label8"
        Label8.Size = New Size(29, 14)
        Label8.TabIndex = 18
        Label8.Text = "PUC"
        Label9.AutoSize = True
        Label9.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label9.Location = New Point(247, 153)
        Label9.Name = "Label9"
        Label9.Size = New Size(22, 14)
        Label9.TabIndex = 17
        Label9.Text = "AL"
        Label10.AutoSize = True
        Label10.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label10.Location = New Point(247, 130)
        Label10.Name = "Label10"
        Label10.Size = New Size(22, 14)
        Label10.TabIndex = 16
        Label10.Text = "AL"
        DTDT09.CharacterCasing = CharacterCasing.Upper
        DTDT09.DataMember = "DT09"
        DTDT09.DataSource = Nothing
        DTDT09.DataSourceIndex = 0
        DTDT09.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT09.Location = New Point(550, 76)
        DTDT09.MaxLength = 10
        DTDT09.Name = "DTDT09"
        DTDT09.Size = New Size(76, 23)
        DTDT09.TabIndex = 15
        DTDT09.Tag = Nothing
        DTDT09.TextAlign = HorizontalAlignment.Center
        DTDT09.TooltipIntestazione = "DATA"
        DTDT09.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT07.CharacterCasing = CharacterCasing.Upper
        DTDT07.DataMember = "DT07"
        DTDT07.DataSource = Nothing
        DTDT07.DataSourceIndex = 0
        DTDT07.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT07.Location = New Point(550, 52)
        DTDT07.MaxLength = 10
        DTDT07.Name = "DTDT07"
        DTDT07.Size = New Size(76, 23)
        DTDT07.TabIndex = 14
        DTDT07.Tag = Nothing
        DTDT07.TextAlign = HorizontalAlignment.Center
        DTDT07.TooltipIntestazione = "DATA"
        DTDT07.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT04.CharacterCasing = CharacterCasing.Upper
        DTDT04.DataMember = "DT04"
        DTDT04.DataSource = Nothing
        DTDT04.DataSourceIndex = 0
        DTDT04.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT04.Location = New Point(285, 149)
        DTDT04.MaxLength = 10
        DTDT04.Name = "DTDT04"
        DTDT04.Size = New Size(76, 23)
        DTDT04.TabIndex = 13
        DTDT04.Tag = Nothing
        DTDT04.TextAlign = HorizontalAlignment.Center
        DTDT04.TooltipIntestazione = "DATA"
        DTDT04.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT02.CharacterCasing = CharacterCasing.Upper
        DTDT02.DataMember = "DT02"
        DTDT02.DataSource = Nothing
        DTDT02.DataSourceIndex = 0
        DTDT02.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT02.Location = New Point(285, 126)
        DTDT02.MaxLength = 10
        DTDT02.Name = "DTDT02"
        DTDT02.Size = New Size(76, 23)
        DTDT02.TabIndex = 11
        DTDT02.Tag = Nothing
        DTDT02.TextAlign = HorizontalAlignment.Center
        DTDT02.TooltipIntestazione = "DATA"
        DTDT02.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        Label6.AutoSize = True
        Label6.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label6.Location = New Point(9, 199)
        Label6.Name = "Label6"
        Label6.Size = New Size(133, 14)
        Label6.TabIndex = 11
        Label6.Text = "DATA EFFETTIVA PARTO"
        Label5.AutoSize = True
        Label5.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label5.Location = New Point(9, 176)
        Label5.Name = "Label5"
        Label5.Size = New Size(132, 14)
        Label5.TabIndex = 10
        Label5.Text = "DATA PRESUNTA PARTO"
        Label4.AutoSize = True
        Label4.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label4.Location = New Point(9, 153)
        Label4.Name = "Label4"
        Label4.Size = New Size(107, 14)
        Label4.TabIndex = 9
        Label4.Text = "RETRIBUZIONE DAL"
        Label3.AutoSize = True
        Label3.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label3.Location = New Point(9, 130)
        Label3.Name = "Label3"
        Label3.Size = New Size(74, 14)
        Label3.TabIndex = 8
        Label3.Text = "EVENTO DAL"
        DTDT06.CharacterCasing = CharacterCasing.Upper
        DTDT06.DataMember = "DT06"
        DTDT06.DataSource = Nothing
        DTDT06.DataSourceIndex = 0
        DTDT06.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT06.Location = New Point(163, 195)
        DTDT06.MaxLength = 10
        DTDT06.Name = "DTDT06"
        DTDT06.Size = New Size(76, 23)
        DTDT06.TabIndex = 15
        DTDT06.Tag = Nothing
        DTDT06.TextAlign = HorizontalAlignment.Center
        DTDT06.TooltipIntestazione = "DATA"
        DTDT06.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT05.CharacterCasing = CharacterCasing.Upper
        DTDT05.DataMember = "DT05"
        DTDT05.DataSource = Nothing
        DTDT05.DataSourceIndex = 0
        DTDT05.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT05.Location = New Point(163, 172)
        DTDT05.MaxLength = 10
        DTDT05.Name = "DTDT05"
        DTDT05.Size = New Size(76, 23)
        DTDT05.TabIndex = 14
        DTDT05.Tag = Nothing
        DTDT05.TextAlign = HorizontalAlignment.Center
        DTDT05.TooltipIntestazione = "DATA"
        DTDT05.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT03.CharacterCasing = CharacterCasing.Upper
        DTDT03.DataMember = "DT03"
        DTDT03.DataSource = Nothing
        DTDT03.DataSourceIndex = 0
        DTDT03.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT03.Location = New Point(163, 149)
        DTDT03.MaxLength = 10
        DTDT03.Name = "DTDT03"
        DTDT03.Size = New Size(76, 23)
        DTDT03.TabIndex = 12
        DTDT03.Tag = Nothing
        DTDT03.TextAlign = HorizontalAlignment.Center
        DTDT03.TooltipIntestazione = "DATA"
        DTDT03.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        DTDT01.CharacterCasing = CharacterCasing.Upper
        DTDT01.DataMember = "DT01"
        DTDT01.DataSource = Nothing
        DTDT01.DataSourceIndex = 0
        DTDT01.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTDT01.Location = New Point(163, 126)
        DTDT01.MaxLength = 10
        DTDT01.Name = "DTDT01"
        DTDT01.Size = New Size(76, 23)
        DTDT01.TabIndex = 10
        DTDT01.Tag = Nothing
        DTDT01.TextAlign = HorizontalAlignment.Center
        DTDT01.TooltipIntestazione = "DATA"
        DTDT01.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        Label2.AutoSize = True
        Label2.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label2.Location = New Point(491, 7)
        Label2.Name = "Label2"
        Label2.Size = New Size(53, 14)
        Label2.TabIndex = 3
        Label2.Text = "Qualifica"
        TNIDPratica.CharacterCasing = CharacterCasing.Normal
        TNIDPratica.DataMember = "IDPratica"
        TNIDPratica.DataSource = Nothing
        TNIDPratica.DataSourceIndex = 0
        TNIDPratica.Enabled = False
        TNIDPratica.Font = New Font("Arial", 9.0!)
        TNIDPratica.ImpostaFont = New Font("Arial", 9.0!)
        TNIDPratica.Location = New Point(367, 3)
        TNIDPratica.MaxLength = 32767
        TNIDPratica.Name = "TNIDPratica"
        TNIDPratica.Size = New Size(58, 23)
        TNIDPratica.TabIndex = 1
        TNIDPratica.Tag = Nothing
        TNIDPratica.TextAlign = HorizontalAlignment.Right
        TNIDPratica.TooltipIntestazione = Nothing
        TNIDPratica.TooltipTesto = Nothing
        Label1.AutoSize = True
        Label1.Font = New Font("Arial", 8.25!, FontStyle.Bold)
        Label1.Location = New Point(9, 7)
        Label1.Name = "Label1"
        Label1.Size = New Size(57, 14)
        Label1.TabIndex = 0
        Label1.Text = "Pratica N."
        lblNoPratiche.BackColor = Color.Red
        lblNoPratiche.Font = New Font("Arial", 14.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lblNoPratiche.ForeColor = Color.White
        lblNoPratiche.Location = New Point(5, 36)
        lblNoPratiche.Name = "lblNoPratiche"
        lblNoPratiche.Size = New Size(776, 23)
        lblNoPratiche.TabIndex = 22
        lblNoPratiche.Text = "NON CI SONO PRATICHE IN ARCHIVIO"
        lblNoPratiche.TextAlign = ContentAlignment.MiddleCenter
        lblNoPratiche.Visible = False
        ' 
        ' PanelScaricoDati
        ' 
        PanelScaricoDati.AutoScroll = True
        PanelScaricoDati.BackColor = Color.FromArgb(CByte(192), CByte(192), CByte(255))
        PanelScaricoDati.Controls.Add(PulsantieraScarico)
        PanelScaricoDati.Controls.Add(LabelScaricoDati)
        PanelScaricoDati.Controls.Add(GridScaricoDati)
        PanelScaricoDati.Location = New Point(1244, 36)
        PanelScaricoDati.Name = "PanelScaricoDati"
        PanelScaricoDati.Size = New Size(446, 418)
        PanelScaricoDati.TabIndex = 289
        PanelScaricoDati.Visible = False
        ' 
        ' PulsantieraScarico
        ' 
        PulsantieraScarico.BorderStyle = BorderStyle.FixedSingle
        PulsantieraScarico.Dock = DockStyle.Bottom
        PulsantieraScarico.Location = New Point(0, 365)
        PulsantieraScarico.Name = "PulsantieraScarico"
        PulsantieraScarico.Size = New Size(446, 53)
        PulsantieraScarico.TabIndex = 285
        ' 
        ' LabelScaricoDati
        ' 
        LabelScaricoDati.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LabelScaricoDati.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        LabelScaricoDati.Font = New Font("Arial", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelScaricoDati.ForeColor = Color.White
        LabelScaricoDati.Location = New Point(0, 0)
        LabelScaricoDati.Name = "LabelScaricoDati"
        LabelScaricoDati.Size = New Size(443, 20)
        LabelScaricoDati.TabIndex = 284
        LabelScaricoDati.Text = "SCARICO DATI"
        LabelScaricoDati.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' GridScaricoDati
        ' 
        GridScaricoDati.AllowEditing = True
        GridScaricoDati.Allowfiltering = True
        GridScaricoDati.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GridScaricoDati.Location = New Point(0, 23)
        GridScaricoDati.Name = "GridScaricoDati"
        GridScaricoDati.RowSel = -2
        GridScaricoDati.Size = New Size(621, 651)
        GridScaricoDati.TabIndex = 283
        GridScaricoDati.ToolTip = ""
        GridScaricoDati.TopRow = -1
        GridScaricoDati.VisualizzaMenuContestuale = False
        ' 
        ' frmMalattia
        ' 
        AutoScaleDimensions = New SizeF(7.0!, 15.0!)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1702, 1061)
        Controls.Add(PanelScaricoDati)
        Controls.Add(Panel1)
        Controls.Add(SelDip)
        Controls.Add(Pulsantiera)
        Controls.Add(lblNoPratiche)
        Name = "frmMalattia"
        StartPosition = FormStartPosition.CenterParent
        Text = "GESTIONE INDENNITA' INPS"
        WindowState = FormWindowState.Maximized
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        fr_Precedente.ResumeLayout(False)
        fr_Precedente.PerformLayout()
        CType(CBAnno, ComponentModel.ISupportInitialize).EndInit()
        PanelScaricoDati.ResumeLayout(False)
        ResumeLayout(False)
    End Sub


End Class
