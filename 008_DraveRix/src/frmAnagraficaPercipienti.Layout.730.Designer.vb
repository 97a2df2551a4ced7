Partial Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Ucnd15.Size = New Size(120, 19)
        Ucnd15.TabIndex = 41
        Ucnd15.Tag = Nothing
        Ucnd15.TextAlign = HorizontalAlignment.Right
        Ucnd14.CharacterCasing = CharacterCasing.Normal
        Ucnd14.DataMember = "R157"
        Ucnd14.DataSource = Nothing
        Ucnd14.DataSourceIndex = 1
        Ucnd14.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd14.Location = New Point(499, 490)
        Ucnd14.MaxLength = 32767
        Ucnd14.Name = "Ucnd14"
        Ucnd14.NumDecimali = 2
        Ucnd14.Size = New Size(120, 19)
        Ucnd14.TabIndex = 40
        Ucnd14.Tag = Nothing
        Ucnd14.TextAlign = HorizontalAlignment.Right
        Ucnd13.CharacterCasing = CharacterCasing.Normal
        Ucnd13.DataMember = "R154"
        Ucnd13.DataSource = Nothing
        Ucnd13.DataSourceIndex = 1
        Ucnd13.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd13.Location = New Point(500, 469)
        Ucnd13.MaxLength = 32767
        Ucnd13.Name = "Ucnd13"
        Ucnd13.NumDecimali = 2
        Ucnd13.Size = New Size(120, 19)
        Ucnd13.TabIndex = 39
        Ucnd13.Tag = Nothing
        Ucnd13.TextAlign = HorizontalAlignment.Right
        Ucnd12.CharacterCasing = CharacterCasing.Normal
        Ucnd12.DataMember = "R151"
        Ucnd12.DataSource = Nothing
        Ucnd12.DataSourceIndex = 1
        Ucnd12.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd12.Location = New Point(499, 449)
        Ucnd12.MaxLength = 32767
        Ucnd12.Name = "Ucnd12"
        Ucnd12.NumDecimali = 2
        Ucnd12.Size = New Size(120, 19)
        Ucnd12.TabIndex = 38
        Ucnd12.Tag = Nothing
        Ucnd12.TextAlign = HorizontalAlignment.Right
        Ucnd11.CharacterCasing = CharacterCasing.Normal
        Ucnd11.DataMember = "R148"
        Ucnd11.DataSource = Nothing
        Ucnd11.DataSourceIndex = 1
        Ucnd11.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd11.Location = New Point(499, 429)
        Ucnd11.MaxLength = 32767
        Ucnd11.Name = "Ucnd11"
        Ucnd11.NumDecimali = 2
        Ucnd11.Size = New Size(120, 19)
        Ucnd11.TabIndex = 37
        Ucnd11.Tag = Nothing
        Ucnd11.TextAlign = HorizontalAlignment.Right
        Ucnd10.CharacterCasing = CharacterCasing.Normal
        Ucnd10.DataMember = "R145"
        Ucnd10.DataSource = Nothing
        Ucnd10.DataSourceIndex = 1
        Ucnd10.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd10.Location = New Point(499, 409)
        Ucnd10.MaxLength = 32767
        Ucnd10.Name = "Ucnd10"
        Ucnd10.NumDecimali = 2
        Ucnd10.Size = New Size(120, 19)
        Ucnd10.TabIndex = 36
        Ucnd10.Tag = Nothing
        Ucnd10.TextAlign = HorizontalAlignment.Right
        Ucnd9.CharacterCasing = CharacterCasing.Normal
        Ucnd9.DataMember = "R141"
        Ucnd9.DataSource = Nothing
        Ucnd9.DataSourceIndex = 1
        Ucnd9.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd9.Location = New Point(499, 389)
        Ucnd9.MaxLength = 32767
        Ucnd9.Name = "Ucnd9"
        Ucnd9.NumDecimali = 2
        Ucnd9.Size = New Size(120, 19)
        Ucnd9.TabIndex = 35
        Ucnd9.Tag = Nothing
        Ucnd9.TextAlign = HorizontalAlignment.Right
        Ucnd8.CharacterCasing = CharacterCasing.Normal
        Ucnd8.DataMember = "R134"
        Ucnd8.DataSource = Nothing
        Ucnd8.DataSourceIndex = 1
        Ucnd8.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd8.Location = New Point(499, 349)
        Ucnd8.MaxLength = 32767
        Ucnd8.Name = "Ucnd8"
        Ucnd8.NumDecimali = 2
        Ucnd8.Size = New Size(120, 19)
        Ucnd8.TabIndex = 34
        Ucnd8.Tag = Nothing
        Ucnd8.TextAlign = HorizontalAlignment.Right
        Ucnd7.CharacterCasing = CharacterCasing.Normal
        Ucnd7.DataMember = "R131"
        Ucnd7.DataSource = Nothing
        Ucnd7.DataSourceIndex = 1
        Ucnd7.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd7.Location = New Point(499, 329)
        Ucnd7.MaxLength = 32767
        Ucnd7.Name = "Ucnd7"
        Ucnd7.NumDecimali = 2
        Ucnd7.Size = New Size(120, 19)
        Ucnd7.TabIndex = 33
        Ucnd7.Tag = Nothing
        Ucnd7.TextAlign = HorizontalAlignment.Right
        Ucnd6.CharacterCasing = CharacterCasing.Normal
        Ucnd6.DataMember = "R127"
        Ucnd6.DataSource = Nothing
        Ucnd6.DataSourceIndex = 1
        Ucnd6.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd6.Location = New Point(499, 309)
        Ucnd6.MaxLength = 32767
        Ucnd6.Name = "Ucnd6"
        Ucnd6.NumDecimali = 2
        Ucnd6.Size = New Size(120, 19)
        Ucnd6.TabIndex = 32
        Ucnd6.Tag = Nothing
        Ucnd6.TextAlign = HorizontalAlignment.Right
        Ucnd5.CharacterCasing = CharacterCasing.Normal
        Ucnd5.DataMember = "R122"
        Ucnd5.DataSource = Nothing
        Ucnd5.DataSourceIndex = 1
        Ucnd5.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd5.Location = New Point(499, 289)
        Ucnd5.MaxLength = 32767
        Ucnd5.Name = "Ucnd5"
        Ucnd5.NumDecimali = 2
        Ucnd5.Size = New Size(120, 19)
        Ucnd5.TabIndex = 31
        Ucnd5.Tag = Nothing
        Ucnd5.TextAlign = HorizontalAlignment.Right
        Ucnd4.CharacterCasing = CharacterCasing.Normal
        Ucnd4.DataMember = "R117"
        Ucnd4.DataSource = Nothing
        Ucnd4.DataSourceIndex = 1
        Ucnd4.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd4.Location = New Point(499, 269)
        Ucnd4.MaxLength = 32767
        Ucnd4.Name = "Ucnd4"
        Ucnd4.NumDecimali = 2
        Ucnd4.Size = New Size(120, 19)
        Ucnd4.TabIndex = 30
        Ucnd4.Tag = Nothing
        Ucnd4.TextAlign = HorizontalAlignment.Right
        Ucnd3.CharacterCasing = CharacterCasing.Normal
        Ucnd3.DataMember = "R112"
        Ucnd3.DataSource = Nothing
        Ucnd3.DataSourceIndex = 1
        Ucnd3.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucnd3.Location = New Point(499, 249)
        Ucnd3.MaxLength = 32767
        Ucnd3.Name = "Ucnd3"
        Ucnd3.NumDecimali = 2
        Ucnd3.Size = New Size(120, 19)
        Ucnd3.TabIndex = 29
        Ucnd3.Tag = Nothing
        Ucnd3.TextAlign = HorizontalAlignment.Right
        Ucnd2.CharacterCasing = CharacterCasing.Normal
        Ucnd2.DataMember = "R108"
        Ucnd2.DataSource = Nothing
        Ucnd2.DataSourceIndex = 1
        Ucnd2.Font = New Font("Courier New", 9.0!)
        Ucnd2.ImpostaFont = New Font("Courier New", 9.0!)
        Ucnd2.Location = New Point(499, 230)
        Ucnd2.MaxLength = 32767
        Ucnd2.Name = "Ucnd2"
        Ucnd2.NumDecimali = 2
        Ucnd2.Size = New Size(120, 19)
        Ucnd2.TabIndex = 28
        Ucnd2.Tag = Nothing
        Ucnd2.TextAlign = HorizontalAlignment.Right
        Ucnd1.CharacterCasing = CharacterCasing.Normal
        Ucnd1.DataMember = "R105"
        Ucnd1.DataSource = Nothing
        Ucnd1.DataSourceIndex = 1
        Ucnd1.Font = New Font("Courier New", 9.0!)
        Ucnd1.ImpostaFont = New Font("Courier New", 9.0!)
        Ucnd1.Location = New Point(499, 209)
        Ucnd1.MaxLength = 32767
        Ucnd1.Name = "Ucnd1"
        Ucnd1.NumDecimali = 2
        Ucnd1.Size = New Size(120, 19)
        Ucnd1.TabIndex = 27
        Ucnd1.Tag = Nothing
        Ucnd1.TextAlign = HorizontalAlignment.Right
        Ucnd1.Tooltip = Nothing
        Ucnd1.TooltipIntestazione = Nothing
        Ucnd1.TooltipTesto = Nothing
        ' 
        ' Ucdt1
        ' 
        Ucdt1.CharacterCasing = CharacterCasing.Upper
        Ucdt1.DataMember = "R004"
        Ucdt1.DataSource = Nothing
        Ucdt1.DataSourceIndex = 1
        Ucdt1.ImpostaFont = New Font("Segoe UI", 9.0!)
        Ucdt1.Location = New Point(764, 20)
        Ucdt1.MaxLength = 10
        Ucdt1.Name = "Ucdt1"
        Ucdt1.Size = New Size(143, 23)
        Ucdt1.TabIndex = 26
        Ucdt1.Tag = Nothing
        Ucdt1.TextAlign = HorizontalAlignment.Center
        Ucdt1.TooltipIntestazione = "DATA"
        Ucdt1.TooltipTesto = "Accetta date congrue (ggmmaaaa o gg/mm/aaaa)<br>"
        ' 
        ' Uctx22
        ' 
        Uctx22.CharacterCasing = CharacterCasing.Upper
        Uctx22.DataMember = "R005"
        Uctx22.DataSource = Nothing
        Uctx22.DataSourceIndex = 1
        Uctx22.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx22.Location = New Point(722, 27)
        Uctx22.MaxLength = 60
        Uctx22.Name = "Uctx22"
        Uctx22.Obbligatorio = True
        Uctx22.Size = New Size(20, 20)
        Uctx22.TabIndex = 25
        Uctx22.Tag = Nothing
        Uctx22.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx21
        ' 
        Uctx21.CharacterCasing = CharacterCasing.Upper
        Uctx21.DataMember = "R006"
        Uctx21.DataSource = Nothing
        Uctx21.DataSourceIndex = 1
        Uctx21.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx21.Location = New Point(722, 6)
        Uctx21.MaxLength = 60
        Uctx21.Name = "Uctx21"
        Uctx21.Obbligatorio = True
        Uctx21.Size = New Size(20, 20)
        Uctx21.TabIndex = 24
        Uctx21.Tag = Nothing
        Uctx21.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx20
        ' 
        Uctx20.CharacterCasing = CharacterCasing.Upper
        Uctx20.DataMember = "R142"
        Uctx20.DataSource = Nothing
        Uctx20.DataSourceIndex = 1
        Uctx20.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx20.Location = New Point(619, 389)
        Uctx20.MaxLength = 60
        Uctx20.Name = "Uctx20"
        Uctx20.Obbligatorio = True
        Uctx20.Size = New Size(47, 20)
        Uctx20.TabIndex = 23
        Uctx20.Tag = Nothing
        Uctx20.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx19
        ' 
        Uctx19.CharacterCasing = CharacterCasing.Upper
        Uctx19.DataMember = "R128"
        Uctx19.DataSource = Nothing
        Uctx19.DataSourceIndex = 1
        Uctx19.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx19.Location = New Point(619, 309)
        Uctx19.MaxLength = 60
        Uctx19.Name = "Uctx19"
        Uctx19.Obbligatorio = True
        Uctx19.Size = New Size(47, 20)
        Uctx19.TabIndex = 22
        Uctx19.Tag = Nothing
        Uctx19.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx18
        ' 
        Uctx18.CharacterCasing = CharacterCasing.Upper
        Uctx18.DataMember = "R123"
        Uctx18.DataSource = Nothing
        Uctx18.DataSourceIndex = 1
        Uctx18.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx18.Location = New Point(619, 289)
        Uctx18.MaxLength = 60
        Uctx18.Name = "Uctx18"
        Uctx18.Obbligatorio = True
        Uctx18.Size = New Size(47, 20)
        Uctx18.TabIndex = 21
        Uctx18.Tag = Nothing
        Uctx18.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx17
        ' 
        Uctx17.CharacterCasing = CharacterCasing.Upper
        Uctx17.DataMember = "R118"
        Uctx17.DataSource = Nothing
        Uctx17.DataSourceIndex = 1
        Uctx17.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx17.Location = New Point(619, 269)
        Uctx17.MaxLength = 60
        Uctx17.Name = "Uctx17"
        Uctx17.Obbligatorio = True
        Uctx17.Size = New Size(47, 20)
        Uctx17.TabIndex = 20
        Uctx17.Tag = Nothing
        Uctx17.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx16
        ' 
        Uctx16.CharacterCasing = CharacterCasing.Upper
        Uctx16.DataMember = "R113"
        Uctx16.DataSource = Nothing
        Uctx16.DataSourceIndex = 1
        Uctx16.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx16.Location = New Point(619, 249)
        Uctx16.MaxLength = 60
        Uctx16.Name = "Uctx16"
        Uctx16.Obbligatorio = True
        Uctx16.Size = New Size(47, 20)
        Uctx16.TabIndex = 19
        Uctx16.Tag = Nothing
        Uctx16.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx15
        ' 
        Uctx15.CharacterCasing = CharacterCasing.Upper
        Uctx15.DataMember = "R140"
        Uctx15.DataSource = Nothing
        Uctx15.DataSourceIndex = 1
        Uctx15.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx15.Location = New Point(451, 389)
        Uctx15.MaxLength = 60
        Uctx15.Name = "Uctx15"
        Uctx15.Obbligatorio = True
        Uctx15.Size = New Size(47, 20)
        Uctx15.TabIndex = 18
        Uctx15.Tag = Nothing
        Uctx15.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx14
        ' 
        Uctx14.CharacterCasing = CharacterCasing.Upper
        Uctx14.DataMember = "R126"
        Uctx14.DataSource = Nothing
        Uctx14.DataSourceIndex = 1
        Uctx14.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx14.Location = New Point(450, 309)
        Uctx14.MaxLength = 60
        Uctx14.Name = "Uctx14"
        Uctx14.Obbligatorio = True
        Uctx14.Size = New Size(47, 20)
        Uctx14.TabIndex = 17
        Uctx14.Tag = Nothing
        Uctx14.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx13
        ' 
        Uctx13.CharacterCasing = CharacterCasing.Upper
        Uctx13.DataMember = "R121"
        Uctx13.DataSource = Nothing
        Uctx13.DataSourceIndex = 1
        Uctx13.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx13.Location = New Point(450, 289)
        Uctx13.MaxLength = 60
        Uctx13.Name = "Uctx13"
        Uctx13.Obbligatorio = True
        Uctx13.Size = New Size(47, 20)
        Uctx13.TabIndex = 16
        Uctx13.Tag = Nothing
        Uctx13.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx12
        ' 
        Uctx12.CharacterCasing = CharacterCasing.Upper
        Uctx12.DataMember = "R116"
        Uctx12.DataSource = Nothing
        Uctx12.DataSourceIndex = 1
        Uctx12.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx12.Location = New Point(450, 269)
        Uctx12.MaxLength = 60
        Uctx12.Name = "Uctx12"
        Uctx12.Obbligatorio = True
        Uctx12.Size = New Size(47, 20)
        Uctx12.TabIndex = 15
        Uctx12.Tag = Nothing
        Uctx12.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx11
        ' 
        Uctx11.CharacterCasing = CharacterCasing.Upper
        Uctx11.DataMember = "R111"
        Uctx11.DataSource = Nothing
        Uctx11.DataSourceIndex = 1
        Uctx11.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx11.Location = New Point(450, 249)
        Uctx11.MaxLength = 60
        Uctx11.Name = "Uctx11"
        Uctx11.Obbligatorio = True
        Uctx11.Size = New Size(47, 20)
        Uctx11.TabIndex = 14
        Uctx11.Tag = Nothing
        Uctx11.TextAlign = HorizontalAlignment.Left
        ' 
        ' Uctx10
        ' 
        Uctx10.CharacterCasing = CharacterCasing.Upper
        Uctx10.DataMember = "R000"
        Uctx10.DataSource = Nothing
        Uctx10.DataSourceIndex = 1
        Uctx10.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx10.Location = New Point(827, 165)
        Uctx10.MaxLength = 60
        Uctx10.Name = "Uctx10"
        Uctx10.Obbligatorio = True
        Uctx10.Size = New Size(64, 20)
        Uctx10.TabIndex = 13
        Uctx10.Tag = Nothing
        Uctx10.TextAlign = HorizontalAlignment.Left
        Uctx10.Tooltip = Nothing
        Uctx10.TooltipIntestazione = Nothing
        Uctx10.TooltipTesto = Nothing
        ' 
        ' Uctx9
        ' 
        Uctx9.CharacterCasing = CharacterCasing.Upper
        Uctx9.DataMember = "R103"
        Uctx9.DataSource = Nothing
        Uctx9.DataSourceIndex = 1
        Uctx9.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx9.Location = New Point(429, 165)
        Uctx9.MaxLength = 60
        Uctx9.Name = "Uctx9"
        Uctx9.Obbligatorio = True
        Uctx9.Size = New Size(383, 20)
        Uctx9.TabIndex = 12
        Uctx9.Tag = Nothing
        Uctx9.TextAlign = HorizontalAlignment.Left
        Uctx9.Tooltip = Nothing
        Uctx9.TooltipIntestazione = Nothing
        Uctx9.TooltipTesto = Nothing
        ' 
        ' Uccf2
        ' 
        Uccf2.Avviso = FeniceUCCore.ucCF.EAvviso.Congruenza
        Uccf2.CharacterCasing = CharacterCasing.Upper
        Uccf2.DataMember = "R102"
        Uccf2.DataSource = Nothing
        Uccf2.DataSourceIndex = 1
        Uccf2.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uccf2.Location = New Point(222, 158)
        Uccf2.MaxLength = 60
        Uccf2.MinLength = 11
        Uccf2.Name = "Uccf2"
        Uccf2.Size = New Size(187, 23)
        Uccf2.TabIndex = 11
        Uccf2.Tag = Nothing
        Uccf2.TextAlign = HorizontalAlignment.Left
        Uccf2.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Uccf2.TooltipIntestazione = "COD. FISCALE"
        Uccf2.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri§Doppio Click per completamento automat" &
    "ico"
        ' 
        ' Uctx8
        ' 
        Uctx8.CharacterCasing = CharacterCasing.Upper
        Uctx8.DataMember = "R015"
        Uctx8.DataSource = Nothing
        Uctx8.DataSourceIndex = 1
        Uctx8.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx8.Location = New Point(742, 125)
        Uctx8.MaxLength = 60
        Uctx8.Name = "Uctx8"
        Uctx8.Obbligatorio = True
        Uctx8.Size = New Size(149, 20)
        Uctx8.TabIndex = 6
        Uctx8.Tag = Nothing
        Uctx8.TextAlign = HorizontalAlignment.Left
        Uctx8.Tooltip = Nothing
        Uctx8.TooltipIntestazione = Nothing
        Uctx8.TooltipTesto = Nothing
        ' 
        ' Uctx7
        ' 
        Uctx7.CharacterCasing = CharacterCasing.Upper
        Uctx7.DataMember = "R014"
        Uctx7.DataSource = Nothing
        Uctx7.DataSourceIndex = 1
        Uctx7.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx7.Location = New Point(572, 125)
        Uctx7.MaxLength = 60
        Uctx7.Name = "Uctx7"
        Uctx7.Obbligatorio = True
        Uctx7.Size = New Size(149, 20)
        Uctx7.TabIndex = 6
        Uctx7.Tag = Nothing
        Uctx7.TextAlign = HorizontalAlignment.Left
        Uctx7.Tooltip = Nothing
        Uctx7.TooltipIntestazione = Nothing
        Uctx7.TooltipTesto = Nothing
        ' 
        ' Uctx6
        ' 
        Uctx6.CharacterCasing = CharacterCasing.Upper
        Uctx6.DataMember = "R013"
        Uctx6.DataSource = Nothing
        Uctx6.DataSourceIndex = 1
        Uctx6.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx6.Location = New Point(47, 125)
        Uctx6.MaxLength = 60
        Uctx6.Name = "Uctx6"
        Uctx6.Obbligatorio = True
        Uctx6.Size = New Size(506, 20)
        Uctx6.TabIndex = 10
        Uctx6.Tag = Nothing
        Uctx6.TextAlign = HorizontalAlignment.Left
        Uctx6.Tooltip = Nothing
        Uctx6.TooltipIntestazione = Nothing
        Uctx6.TooltipTesto = Nothing
        ' 
        ' Uctx5
        ' 
        Uctx5.CharacterCasing = CharacterCasing.Upper
        Uctx5.DataMember = "R012"
        Uctx5.DataSource = Nothing
        Uctx5.DataSourceIndex = 1
        Uctx5.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx5.Location = New Point(742, 93)
        Uctx5.MaxLength = 60
        Uctx5.Name = "Uctx5"
        Uctx5.Obbligatorio = True
        Uctx5.Size = New Size(149, 20)
        Uctx5.TabIndex = 9
        Uctx5.Tag = Nothing
        Uctx5.TextAlign = HorizontalAlignment.Left
        Uctx5.Tooltip = Nothing
        Uctx5.TooltipIntestazione = Nothing
        Uctx5.TooltipTesto = Nothing
        ' 
        ' Uctx4
        ' 
        Uctx4.CharacterCasing = CharacterCasing.Upper
        Uctx4.DataMember = "R011"
        Uctx4.DataSource = Nothing
        Uctx4.DataSourceIndex = 1
        Uctx4.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx4.Location = New Point(633, 93)
        Uctx4.MaxLength = 60
        Uctx4.Name = "Uctx4"
        Uctx4.Obbligatorio = True
        Uctx4.Size = New Size(88, 20)
        Uctx4.TabIndex = 8
        Uctx4.Tag = Nothing
        Uctx4.TextAlign = HorizontalAlignment.Left
        Uctx4.Tooltip = Nothing
        Uctx4.TooltipIntestazione = Nothing
        Uctx4.TooltipTesto = Nothing
        ' 
        ' Uctx3
        ' 
        Uctx3.CharacterCasing = CharacterCasing.Upper
        Uctx3.DataMember = "R010"
        Uctx3.DataSource = Nothing
        Uctx3.DataSourceIndex = 1
        Uctx3.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx3.Location = New Point(48, 93)
        Uctx3.MaxLength = 60
        Uctx3.Name = "Uctx3"
        Uctx3.Obbligatorio = True
        Uctx3.Size = New Size(565, 20)
        Uctx3.TabIndex = 7
        Uctx3.Tag = Nothing
        Uctx3.TextAlign = HorizontalAlignment.Left
        Uctx3.Tooltip = Nothing
        Uctx3.TooltipIntestazione = Nothing
        Uctx3.TooltipTesto = Nothing
        ' 
        ' Uctx2
        ' 
        Uctx2.CharacterCasing = CharacterCasing.Upper
        Uctx2.DataMember = "R009"
        Uctx2.DataSource = Nothing
        Uctx2.DataSourceIndex = 1
        Uctx2.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx2.Location = New Point(742, 59)
        Uctx2.MaxLength = 60
        Uctx2.Name = "Uctx2"
        Uctx2.Obbligatorio = True
        Uctx2.Size = New Size(149, 20)
        Uctx2.TabIndex = 6
        Uctx2.Tag = Nothing
        Uctx2.TextAlign = HorizontalAlignment.Left
        Uctx2.Tooltip = Nothing
        Uctx2.TooltipIntestazione = Nothing
        Uctx2.TooltipTesto = Nothing
        ' 
        ' Uctx1
        ' 
        Uctx1.CharacterCasing = CharacterCasing.Upper
        Uctx1.DataMember = "R008"
        Uctx1.DataSource = Nothing
        Uctx1.DataSourceIndex = 1
        Uctx1.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uctx1.Location = New Point(345, 53)
        Uctx1.MaxLength = 60
        Uctx1.Name = "Uctx1"
        Uctx1.Size = New Size(376, 26)
        Uctx1.TabIndex = 5
        Uctx1.Tag = Nothing
        Uctx1.TextAlign = HorizontalAlignment.Left
        Uctx1.Tooltip = Nothing
        Uctx1.TooltipIntestazione = Nothing
        Uctx1.TooltipTesto = Nothing
        ' 
        ' Uccf1
        ' 
        Uccf1.Avviso = FeniceUCCore.ucCF.EAvviso.Congruenza
        Uccf1.CharacterCasing = CharacterCasing.Upper
        Uccf1.DataMember = "R007"
        Uccf1.DataSource = Nothing
        Uccf1.DataSourceIndex = 1
        Uccf1.ImpostaFont = New Font("Segoe UI", 9.0!)
        Uccf1.Location = New Point(137, 53)
        Uccf1.MaxLength = 16
        Uccf1.MinLength = 11
        Uccf1.Name = "Uccf1"
        Uccf1.Size = New Size(187, 23)
        Uccf1.TabIndex = 4
        Uccf1.Tag = Nothing
        Uccf1.TextAlign = HorizontalAlignment.Left
        Uccf1.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        Uccf1.TooltipIntestazione = "COD. FISCALE"
        Uccf1.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri§Doppio Click per completamento automat" &
    "ico"
        ' 
        ' SelDip
        ' 
        SelDip.Location = New Point(6, 2)
        SelDip.Name = "SelDip"
        SelDip.Size = New Size(368, 26)
        SelDip.TabIndex = 35
        ' 
        ' Pulsantiera
        ' 
        Pulsantiera.BorderStyle = BorderStyle.FixedSingle
        Pulsantiera.Dock = DockStyle.Bottom
        Pulsantiera.Location = New Point(0, 702)
        Pulsantiera.Name = "Pulsantiera"
        Pulsantiera.Size = New Size(1339, 51)
        Pulsantiera.TabIndex = 34
        ' 
        ' lblPercipienti
        ' 
        lblPercipienti.BackColor = Color.FromArgb(CByte(192), CByte(255), CByte(255))
        lblPercipienti.Font = New Font("Arial", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lblPercipienti.Location = New Point(6, 31)
        lblPercipienti.Name = "lblPercipienti"
        lblPercipienti.Size = New Size(366, 23)
        lblPercipienti.TabIndex = 37
        lblPercipienti.Text = "SELEZIONARE UN PERCIPIENTE"
        lblPercipienti.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' frmAnagraficaPercipienti
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1339, 753)
        Controls.Add(SSTab)
        Controls.Add(SelDip)
        Controls.Add(Pulsantiera)
        Controls.Add(lblPercipienti)
        Name = "frmAnagraficaPercipienti"
        Text = "frmAnagraficaPercipienti"
        SSTab.ResumeLayout(False)
        TabAnagrafica.ResumeLayout(False)
        TabAnagrafica.PerformLayout()
        TabAltriDati.ResumeLayout(False)
        TabAltriDati.PerformLayout()
        TabVarie.ResumeLayout(False)
        TabVarie.PerformLayout()
        TabDP.ResumeLayout(False)
        SplitContainer1.Panel1.ResumeLayout(False)
        SplitContainer1.Panel2.ResumeLayout(False)
        SplitContainer1.Panel2.PerformLayout()
        CType(SplitContainer1, ComponentModel.ISupportInitialize).EndInit()
        SplitContainer1.ResumeLayout(False)
        TabFamiliari.ResumeLayout(False)
        TabCollaborazioni.ResumeLayout(False)
        TabCollaborazioni.PerformLayout()
        TabAltriEnti.ResumeLayout(False)
        TabAltriEnti.PerformLayout()
        GBPermessoSoggiorno.ResumeLayout(False)
        GBPermessoSoggiorno.PerformLayout()
        TabCU770.ResumeLayout(False)
        TabCU770.PerformLayout()
        Tab730.ResumeLayout(False)
        Panel730.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
