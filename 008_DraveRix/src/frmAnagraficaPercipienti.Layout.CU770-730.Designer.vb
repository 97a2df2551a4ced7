Partial Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(79, 15)
        Label100.TabIndex = 99
        Label100.Text = "(730 acconto)"
        TXs24.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXs24.DataMember = "s24"
        TXs24.DataSource = Nothing
        TXs24.DataSourceIndex = 0
        TXs24.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXs24.Location = New System.Drawing.Point(537, 90)
        TXs24.MaxLength = 4
        TXs24.Name = "TXs24"
        TXs24.Size = New System.Drawing.Size(63, 23)
        TXs24.TabIndex = 96
        TXs24.Tag = Nothing
        TXs24.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXs24.Tooltip = Nothing
        Label101.AutoSize = True
        Label101.Location = New System.Drawing.Point(349, 90)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(170, 15)
        Label101.TabIndex = 97
        Label101.Text = "Codice Comune Coniuge (730)"
        CFs32.Avviso = FeniceUCCore.ucCF.EAvviso.VerificaSingolarmente
        CFs32.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        CFs32.DataMember = "s32"
        CFs32.DataSource = Nothing
        CFs32.DataSourceIndex = 0
        CFs32.Font = New System.Drawing.Font("Arial", 9.0!)
        CFs32.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        CFs32.Location = New System.Drawing.Point(128, 186)
        CFs32.MaxLength = 16
        CFs32.MinLength = 11
        CFs32.Name = "CFs32"
        CFs32.Size = New System.Drawing.Size(187, 23)
        CFs32.TabIndex = 94
        CFs32.Tag = Nothing
        CFs32.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        CFs32.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFs32.TooltipIntestazione = "COD. FISCALE"
        CFs32.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        Label98.Location = New System.Drawing.Point(9, 186)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(116, 32)
        Label98.TabIndex = 95
        Label98.Text = "Cod. Fisc. Fondo Aperto"
        CFs28.Avviso = FeniceUCCore.ucCF.EAvviso.VerificaSingolarmente
        CFs28.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        CFs28.DataMember = "s28"
        CFs28.DataSource = Nothing
        CFs28.DataSourceIndex = 0
        CFs28.Font = New System.Drawing.Font("Arial", 9.0!)
        CFs28.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        CFs28.Location = New System.Drawing.Point(128, 148)
        CFs28.MaxLength = 16
        CFs28.MinLength = 11
        CFs28.Name = "CFs28"
        CFs28.Size = New System.Drawing.Size(187, 23)
        CFs28.TabIndex = 92
        CFs28.Tag = Nothing
        CFs28.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        CFs28.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFs28.TooltipIntestazione = "COD. FISCALE"
        CFs28.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        Label97.Location = New System.Drawing.Point(9, 148)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(116, 32)
        Label97.TabIndex = 93
        Label97.Text = "Cod. Fisc. Rappresentante"
        TXs17.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXs17.DataMember = "s17"
        TXs17.DataSource = Nothing
        TXs17.DataSourceIndex = 0
        TXs17.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXs17.Location = New System.Drawing.Point(252, 119)
        TXs17.MaxLength = 4
        TXs17.Name = "TXs17"
        TXs17.Size = New System.Drawing.Size(63, 23)
        TXs17.TabIndex = 90
        TXs17.Tag = Nothing
        TXs17.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXs17.Tooltip = Nothing
        Label96.AutoSize = True
        Label96.Location = New System.Drawing.Point(115, 119)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(79, 15)
        Label96.TabIndex = 91
        Label96.Text = "(730 acconto)"
        TXs23.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TXs23.DataMember = "s23"
        TXs23.DataSource = Nothing
        TXs23.DataSourceIndex = 0
        TXs23.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        TXs23.Location = New System.Drawing.Point(252, 90)
        TXs23.MaxLength = 4
        TXs23.Name = "TXs23"
        TXs23.Size = New System.Drawing.Size(63, 23)
        TXs23.TabIndex = 88
        TXs23.Tag = Nothing
        TXs23.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        TXs23.Tooltip = Nothing
        Label95.AutoSize = True
        Label95.Location = New System.Drawing.Point(9, 90)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(185, 15)
        Label95.TabIndex = 89
        Label95.Text = "Codice Comune Dichiarante (730)"
        CFPcf2.Avviso = FeniceUCCore.ucCF.EAvviso.VerificaSingolarmente
        CFPcf2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        CFPcf2.DataMember = "Pcf2"
        CFPcf2.DataSource = Nothing
        CFPcf2.DataSourceIndex = 0
        CFPcf2.Font = New System.Drawing.Font("Arial", 9.0!)
        CFPcf2.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        CFPcf2.Location = New System.Drawing.Point(128, 61)
        CFPcf2.MaxLength = 16
        CFPcf2.MinLength = 11
        CFPcf2.Name = "CFPcf2"
        CFPcf2.Size = New System.Drawing.Size(187, 23)
        CFPcf2.TabIndex = 84
        CFPcf2.Tag = Nothing
        CFPcf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        CFPcf2.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFPcf2.TooltipIntestazione = "COD. FISCALE"
        CFPcf2.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        Label92.AutoSize = True
        Label92.Location = New System.Drawing.Point(104, 64)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(21, 15)
        Label92.TabIndex = 87
        Label92.Text = "(2)"
        Label93.Location = New System.Drawing.Point(9, 32)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(104, 57)
        Label93.TabIndex = 86
        Label93.Text = "Cod. Fisc. ex datore di lavoro"
        CFPcf1.Avviso = FeniceUCCore.ucCF.EAvviso.VerificaSingolarmente
        CFPcf1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        CFPcf1.DataMember = "Pcf1"
        CFPcf1.DataSource = Nothing
        CFPcf1.DataSourceIndex = 0
        CFPcf1.Font = New System.Drawing.Font("Arial", 9.0!)
        CFPcf1.ImpostaFont = New System.Drawing.Font("Arial", 9.0!)
        CFPcf1.Location = New System.Drawing.Point(128, 32)
        CFPcf1.MaxLength = 16
        CFPcf1.MinLength = 11
        CFPcf1.Name = "CFPcf1"
        CFPcf1.Size = New System.Drawing.Size(187, 23)
        CFPcf1.TabIndex = 83
        CFPcf1.Tag = Nothing
        CFPcf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        CFPcf1.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFPcf1.TooltipIntestazione = "COD. FISCALE"
        CFPcf1.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        Label94.AutoSize = True
        Label94.Location = New System.Drawing.Point(104, 35)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(21, 15)
        Label94.TabIndex = 85
        Label94.Text = "(1)"
        Label91.AutoSize = True
        Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.ForeColor = System.Drawing.Color.Blue
        Label91.Location = New System.Drawing.Point(6, 13)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(108, 15)
        Label91.TabIndex = 37
        Label91.Text = "DATI Mod. CU/770"
        Tab730.Controls.Add(Me.cmdElimina730)
        Tab730.Controls.Add(Me.cmdNuovo730)
        Tab730.Controls.Add(Me.Panel730)
        Tab730.Location = New System.Drawing.Point(4, 24)
        Tab730.Name = "Tab730"
        Tab730.Padding = New System.Windows.Forms.Padding(3)
        Tab730.Size = New System.Drawing.Size(1292, 639)
        Tab730.TabIndex = 8
        Tab730.Text = "730-4"
        Tab730.UseVisualStyleBackColor = True
        cmdElimina730.Location = New System.Drawing.Point(936, 49)
        cmdElimina730.Name = "cmdElimina730"
        cmdElimina730.Size = New System.Drawing.Size(102, 37)
        cmdElimina730.TabIndex = 2
        cmdElimina730.Text = "Elimina 730-4"
        cmdElimina730.UseVisualStyleBackColor = True
        cmdNuovo730.Location = New System.Drawing.Point(936, 6)
        cmdNuovo730.Name = "cmdNuovo730"
        cmdNuovo730.Size = New System.Drawing.Size(102, 37)
        cmdNuovo730.TabIndex = 1
        cmdNuovo730.Text = "Nuovo 730-4"
        cmdNuovo730.UseVisualStyleBackColor = True
        Panel730.BackgroundImage = My.Resources.Resource1._730_4
        Panel730.Controls.Add(Me.Ucni1)
        Panel730.Controls.Add(Me.Ucnd49)
        Panel730.Controls.Add(Me.Ucnd47)
        Panel730.Controls.Add(Me.Ucnd46)
        Panel730.Controls.Add(Me.Ucnd45)
        Panel730.Controls.Add(Me.Ucnd44)
        Panel730.Controls.Add(Me.Ucnd43)
        Panel730.Controls.Add(Me.Ucnd42)
        Panel730.Controls.Add(Me.Ucnd41)
        Panel730.Controls.Add(Me.Ucnd40)
        Panel730.Controls.Add(Me.Ucnd39)
        Panel730.Controls.Add(Me.Ucnd38)
        Panel730.Controls.Add(Me.Ucnd37)
        Panel730.Controls.Add(Me.Ucnd36)
        Panel730.Controls.Add(Me.Ucnd35)
        Panel730.Controls.Add(Me.Ucnd34)
        Panel730.Controls.Add(Me.Ucnd33)
        Panel730.Controls.Add(Me.Ucnd32)
        Panel730.Controls.Add(Me.Ucnd31)
        Panel730.Controls.Add(Me.Ucnd30)
        Panel730.Controls.Add(Me.Ucnd29)
        Panel730.Controls.Add(Me.Ucnd28)
        Panel730.Controls.Add(Me.Ucnd27)
        Panel730.Controls.Add(Me.Ucnd26)
        Panel730.Controls.Add(Me.Ucnd25)
        Panel730.Controls.Add(Me.Ucnd24)
        Panel730.Controls.Add(Me.Ucnd23)
        Panel730.Controls.Add(Me.Ucnd22)
        Panel730.Controls.Add(Me.Ucnd21)
        Panel730.Controls.Add(Me.Ucnd20)
        Panel730.Controls.Add(Me.Ucnd19)
        Panel730.Controls.Add(Me.Ucnd18)
        Panel730.Controls.Add(Me.Ucnd17)
        Panel730.Controls.Add(Me.Ucnd16)
        Panel730.Controls.Add(Me.Ucnd15)
        Panel730.Controls.Add(Me.Ucnd14)
        Panel730.Controls.Add(Me.Ucnd13)
        Panel730.Controls.Add(Me.Ucnd12)
        Panel730.Controls.Add(Me.Ucnd11)
        Panel730.Controls.Add(Me.Ucnd10)
        Panel730.Controls.Add(Me.Ucnd9)
        Panel730.Controls.Add(Me.Ucnd8)
        Panel730.Controls.Add(Me.Ucnd7)
        Panel730.Controls.Add(Me.Ucnd6)
        Panel730.Controls.Add(Me.Ucnd5)
        Panel730.Controls.Add(Me.Ucnd4)
        Panel730.Controls.Add(Me.Ucnd3)
        Panel730.Controls.Add(Me.Ucnd2)
        Panel730.Controls.Add(Me.Ucnd1)
        Panel730.Controls.Add(Me.Ucdt1)
        Panel730.Controls.Add(Me.Uctx22)
        Panel730.Controls.Add(Me.Uctx21)
        Panel730.Controls.Add(Me.Uctx20)
        Panel730.Controls.Add(Me.Uctx19)
        Panel730.Controls.Add(Me.Uctx18)
        Panel730.Controls.Add(Me.Uctx17)
        Panel730.Controls.Add(Me.Uctx16)
        Panel730.Controls.Add(Me.Uctx15)
        Panel730.Controls.Add(Me.Uctx14)
        Panel730.Controls.Add(Me.Uctx13)
        Panel730.Controls.Add(Me.Uctx12)
        Panel730.Controls.Add(Me.Uctx11)
        Panel730.Controls.Add(Me.Uctx10)
        Panel730.Controls.Add(Me.Uctx9)
        Panel730.Controls.Add(Me.Uccf2)
        Panel730.Controls.Add(Me.Uctx8)
        Panel730.Controls.Add(Me.Uctx7)
        Panel730.Controls.Add(Me.Uctx6)
        Panel730.Controls.Add(Me.Uctx5)
        Panel730.Controls.Add(Me.Uctx4)
        Panel730.Controls.Add(Me.Uctx3)
        Panel730.Controls.Add(Me.Uctx2)
        Panel730.Controls.Add(Me.Uctx1)
        Panel730.Controls.Add(Me.Uccf1)
        Panel730.Location = New System.Drawing.Point(0, 0)
        Panel730.Name = "Panel730"
        Panel730.Size = New System.Drawing.Size(912, 536)
        Panel730.TabIndex = 0
        Panel730.Visible = False
        Ucni1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucni1.DataMember = "R165"
        Ucni1.DataSource = Nothing
        Ucni1.DataSourceIndex = 1
        Ucni1.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucni1.Location = New System.Drawing.Point(858, 509)
        Ucni1.MaxLength = 32767
        Ucni1.Name = "Ucni1"
        Ucni1.Size = New System.Drawing.Size(47, 19)
        Ucni1.TabIndex = 76
        Ucni1.Tag = Nothing
        Ucni1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucni1.Tooltip = Nothing
        Ucni1.TooltipIntestazione = Nothing
        Ucni1.TooltipTesto = Nothing
        Ucnd49.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd49.DataMember = "R138"
        Ucnd49.DataSource = Nothing
        Ucnd49.DataSourceIndex = 1
        Ucnd49.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd49.Location = New System.Drawing.Point(667, 369)
        Ucnd49.MaxLength = 32767
        Ucnd49.Name = "Ucnd49"
        Ucnd49.NumDecimali = 2
        Ucnd49.Size = New System.Drawing.Size(120, 19)
        Ucnd49.TabIndex = 75
        Ucnd49.Tag = Nothing
        Ucnd49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd47.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd47.DataMember = "R159"
        Ucnd47.DataSource = Nothing
        Ucnd47.DataSourceIndex = 1
        Ucnd47.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd47.Location = New System.Drawing.Point(785, 490)
        Ucnd47.MaxLength = 32767
        Ucnd47.Name = "Ucnd47"
        Ucnd47.NumDecimali = 2
        Ucnd47.Size = New System.Drawing.Size(120, 19)
        Ucnd47.TabIndex = 73
        Ucnd47.Tag = Nothing
        Ucnd47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd46.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd46.DataMember = "R156"
        Ucnd46.DataSource = Nothing
        Ucnd46.DataSourceIndex = 1
        Ucnd46.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd46.Location = New System.Drawing.Point(785, 469)
        Ucnd46.MaxLength = 32767
        Ucnd46.Name = "Ucnd46"
        Ucnd46.NumDecimali = 2
        Ucnd46.Size = New System.Drawing.Size(120, 19)
        Ucnd46.TabIndex = 72
        Ucnd46.Tag = Nothing
        Ucnd46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd45.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd45.DataMember = "R153"
        Ucnd45.DataSource = Nothing
        Ucnd45.DataSourceIndex = 1
        Ucnd45.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd45.Location = New System.Drawing.Point(785, 449)
        Ucnd45.MaxLength = 32767
        Ucnd45.Name = "Ucnd45"
        Ucnd45.NumDecimali = 2
        Ucnd45.Size = New System.Drawing.Size(120, 19)
        Ucnd45.TabIndex = 71
        Ucnd45.Tag = Nothing
        Ucnd45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd44.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd44.DataMember = "R150"
        Ucnd44.DataSource = Nothing
        Ucnd44.DataSourceIndex = 1
        Ucnd44.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd44.Location = New System.Drawing.Point(785, 429)
        Ucnd44.MaxLength = 32767
        Ucnd44.Name = "Ucnd44"
        Ucnd44.NumDecimali = 2
        Ucnd44.Size = New System.Drawing.Size(120, 19)
        Ucnd44.TabIndex = 70
        Ucnd44.Tag = Nothing
        Ucnd44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd43.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd43.DataMember = "R147"
        Ucnd43.DataSource = Nothing
        Ucnd43.DataSourceIndex = 1
        Ucnd43.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd43.Location = New System.Drawing.Point(785, 409)
        Ucnd43.MaxLength = 32767
        Ucnd43.Name = "Ucnd43"
        Ucnd43.NumDecimali = 2
        Ucnd43.Size = New System.Drawing.Size(120, 19)
        Ucnd43.TabIndex = 69
        Ucnd43.Tag = Nothing
        Ucnd43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd42.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd42.DataMember = "R144"
        Ucnd42.DataSource = Nothing
        Ucnd42.DataSourceIndex = 1
        Ucnd42.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd42.Location = New System.Drawing.Point(785, 389)
        Ucnd42.MaxLength = 32767
        Ucnd42.Name = "Ucnd42"
        Ucnd42.NumDecimali = 2
        Ucnd42.Size = New System.Drawing.Size(120, 19)
        Ucnd42.TabIndex = 68
        Ucnd42.Tag = Nothing
        Ucnd42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd41.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd41.DataMember = "R139"
        Ucnd41.DataSource = Nothing
        Ucnd41.DataSourceIndex = 1
        Ucnd41.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd41.Location = New System.Drawing.Point(785, 369)
        Ucnd41.MaxLength = 32767
        Ucnd41.Name = "Ucnd41"
        Ucnd41.NumDecimali = 2
        Ucnd41.Size = New System.Drawing.Size(120, 19)
        Ucnd41.TabIndex = 67
        Ucnd41.Tag = Nothing
        Ucnd41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd40.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd40.DataMember = "R136"
        Ucnd40.DataSource = Nothing
        Ucnd40.DataSourceIndex = 1
        Ucnd40.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd40.Location = New System.Drawing.Point(785, 349)
        Ucnd40.MaxLength = 32767
        Ucnd40.Name = "Ucnd40"
        Ucnd40.NumDecimali = 2
        Ucnd40.Size = New System.Drawing.Size(120, 19)
        Ucnd40.TabIndex = 66
        Ucnd40.Tag = Nothing
        Ucnd40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd39.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd39.DataMember = "R133"
        Ucnd39.DataSource = Nothing
        Ucnd39.DataSourceIndex = 1
        Ucnd39.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd39.Location = New System.Drawing.Point(785, 329)
        Ucnd39.MaxLength = 32767
        Ucnd39.Name = "Ucnd39"
        Ucnd39.NumDecimali = 2
        Ucnd39.Size = New System.Drawing.Size(120, 19)
        Ucnd39.TabIndex = 65
        Ucnd39.Tag = Nothing
        Ucnd39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd38.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd38.DataMember = "R130"
        Ucnd38.DataSource = Nothing
        Ucnd38.DataSourceIndex = 1
        Ucnd38.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd38.Location = New System.Drawing.Point(785, 309)
        Ucnd38.MaxLength = 32767
        Ucnd38.Name = "Ucnd38"
        Ucnd38.NumDecimali = 2
        Ucnd38.Size = New System.Drawing.Size(120, 19)
        Ucnd38.TabIndex = 64
        Ucnd38.Tag = Nothing
        Ucnd38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd37.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd37.DataMember = "R125"
        Ucnd37.DataSource = Nothing
        Ucnd37.DataSourceIndex = 1
        Ucnd37.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd37.Location = New System.Drawing.Point(785, 289)
        Ucnd37.MaxLength = 32767
        Ucnd37.Name = "Ucnd37"
        Ucnd37.NumDecimali = 2
        Ucnd37.Size = New System.Drawing.Size(120, 19)
        Ucnd37.TabIndex = 63
        Ucnd37.Tag = Nothing
        Ucnd37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd36.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd36.DataMember = "R120"
        Ucnd36.DataSource = Nothing
        Ucnd36.DataSourceIndex = 1
        Ucnd36.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd36.Location = New System.Drawing.Point(785, 270)
        Ucnd36.MaxLength = 32767
        Ucnd36.Name = "Ucnd36"
        Ucnd36.NumDecimali = 2
        Ucnd36.Size = New System.Drawing.Size(120, 19)
        Ucnd36.TabIndex = 62
        Ucnd36.Tag = Nothing
        Ucnd36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd35.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd35.DataMember = "R115"
        Ucnd35.DataSource = Nothing
        Ucnd35.DataSourceIndex = 1
        Ucnd35.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd35.Location = New System.Drawing.Point(785, 250)
        Ucnd35.MaxLength = 32767
        Ucnd35.Name = "Ucnd35"
        Ucnd35.NumDecimali = 2
        Ucnd35.Size = New System.Drawing.Size(120, 19)
        Ucnd35.TabIndex = 61
        Ucnd35.Tag = Nothing
        Ucnd35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd34.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd34.DataMember = "R110"
        Ucnd34.DataSource = Nothing
        Ucnd34.DataSourceIndex = 1
        Ucnd34.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd34.Location = New System.Drawing.Point(785, 230)
        Ucnd34.MaxLength = 32767
        Ucnd34.Name = "Ucnd34"
        Ucnd34.NumDecimali = 2
        Ucnd34.Size = New System.Drawing.Size(120, 19)
        Ucnd34.TabIndex = 60
        Ucnd34.Tag = Nothing
        Ucnd34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd33.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd33.DataMember = "R107"
        Ucnd33.DataSource = Nothing
        Ucnd33.DataSourceIndex = 1
        Ucnd33.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd33.Location = New System.Drawing.Point(785, 209)
        Ucnd33.MaxLength = 32767
        Ucnd33.Name = "Ucnd33"
        Ucnd33.NumDecimali = 2
        Ucnd33.Size = New System.Drawing.Size(120, 19)
        Ucnd33.TabIndex = 59
        Ucnd33.Tag = Nothing
        Ucnd33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd32.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd32.DataMember = "R164"
        Ucnd32.DataSource = Nothing
        Ucnd32.DataSourceIndex = 1
        Ucnd32.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd32.Location = New System.Drawing.Point(667, 509)
        Ucnd32.MaxLength = 32767
        Ucnd32.Name = "Ucnd32"
        Ucnd32.NumDecimali = 2
        Ucnd32.Size = New System.Drawing.Size(120, 19)
        Ucnd32.TabIndex = 58
        Ucnd32.Tag = Nothing
        Ucnd32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd31.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd31.DataMember = "R158"
        Ucnd31.DataSource = Nothing
        Ucnd31.DataSourceIndex = 1
        Ucnd31.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd31.Location = New System.Drawing.Point(667, 490)
        Ucnd31.MaxLength = 32767
        Ucnd31.Name = "Ucnd31"
        Ucnd31.NumDecimali = 2
        Ucnd31.Size = New System.Drawing.Size(120, 19)
        Ucnd31.TabIndex = 57
        Ucnd31.Tag = Nothing
        Ucnd31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd30.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd30.DataMember = "R155"
        Ucnd30.DataSource = Nothing
        Ucnd30.DataSourceIndex = 1
        Ucnd30.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd30.Location = New System.Drawing.Point(667, 469)
        Ucnd30.MaxLength = 32767
        Ucnd30.Name = "Ucnd30"
        Ucnd30.NumDecimali = 2
        Ucnd30.Size = New System.Drawing.Size(120, 19)
        Ucnd30.TabIndex = 56
        Ucnd30.Tag = Nothing
        Ucnd30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd29.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd29.DataMember = "R152"
        Ucnd29.DataSource = Nothing
        Ucnd29.DataSourceIndex = 1
        Ucnd29.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd29.Location = New System.Drawing.Point(667, 449)
        Ucnd29.MaxLength = 32767
        Ucnd29.Name = "Ucnd29"
        Ucnd29.NumDecimali = 2
        Ucnd29.Size = New System.Drawing.Size(120, 19)
        Ucnd29.TabIndex = 55
        Ucnd29.Tag = Nothing
        Ucnd29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd28.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd28.DataMember = "R149"
        Ucnd28.DataSource = Nothing
        Ucnd28.DataSourceIndex = 1
        Ucnd28.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd28.Location = New System.Drawing.Point(667, 429)
        Ucnd28.MaxLength = 32767
        Ucnd28.Name = "Ucnd28"
        Ucnd28.NumDecimali = 2
        Ucnd28.Size = New System.Drawing.Size(120, 19)
        Ucnd28.TabIndex = 54
        Ucnd28.Tag = Nothing
        Ucnd28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd27.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd27.DataMember = "R146"
        Ucnd27.DataSource = Nothing
        Ucnd27.DataSourceIndex = 1
        Ucnd27.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd27.Location = New System.Drawing.Point(667, 409)
        Ucnd27.MaxLength = 32767
        Ucnd27.Name = "Ucnd27"
        Ucnd27.NumDecimali = 2
        Ucnd27.Size = New System.Drawing.Size(120, 19)
        Ucnd27.TabIndex = 53
        Ucnd27.Tag = Nothing
        Ucnd27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd26.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd26.DataMember = "R143"
        Ucnd26.DataSource = Nothing
        Ucnd26.DataSourceIndex = 1
        Ucnd26.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd26.Location = New System.Drawing.Point(667, 389)
        Ucnd26.MaxLength = 32767
        Ucnd26.Name = "Ucnd26"
        Ucnd26.NumDecimali = 2
        Ucnd26.Size = New System.Drawing.Size(120, 19)
        Ucnd26.TabIndex = 52
        Ucnd26.Tag = Nothing
        Ucnd26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd25.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd25.DataMember = "R105"
        Ucnd25.DataSource = Nothing
        Ucnd25.DataSourceIndex = 1
        Ucnd25.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd25.Location = New System.Drawing.Point(499, 209)
        Ucnd25.MaxLength = 32767
        Ucnd25.Name = "Ucnd25"
        Ucnd25.NumDecimali = 2
        Ucnd25.Size = New System.Drawing.Size(120, 19)
        Ucnd25.TabIndex = 51
        Ucnd25.Tag = Nothing
        Ucnd25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd24.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd24.DataMember = "R137"
        Ucnd24.DataSource = Nothing
        Ucnd24.DataSourceIndex = 1
        Ucnd24.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd24.Location = New System.Drawing.Point(499, 369)
        Ucnd24.MaxLength = 32767
        Ucnd24.Name = "Ucnd24"
        Ucnd24.NumDecimali = 2
        Ucnd24.Size = New System.Drawing.Size(120, 19)
        Ucnd24.TabIndex = 50
        Ucnd24.Tag = Nothing
        Ucnd24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd23.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd23.DataMember = "R135"
        Ucnd23.DataSource = Nothing
        Ucnd23.DataSourceIndex = 1
        Ucnd23.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd23.Location = New System.Drawing.Point(667, 349)
        Ucnd23.MaxLength = 32767
        Ucnd23.Name = "Ucnd23"
        Ucnd23.NumDecimali = 2
        Ucnd23.Size = New System.Drawing.Size(120, 19)
        Ucnd23.TabIndex = 49
        Ucnd23.Tag = Nothing
        Ucnd23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd22.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd22.DataMember = "R132"
        Ucnd22.DataSource = Nothing
        Ucnd22.DataSourceIndex = 1
        Ucnd22.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd22.Location = New System.Drawing.Point(667, 329)
        Ucnd22.MaxLength = 32767
        Ucnd22.Name = "Ucnd22"
        Ucnd22.NumDecimali = 2
        Ucnd22.Size = New System.Drawing.Size(120, 19)
        Ucnd22.TabIndex = 48
        Ucnd22.Tag = Nothing
        Ucnd22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd21.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd21.DataMember = "R129"
        Ucnd21.DataSource = Nothing
        Ucnd21.DataSourceIndex = 1
        Ucnd21.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd21.Location = New System.Drawing.Point(667, 309)
        Ucnd21.MaxLength = 32767
        Ucnd21.Name = "Ucnd21"
        Ucnd21.NumDecimali = 2
        Ucnd21.Size = New System.Drawing.Size(120, 19)
        Ucnd21.TabIndex = 47
        Ucnd21.Tag = Nothing
        Ucnd21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd20.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd20.DataMember = "R124"
        Ucnd20.DataSource = Nothing
        Ucnd20.DataSourceIndex = 1
        Ucnd20.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd20.Location = New System.Drawing.Point(667, 289)
        Ucnd20.MaxLength = 32767
        Ucnd20.Name = "Ucnd20"
        Ucnd20.NumDecimali = 2
        Ucnd20.Size = New System.Drawing.Size(120, 19)
        Ucnd20.TabIndex = 46
        Ucnd20.Tag = Nothing
        Ucnd20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd19.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd19.DataMember = "R119"
        Ucnd19.DataSource = Nothing
        Ucnd19.DataSourceIndex = 1
        Ucnd19.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd19.Location = New System.Drawing.Point(667, 270)
        Ucnd19.MaxLength = 32767
        Ucnd19.Name = "Ucnd19"
        Ucnd19.NumDecimali = 2
        Ucnd19.Size = New System.Drawing.Size(120, 19)
        Ucnd19.TabIndex = 45
        Ucnd19.Tag = Nothing
        Ucnd19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd18.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd18.DataMember = "R114"
        Ucnd18.DataSource = Nothing
        Ucnd18.DataSourceIndex = 1
        Ucnd18.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd18.Location = New System.Drawing.Point(667, 250)
        Ucnd18.MaxLength = 32767
        Ucnd18.Name = "Ucnd18"
        Ucnd18.NumDecimali = 2
        Ucnd18.Size = New System.Drawing.Size(120, 19)
        Ucnd18.TabIndex = 44
        Ucnd18.Tag = Nothing
        Ucnd18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd17.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd17.DataMember = "R109"
        Ucnd17.DataSource = Nothing
        Ucnd17.DataSourceIndex = 1
        Ucnd17.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd17.Location = New System.Drawing.Point(667, 230)
        Ucnd17.MaxLength = 32767
        Ucnd17.Name = "Ucnd17"
        Ucnd17.NumDecimali = 2
        Ucnd17.Size = New System.Drawing.Size(120, 19)
        Ucnd17.TabIndex = 43
        Ucnd17.Tag = Nothing
        Ucnd17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd16.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd16.DataMember = "R106"
        Ucnd16.DataSource = Nothing
        Ucnd16.DataSourceIndex = 1
        Ucnd16.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd16.Location = New System.Drawing.Point(667, 209)
        Ucnd16.MaxLength = 32767
        Ucnd16.Name = "Ucnd16"
        Ucnd16.NumDecimali = 2
        Ucnd16.Size = New System.Drawing.Size(120, 19)
        Ucnd16.TabIndex = 42
        Ucnd16.Tag = Nothing
        Ucnd16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Ucnd15.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Ucnd15.DataMember = "R163"
        Ucnd15.DataSource = Nothing
        Ucnd15.DataSourceIndex = 1
        Ucnd15.ImpostaFont = New System.Drawing.Font("Segoe UI", 9.0!)
        Ucnd15.Location = New System.Drawing.Point(499, 509)
        Ucnd15.MaxLength = 32767
        Ucnd15.Name = "Ucnd15"
        Ucnd15.NumDecimali = 2
    End Sub
End Class
