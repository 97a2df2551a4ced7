Partial Class frmAnagraficaPercipienti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Label82.ForeColor = Color.Blue
        Label82.Location = New Point(432, 277)
        Label82.Name = "Label82"
        Label82.Size = New Size(39, 15)
        Label82.TabIndex = 160
        Label82.Text = "INAIL"
        CFs47.Avviso = FeniceUCCore.ucCF.EAvviso.ConIcona
        CFs47.CharacterCasing = CharacterCasing.Upper
        CFs47.DataMember = "s47"
        CFs47.DataSource = Nothing
        CFs47.DataSourceIndex = 0
        CFs47.ImpostaFont = New Font("Segoe UI", 9.0!)
        CFs47.Location = New Point(173, 339)
        CFs47.MaxLength = 16
        CFs47.MinLength = 11
        CFs47.Name = "CFs47"
        CFs47.Size = New Size(187, 23)
        CFs47.TabIndex = 157
        CFs47.Tag = Nothing
        CFs47.TextAlign = HorizontalAlignment.Left
        CFs47.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFs47.TooltipIntestazione = "COD. FISCALE"
        CFs47.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        ' 
        ' Label81
        ' 
        Label81.AutoSize = True
        Label81.Location = New Point(9, 339)
        Label81.Name = "Label81"
        Label81.Size = New Size(106, 15)
        Label81.TabIndex = 158
        Label81.Text = "Codice fiscale ANF"
        ' 
        ' Label80
        ' 
        Label80.AutoSize = True
        Label80.Location = New Point(8, 310)
        Label80.Name = "Label80"
        Label80.Size = New Size(137, 15)
        Label80.TabIndex = 156
        Label80.Text = "Matricola di provenienza"
        TNs12.CharacterCasing = CharacterCasing.Normal
        TNs12.DataMember = "s12"
        TNs12.DataSource = Nothing
        TNs12.DataSourceIndex = 0
        TNs12.Font = New Font("Arial", 9.0!)
        TNs12.ImpostaFont = New Font("Arial", 9.0!)
        TNs12.Location = New Point(173, 310)
        TNs12.MaxLength = 12
        TNs12.Name = "TNs12"
        TNs12.Size = New Size(115, 23)
        TNs12.TabIndex = 155
        TNs12.Tag = Nothing
        TNs12.TextAlign = HorizontalAlignment.Right
        TNs12.Tooltip = Nothing
        ' 
        ' Label79
        ' 
        Label79.AutoSize = True
        Label79.Font = New Font("Arial", 9.0!, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label79.ForeColor = Color.Blue
        Label79.Location = New Point(9, 277)
        Label79.Name = "Label79"
        Label79.Size = New Size(36, 15)
        Label79.TabIndex = 153
        Label79.Text = "INPS"
        CHo2.CheckBoxText = "Extracomunitario"
        CHo2.Checked = False
        CHo2.DataMember = "o2"
        CHo2.DataSourceIndex = 0
        CHo2.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo2.ImpostaFont = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo2.Location = New Point(376, 28)
        CHo2.Name = "CHo2"
        CHo2.Size = New Size(125, 20)
        CHo2.TabIndex = 116
        CHo2.Tooltip = Nothing
        CHo2.TooltipIntestazione = Nothing
        ' 
        ' GBPermessoSoggiorno
        ' 
        GBPermessoSoggiorno.Controls.Add(btnSceltaMotivo)
        GBPermessoSoggiorno.Controls.Add(CHCap2)
        GBPermessoSoggiorno.Controls.Add(TXs06)
        GBPermessoSoggiorno.Controls.Add(Label78)
        GBPermessoSoggiorno.Controls.Add(TXs04)
        GBPermessoSoggiorno.Controls.Add(Label77)
        GBPermessoSoggiorno.Controls.Add(DTd03)
        GBPermessoSoggiorno.Controls.Add(Label76)
        GBPermessoSoggiorno.Controls.Add(DTd02)
        GBPermessoSoggiorno.Controls.Add(Label75)
        GBPermessoSoggiorno.Controls.Add(Label74)
        GBPermessoSoggiorno.Controls.Add(CBs05)
        GBPermessoSoggiorno.Location = New Point(376, 54)
        GBPermessoSoggiorno.Name = "GBPermessoSoggiorno"
        GBPermessoSoggiorno.Size = New Size(534, 176)
        GBPermessoSoggiorno.TabIndex = 115
        GBPermessoSoggiorno.TabStop = False
        GBPermessoSoggiorno.Text = "Permesso di soggiorno"
        GBPermessoSoggiorno.Visible = False
        ' 
        ' btnSceltaMotivo
        ' 
        btnSceltaMotivo.Location = New Point(272, 108)
        btnSceltaMotivo.Name = "btnSceltaMotivo"
        btnSceltaMotivo.Size = New Size(74, 23)
        btnSceltaMotivo.TabIndex = 133
        ' 
        ' CHCap2
        ' 
        CHCap2.CheckBoxText = "Modello Q"
        CHCap2.Checked = False
        CHCap2.DataMember = "Cap2"
        CHCap2.DataSourceIndex = 0
        CHCap2.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHCap2.ImpostaFont = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHCap2.Location = New Point(440, 53)
        CHCap2.Name = "CHCap2"
        CHCap2.Size = New Size(88, 20)
        CHCap2.TabIndex = 124
        CHCap2.Tooltip = Nothing
        CHCap2.TooltipIntestazione = Nothing
        ' 
        ' TXs06
        ' 
        TXs06.CharacterCasing = CharacterCasing.Upper
        TXs06.DataMember = "s06"
        TXs06.DataSource = Nothing
        TXs06.DataSourceIndex = 0
        TXs06.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXs06.Location = New Point(145, 137)
        TXs06.MaxLength = 15
        TXs06.Name = "TXs06"
        TXs06.Size = New Size(121, 23)
        TXs06.TabIndex = 122
        TXs06.Tag = Nothing
        TXs06.TextAlign = HorizontalAlignment.Left
        TXs06.Tooltip = Nothing
        ' 
        ' Label78
        ' 
        Label78.AutoSize = True
        Label78.Location = New Point(6, 137)
        Label78.Name = "Label78"
        Label78.Size = New Size(129, 15)
        Label78.TabIndex = 123
        Label78.Text = "Numero autorizzazione"
        ' 
        ' TXs04
        ' 
        TXs04.CharacterCasing = CharacterCasing.Upper
        TXs04.DataMember = "s04"
        TXs04.DataSource = Nothing
        TXs04.DataSourceIndex = 0
        TXs04.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXs04.Location = New Point(145, 108)
        TXs04.MaxLength = 15
        TXs04.Name = "TXs04"
        TXs04.Size = New Size(121, 23)
        TXs04.TabIndex = 120
        TXs04.Tag = Nothing
        TXs04.TextAlign = HorizontalAlignment.Left
        TXs04.Tooltip = Nothing
        ' 
        ' Label77
        ' 
        Label77.AutoSize = True
        Label77.Location = New Point(6, 108)
        Label77.Name = "Label77"
        Label77.Size = New Size(45, 15)
        Label77.TabIndex = 121
        Label77.Text = "Motivo"
        ' 
        ' DTd03
        ' 
        DTd03.CharacterCasing = CharacterCasing.Upper
        DTd03.DataMember = "d03"
        DTd03.DataSource = Nothing
        DTd03.DataSourceIndex = 0
        DTd03.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTd03.Location = New Point(145, 79)
        DTd03.MaxLength = 10
        DTd03.Name = "DTd03"
        DTd03.Size = New Size(79, 23)
        DTd03.TabIndex = 118
        DTd03.Tag = Nothing
        DTd03.TextAlign = HorizontalAlignment.Center
        DTd03.Tooltip = Nothing
        ' 
        ' Label76
        ' 
        Label76.AutoSize = True
        Label76.Location = New Point(6, 79)
        Label76.Name = "Label76"
        Label76.Size = New Size(136, 15)
        Label76.TabIndex = 119
        Label76.Text = "Data scadenza permesso"
        ' 
        ' DTd02
        ' 
        DTd02.CharacterCasing = CharacterCasing.Upper
        DTd02.DataMember = "d02"
        DTd02.DataSource = Nothing
        DTd02.DataSourceIndex = 0
        DTd02.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTd02.Location = New Point(145, 50)
        DTd02.MaxLength = 10
        DTd02.Name = "DTd02"
        DTd02.Size = New Size(79, 23)
        DTd02.TabIndex = 116
        DTd02.Tag = Nothing
        DTd02.TextAlign = HorizontalAlignment.Center
        DTd02.Tooltip = Nothing
        ' 
        ' Label75
        ' 
        Label75.AutoSize = True
        Label75.Location = New Point(6, 50)
        Label75.Name = "Label75"
        Label75.Size = New Size(132, 15)
        Label75.TabIndex = 117
        Label75.Text = "Data richiesta permesso"
        ' 
        ' Label74
        ' 
        Label74.AutoSize = True
        Label74.Location = New Point(6, 22)
        Label74.Name = "Label74"
        Label74.Size = New Size(109, 15)
        Label74.TabIndex = 115
        Label74.Text = "Tipo autorizzazione"
        ' 
        ' CBs05
        ' 
        CBs05.DataMember = "s05"
        CBs05.DataSource = Nothing
        CBs05.DataSourceIndex = 0
        CBs05.Descrizione = Nothing
        CBs05.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBs05.ItemsDataSource = Nothing
        CBs05.Location = New Point(145, 22)
        CBs05.Name = "CBs05"
        CBs05.Size = New Size(383, 23)
        CBs05.TabIndex = 0
        CBs05.Tooltip = Nothing
        CBs05.TooltipIntestazione = Nothing
        CBs05.Valore = Nothing
        ' 
        ' Label73
        ' 
        Label73.AutoSize = True
        Label73.Location = New Point(9, 235)
        Label73.Name = "Label73"
        Label73.Size = New Size(108, 15)
        Label73.TabIndex = 114
        Label73.Text = "Livello di istruzione"
        ' 
        ' CBs15
        ' 
        CBs15.DataMember = "s15"
        CBs15.DataSource = Nothing
        CBs15.DataSourceIndex = 0
        CBs15.Descrizione = Nothing
        CBs15.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBs15.ItemsDataSource = Nothing
        CBs15.Location = New Point(126, 235)
        CBs15.Name = "CBs15"
        CBs15.Size = New Size(392, 23)
        CBs15.TabIndex = 113
        CBs15.Tooltip = Nothing
        CBs15.TooltipIntestazione = Nothing
        CBs15.Valore = Nothing
        ' 
        ' Label72
        ' 
        Label72.AutoSize = True
        Label72.Location = New Point(9, 162)
        Label72.Name = "Label72"
        Label72.Size = New Size(66, 15)
        Label72.TabIndex = 112
        Label72.Text = "Nazionalità"
        ' 
        ' CBs07s
        ' 
        CBs07s.DataMember = "s07"
        CBs07s.DataSource = Nothing
        CBs07s.DataSourceIndex = 0
        CBs07s.Descrizione = Nothing
        CBs07s.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBs07s.ItemsDataSource = Nothing
        CBs07s.Location = New Point(126, 162)
        CBs07s.Name = "CBs07s"
        CBs07s.Nazione = Nothing
        CBs07s.Size = New Size(244, 25)
        CBs07s.TabIndex = 111
        CBs07s.Tooltip = Nothing
        CBs07s.TooltipIntestazione = Nothing
        CBs07s.Valore = Nothing
        ' 
        ' DTd01
        ' 
        DTd01.CharacterCasing = CharacterCasing.Upper
        DTd01.DataMember = "d01"
        DTd01.DataSource = Nothing
        DTd01.DataSourceIndex = 0
        DTd01.ImpostaFont = New Font("Segoe UI", 9.0!)
        DTd01.Location = New Point(126, 117)
        DTd01.MaxLength = 10
        DTd01.Name = "DTd01"
        DTd01.Size = New Size(79, 23)
        DTd01.TabIndex = 109
        DTd01.Tag = Nothing
        DTd01.TextAlign = HorizontalAlignment.Center
        DTd01.Tooltip = Nothing
        ' 
        ' Label71
        ' 
        Label71.AutoSize = True
        Label71.Location = New Point(9, 117)
        Label71.Name = "Label71"
        Label71.Size = New Size(103, 15)
        Label71.TabIndex = 110
        Label71.Text = "Data iscriz. Colloc."
        ' 
        ' TXNuff
        ' 
        TXNuff.CharacterCasing = CharacterCasing.Upper
        TXNuff.DataMember = "Nuff"
        TXNuff.DataSource = Nothing
        TXNuff.DataSourceIndex = 0
        TXNuff.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXNuff.Location = New Point(126, 88)
        TXNuff.MaxLength = 15
        TXNuff.Name = "TXNuff"
        TXNuff.Size = New Size(162, 23)
        TXNuff.TabIndex = 107
        TXNuff.Tag = Nothing
        TXNuff.TextAlign = HorizontalAlignment.Left
        TXNuff.Tooltip = Nothing
        ' 
        ' Label70
        ' 
        Label70.AutoSize = True
        Label70.Location = New Point(9, 88)
        Label70.Name = "Label70"
        Label70.Size = New Size(99, 15)
        Label70.TabIndex = 108
        Label70.Text = "Num. Uff. Colloc."
        ' 
        ' Label69
        ' 
        Label69.AutoSize = True
        Label69.Location = New Point(8, 59)
        Label69.Name = "Label69"
        Label69.Size = New Size(61, 15)
        Label69.TabIndex = 106
        Label69.Text = "Partita IVA"
        ' 
        ' PIIvad
        ' 
        PIIvad.Avviso = FeniceUCCore.ucCF.EAvviso.ConIcona
        PIIvad.CharacterCasing = CharacterCasing.Upper
        PIIvad.DataMember = "Ivad"
        PIIvad.DataSource = Nothing
        PIIvad.DataSourceIndex = 0
        PIIvad.Font = New Font("Arial", 9.0!)
        PIIvad.ImpostaFont = New Font("Arial", 9.0!)
        PIIvad.Location = New Point(126, 59)
        PIIvad.MaxLength = 16
        PIIvad.MinLength = 11
        PIIvad.Name = "PIIvad"
        PIIvad.Size = New Size(115, 23)
        PIIvad.TabIndex = 105
        PIIvad.Tag = Nothing
        PIIvad.TextAlign = HorizontalAlignment.Left
        PIIvad.Tooltip = "PARTITA IVA#Accetta valori congrui di 11 caratteri"
        PIIvad.TooltipIntestazione = "COD. FISCALE"
        PIIvad.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        ' 
        ' Label52
        ' 
        Label52.AutoSize = True
        Label52.Location = New Point(8, 33)
        Label52.Name = "Label52"
        Label52.Size = New Size(57, 15)
        Label52.TabIndex = 65
        Label52.Text = "Matricola"
        ' 
        ' TNMaen
        ' 
        TNMaen.CharacterCasing = CharacterCasing.Normal
        TNMaen.DataMember = "Maen"
        TNMaen.DataSource = Nothing
        TNMaen.DataSourceIndex = 0
        TNMaen.Font = New Font("Arial", 9.0!)
        TNMaen.ImpostaFont = New Font("Arial", 9.0!)
        TNMaen.Location = New Point(126, 30)
        TNMaen.MaxLength = 7
        TNMaen.Name = "TNMaen"
        TNMaen.Size = New Size(115, 23)
        TNMaen.TabIndex = 64
        TNMaen.Tag = Nothing
        TNMaen.TextAlign = HorizontalAlignment.Right
        TNMaen.Tooltip = Nothing
        TNMaen.TooltipIntestazione = "Matricola ENPALS"
        TNMaen.TooltipTesto = "Doppio clic per controllo automatico del DP(155)"
        ' 
        ' Label51
        ' 
        Label51.AutoSize = True
        Label51.Font = New Font("Arial", 9.0!, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label51.ForeColor = Color.Blue
        Label51.Location = New Point(6, 12)
        Label51.Name = "Label51"
        Label51.Size = New Size(282, 15)
        Label51.TabIndex = 36
        Label51.Text = "LAVORATORI DELLO SPETTACOLO (ex ENPALS)"
        ' 
        ' RettangoloControl1
        ' 
        RettangoloControl1.BackColor = Color.Transparent
        RettangoloControl1.ColoreLinea = Color.Black
        RettangoloControl1.Location = New Point(0, 264)
        RettangoloControl1.Name = "RettangoloControl1"
        RettangoloControl1.Size = New Size(713, 140)
        RettangoloControl1.SpessoreLinea = 2
        RettangoloControl1.TabIndex = 178
        RettangoloControl1.Text = "RettangoloControl1"
        ' 
        ' TabCU770
        ' 
        TabCU770.Controls.Add(CBPca2)
        TabCU770.Controls.Add(Label116)
        TabCU770.Controls.Add(CBPca1)
        TabCU770.Controls.Add(Label114)
        TabCU770.Controls.Add(Label115)
        TabCU770.Controls.Add(CHo18)
        TabCU770.Controls.Add(CHo17)
        TabCU770.Controls.Add(CHo14)
        TabCU770.Controls.Add(CBDecf)
        TabCU770.Controls.Add(Label113)
        TabCU770.Controls.Add(TXs39)
        TabCU770.Controls.Add(Label112)
        TabCU770.Controls.Add(TXs38)
        TabCU770.Controls.Add(Label111)
        TabCU770.Controls.Add(TXs37)
        TabCU770.Controls.Add(Label110)
        TabCU770.Controls.Add(Label109)
        TabCU770.Controls.Add(CHo16)
        TabCU770.Controls.Add(CFs41)
        TabCU770.Controls.Add(Label108)
        TabCU770.Controls.Add(Label107)
        TabCU770.Controls.Add(TNn59)
        TabCU770.Controls.Add(Label106)
        TabCU770.Controls.Add(TNn58)
        TabCU770.Controls.Add(Label105)
        TabCU770.Controls.Add(TNn57)
        TabCU770.Controls.Add(Label104)
        TabCU770.Controls.Add(TNn56)
        TabCU770.Controls.Add(Label103)
        TabCU770.Controls.Add(Label102)
        TabCU770.Controls.Add(TNs57)
        TabCU770.Controls.Add(CFs31)
        TabCU770.Controls.Add(Label99)
        TabCU770.Controls.Add(TXs18)
        TabCU770.Controls.Add(Label100)
        TabCU770.Controls.Add(TXs24)
        TabCU770.Controls.Add(Label101)
        TabCU770.Controls.Add(CFs32)
        TabCU770.Controls.Add(Label98)
        TabCU770.Controls.Add(CFs28)
        TabCU770.Controls.Add(Label97)
        TabCU770.Controls.Add(TXs17)
        TabCU770.Controls.Add(Label96)
        TabCU770.Controls.Add(TXs23)
        TabCU770.Controls.Add(Label95)
        TabCU770.Controls.Add(CFPcf2)
        TabCU770.Controls.Add(Label92)
        TabCU770.Controls.Add(Label93)
        TabCU770.Controls.Add(CFPcf1)
        TabCU770.Controls.Add(Label94)
        TabCU770.Controls.Add(Label91)
        TabCU770.Location = New Point(4, 24)
        TabCU770.Name = "TabCU770"
        TabCU770.Padding = New Padding(3)
        TabCU770.Size = New Size(1292, 639)
        TabCU770.TabIndex = 7
        TabCU770.Text = "CU/770"
        TabCU770.UseVisualStyleBackColor = True
        ' 
        ' CBPca2
        ' 
        CBPca2.DataMember = "Pca2"
        CBPca2.DataSource = Nothing
        CBPca2.DataSourceIndex = 0
        CBPca2.Descrizione = Nothing
        CBPca2.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBPca2.ItemsDataSource = Nothing
        CBPca2.Location = New Point(421, 61)
        CBPca2.Name = "CBPca2"
        CBPca2.Size = New Size(475, 23)
        CBPca2.TabIndex = 196
        CBPca2.Tooltip = Nothing
        CBPca2.TooltipIntestazione = Nothing
        CBPca2.Valore = Nothing
        ' 
        ' Label116
        ' 
        Label116.AutoSize = True
        Label116.Location = New Point(394, 64)
        Label116.Name = "Label116"
        Label116.Size = New Size(21, 15)
        Label116.TabIndex = 195
        Label116.Text = "(2)"
        ' 
        ' CBPca1
        ' 
        CBPca1.DataMember = "Pca1"
        CBPca1.DataSource = Nothing
        CBPca1.DataSourceIndex = 0
        CBPca1.Descrizione = Nothing
        CBPca1.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBPca1.ItemsDataSource = Nothing
        CBPca1.Location = New Point(421, 32)
        CBPca1.Name = "CBPca1"
        CBPca1.Size = New Size(475, 23)
        CBPca1.TabIndex = 194
        CBPca1.Tooltip = Nothing
        CBPca1.TooltipIntestazione = Nothing
        CBPca1.Valore = Nothing
        ' 
        ' Label114
        ' 
        Label114.AutoSize = True
        Label114.Location = New Point(349, 35)
        Label114.Name = "Label114"
        Label114.Size = New Size(39, 15)
        Label114.TabIndex = 193
        Label114.Text = "Causa"
        ' 
        ' Label115
        ' 
        Label115.AutoSize = True
        Label115.Location = New Point(394, 35)
        Label115.Name = "Label115"
        Label115.Size = New Size(21, 15)
        Label115.TabIndex = 192
        Label115.Text = "(1)"
        ' 
        ' CHo18
        ' 
        CHo18.CheckBoxText = "Frontaliere"
        CHo18.Checked = False
        CHo18.DataMember = "o18"
        CHo18.DataSourceIndex = 0
        CHo18.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo18.ImpostaFont = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo18.Location = New Point(405, 473)
        CHo18.Name = "CHo18"
        CHo18.Size = New Size(103, 20)
        CHo18.TabIndex = 191
        CHo18.Tooltip = Nothing
        CHo18.TooltipIntestazione = Nothing
        ' 
        ' CHo17
        ' 
        CHo17.CheckBoxText = "Luogo di attinenza"
        CHo17.Checked = False
        CHo17.DataMember = "o17"
        CHo17.DataSourceIndex = 0
        CHo17.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo17.ImpostaFont = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo17.Location = New Point(225, 473)
        CHo17.Name = "CHo17"
        CHo17.Size = New Size(139, 20)
        CHo17.TabIndex = 190
        CHo17.Tooltip = Nothing
        CHo17.TooltipIntestazione = Nothing
        ' 
        ' CHo14
        ' 
        CHo14.CheckBoxText = "Non residenti Schumaker"
        CHo14.Checked = False
        CHo14.DataMember = "o14"
        CHo14.DataSourceIndex = 0
        CHo14.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo14.ImpostaFont = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo14.Location = New Point(9, 473)
        CHo14.Name = "CHo14"
        CHo14.Size = New Size(182, 20)
        CHo14.TabIndex = 189
        CHo14.Tooltip = Nothing
        CHo14.TooltipIntestazione = Nothing
        ' 
        ' CBDecf
        ' 
        CBDecf.DataMember = "Decf"
        CBDecf.DataSource = Nothing
        CBDecf.DataSourceIndex = 0
        CBDecf.Descrizione = Nothing
        CBDecf.ImpostaFont = New Font("Segoe UI", 9.0!)
        CBDecf.ItemsDataSource = Nothing
        CBDecf.Location = New Point(574, 444)
        CBDecf.Name = "CBDecf"
        CBDecf.Nazione = Nothing
        CBDecf.Size = New Size(322, 23)
        CBDecf.TabIndex = 188
        CBDecf.Tooltip = Nothing
        CBDecf.TooltipIntestazione = Nothing
        CBDecf.Valore = Nothing
        ' 
        ' Label113
        ' 
        Label113.AutoSize = True
        Label113.Location = New Point(465, 444)
        Label113.Name = "Label113"
        Label113.Size = New Size(103, 15)
        Label113.TabIndex = 187
        Label113.Text = "Stato Estero Resid."
        ' 
        ' TXs39
        ' 
        TXs39.CharacterCasing = CharacterCasing.Upper
        TXs39.DataMember = "s39"
        TXs39.DataSource = Nothing
        TXs39.DataSourceIndex = 0
        TXs39.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXs39.Location = New Point(128, 444)
        TXs39.MaxLength = 100
        TXs39.Name = "TXs39"
        TXs39.Size = New Size(315, 23)
        TXs39.TabIndex = 185
        TXs39.Tag = Nothing
        TXs39.TextAlign = HorizontalAlignment.Left
        TXs39.Tooltip = Nothing
        ' 
        ' Label112
        ' 
        Label112.AutoSize = True
        Label112.Location = New Point(9, 444)
        Label112.Name = "Label112"
        Label112.Size = New Size(111, 15)
        Label112.TabIndex = 186
        Label112.Text = "Via e numero civico"
        ' 
        ' TXs38
        ' 
        TXs38.CharacterCasing = CharacterCasing.Upper
        TXs38.DataMember = "s38"
        TXs38.DataSource = Nothing
        TXs38.DataSourceIndex = 0
        TXs38.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXs38.Location = New Point(574, 406)
        TXs38.MaxLength = 50
        TXs38.Name = "TXs38"
        TXs38.Size = New Size(322, 23)
        TXs38.TabIndex = 183
        TXs38.Tag = Nothing
        TXs38.TextAlign = HorizontalAlignment.Left
        TXs38.Tooltip = Nothing
        ' 
        ' Label111
        ' 
        Label111.AutoSize = True
        Label111.Location = New Point(421, 409)
        Label111.Name = "Label111"
        Label111.Size = New Size(147, 15)
        Label111.TabIndex = 184
        Label111.Text = "Località di residenza estera"
        ' 
        ' TXs37
        ' 
        TXs37.CharacterCasing = CharacterCasing.Upper
        TXs37.DataMember = "s37"
        TXs37.DataSource = Nothing
        TXs37.DataSourceIndex = 0
        TXs37.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXs37.Location = New Point(128, 406)
        TXs37.MaxLength = 20
        TXs37.Name = "TXs37"
        TXs37.Size = New Size(220, 23)
        TXs37.TabIndex = 181
        TXs37.Tag = Nothing
        TXs37.TextAlign = HorizontalAlignment.Left
        TXs37.Tooltip = Nothing
        TXs37.TooltipIntestazione = "Codice di identificazione fiscale estero"
        TXs37.TooltipTesto = "Da impostare se diverso dal percipiente"
        ' 
        ' Label110
        ' 
        Label110.Location = New Point(9, 406)
        Label110.Name = "Label110"
        Label110.Size = New Size(123, 35)
        Label110.TabIndex = 182
        Label110.Text = "Codice di identificaz. fiscale estero"
        ' 
        ' Label109
        ' 
        Label109.AutoSize = True
        Label109.Font = New Font("Arial", 12.0!, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label109.ForeColor = Color.Black
        Label109.Location = New Point(9, 370)
        Label109.Name = "Label109"
        Label109.Size = New Size(295, 18)
        Label109.TabIndex = 180
        Label109.Text = "RISERVATO AI PERCIPIENTI ESTERI"
        ' 
        ' CHo16
        ' 
        CHo16.CheckBoxText = "Spesa rimborsata riferita al dipendente"
        CHo16.Checked = False
        CHo16.DataMember = "o16"
        CHo16.DataSourceIndex = 0
        CHo16.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo16.ImpostaFont = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CHo16.Location = New Point(371, 314)
        CHo16.Name = "CHo16"
        CHo16.Size = New Size(253, 20)
        CHo16.TabIndex = 179
        CHo16.Tooltip = Nothing
        CHo16.TooltipIntestazione = Nothing
        ' 
        ' CFs41
        ' 
        CFs41.Avviso = FeniceUCCore.ucCF.EAvviso.ConIcona
        CFs41.CharacterCasing = CharacterCasing.Upper
        CFs41.DataMember = "s41"
        CFs41.DataSource = Nothing
        CFs41.DataSourceIndex = 0
        CFs41.Font = New Font("Arial", 9.0!)
        CFs41.ImpostaFont = New Font("Arial", 9.0!)
        CFs41.Location = New Point(128, 314)
        CFs41.MaxLength = 16
        CFs41.MinLength = 11
        CFs41.Name = "CFs41"
        CFs41.Size = New Size(187, 23)
        CFs41.TabIndex = 177
        CFs41.Tag = Nothing
        CFs41.TextAlign = HorizontalAlignment.Left
        CFs41.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFs41.TooltipIntestazione = "COD. FISCALE"
        CFs41.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        ' 
        ' Label108
        ' 
        Label108.Location = New Point(9, 305)
        Label108.Name = "Label108"
        Label108.Size = New Size(123, 32)
        Label108.TabIndex = 178
        Label108.Text = "Cod. Fisc. sogg. a cui si riferisce la spesa"
        ' 
        ' Label107
        ' 
        Label107.AutoSize = True
        Label107.Location = New Point(537, 268)
        Label107.Name = "Label107"
        Label107.Size = New Size(50, 15)
        Label107.TabIndex = 176
        Label107.Text = "Importo"
        ' 
        ' TNn59
        ' 
        TNn59.CharacterCasing = CharacterCasing.Normal
        TNn59.DataMember = "n59"
        TNn59.DataSource = Nothing
        TNn59.DataSourceIndex = 0
        TNn59.Font = New Font("Arial", 9.0!)
        TNn59.ImpostaFont = New Font("Arial", 9.0!)
        TNn59.Location = New Point(593, 268)
        TNn59.MaxLength = 15
        TNn59.Name = "TNn59"
        TNn59.Size = New Size(131, 23)
        TNn59.TabIndex = 175
        TNn59.Tag = Nothing
        TNn59.TextAlign = HorizontalAlignment.Right
        TNn59.Tooltip = Nothing
        TNn59.TooltipIntestazione = "Welfare altri sostituti"
        TNn59.TooltipTesto = "Inserire solo caratteri numerici"
        ' 
        ' Label106
        ' 
        Label106.Location = New Point(371, 268)
        Label106.Name = "Label106"
        Label106.Size = New Size(68, 34)
        Label106.TabIndex = 174
        Label106.Text = "Cod. onere deducibile"
        ' 
        ' TNn58
        ' 
        TNn58.CharacterCasing = CharacterCasing.Normal
        TNn58.DataMember = "n58"
        TNn58.DataSource = Nothing
        TNn58.DataSourceIndex = 0
        TNn58.Font = New Font("Arial", 9.0!)
        TNn58.ImpostaFont = New Font("Arial", 9.0!)
        TNn58.Location = New Point(445, 268)
        TNn58.MaxLength = 4
        TNn58.Name = "TNn58"
        TNn58.Size = New Size(63, 23)
        TNn58.TabIndex = 173
        TNn58.Tag = Nothing
        TNn58.TextAlign = HorizontalAlignment.Right
        TNn58.Tooltip = Nothing
        TNn58.TooltipIntestazione = "Welfare altri sostituti"
        TNn58.TooltipTesto = "Inserire solo caratteri numerici"
        ' 
        ' Label105
        ' 
        Label105.Location = New Point(211, 268)
        Label105.Name = "Label105"
        Label105.Size = New Size(68, 34)
        Label105.TabIndex = 172
        Label105.Text = "Cod. onere detraibile"
        ' 
        ' TNn57
        ' 
        TNn57.CharacterCasing = CharacterCasing.Normal
        TNn57.DataMember = "n57"
        TNn57.DataSource = Nothing
        TNn57.DataSourceIndex = 0
        TNn57.Font = New Font("Arial", 9.0!)
        TNn57.ImpostaFont = New Font("Arial", 9.0!)
        TNn57.Location = New Point(285, 268)
        TNn57.MaxLength = 4
        TNn57.Name = "TNn57"
        TNn57.Size = New Size(63, 23)
        TNn57.TabIndex = 171
        TNn57.Tag = Nothing
        TNn57.TextAlign = HorizontalAlignment.Right
        TNn57.Tooltip = Nothing
        TNn57.TooltipIntestazione = "Welfare altri sostituti"
        TNn57.TooltipTesto = "Inserire solo caratteri numerici"
        ' 
        ' Label104
        ' 
        Label104.AutoSize = True
        Label104.Location = New Point(77, 268)
        Label104.Name = "Label104"
        Label104.Size = New Size(36, 15)
        Label104.TabIndex = 170
        Label104.Text = "Anno"
        ' 
        ' TNn56
        ' 
        TNn56.CharacterCasing = CharacterCasing.Normal
        TNn56.DataMember = "n56"
        TNn56.DataSource = Nothing
        TNn56.DataSourceIndex = 0
        TNn56.Font = New Font("Arial", 9.0!)
        TNn56.ImpostaFont = New Font("Arial", 9.0!)
        TNn56.Location = New Point(128, 268)
        TNn56.MaxLength = 4
        TNn56.Name = "TNn56"
        TNn56.Size = New Size(63, 23)
        TNn56.TabIndex = 169
        TNn56.Tag = Nothing
        TNn56.TextAlign = HorizontalAlignment.Right
        TNn56.Tooltip = Nothing
        TNn56.TooltipIntestazione = "Welfare altri sostituti"
        TNn56.TooltipTesto = "Inserire solo caratteri numerici"
        ' 
        ' Label103
        ' 
        Label103.AutoSize = True
        Label103.Font = New Font("Arial", 12.0!, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label103.ForeColor = Color.Black
        Label103.Location = New Point(6, 238)
        Label103.Name = "Label103"
        Label103.Size = New Size(229, 18)
        Label103.TabIndex = 168
        Label103.Text = "WELFARE ALTRI SOSTITUTI"
        ' 
        ' Label102
        ' 
        Label102.AutoSize = True
        Label102.Location = New Point(359, 186)
        Label102.Name = "Label102"
        Label102.Size = New Size(160, 15)
        Label102.TabIndex = 167
        Label102.Text = "Codice stato estero residenza"
        ' 
        ' TNs57
        ' 
        TNs57.CharacterCasing = CharacterCasing.Normal
        TNs57.DataMember = "s57"
        TNs57.DataSource = Nothing
        TNs57.DataSourceIndex = 0
        TNs57.Font = New Font("Arial", 9.0!)
        TNs57.ImpostaFont = New Font("Arial", 9.0!)
        TNs57.Location = New Point(537, 186)
        TNs57.MaxLength = 4
        TNs57.Name = "TNs57"
        TNs57.Size = New Size(63, 23)
        TNs57.TabIndex = 166
        TNs57.Tag = Nothing
        TNs57.TextAlign = HorizontalAlignment.Right
        TNs57.Tooltip = Nothing
        ' 
        ' CFs31
        ' 
        CFs31.Avviso = FeniceUCCore.ucCF.EAvviso.ConIcona
        CFs31.CharacterCasing = CharacterCasing.Upper
        CFs31.DataMember = "s31"
        CFs31.DataSource = Nothing
        CFs31.DataSourceIndex = 0
        CFs31.Font = New Font("Arial", 9.0!)
        CFs31.ImpostaFont = New Font("Arial", 9.0!)
        CFs31.Location = New Point(537, 148)
        CFs31.MaxLength = 16
        CFs31.MinLength = 11
        CFs31.Name = "CFs31"
        CFs31.Size = New Size(187, 23)
        CFs31.TabIndex = 100
        CFs31.Tag = Nothing
        CFs31.TextAlign = HorizontalAlignment.Left
        CFs31.Tooltip = "COD. FISCALE#Accetta valori congrui di 11 o 16 caratteri"
        CFs31.TooltipIntestazione = "COD. FISCALE"
        CFs31.TooltipTesto = "Accetta valori congrui di 11 o 16 caratteri"
        ' 
        ' Label99
        ' 
        Label99.AutoSize = True
        Label99.Location = New Point(371, 148)
        Label99.Name = "Label99"
        Label99.Size = New Size(148, 15)
        Label99.TabIndex = 101
        Label99.Text = "Cod. Fisc. Soggetto estinto"
        ' 
        ' TXs18
        ' 
        TXs18.CharacterCasing = CharacterCasing.Upper
        TXs18.DataMember = "s18"
        TXs18.DataSource = Nothing
        TXs18.DataSourceIndex = 0
        TXs18.ImpostaFont = New Font("Segoe UI", 9.0!)
        TXs18.Location = New Point(537, 119)
        TXs18.MaxLength = 4
        TXs18.Name = "TXs18"
        TXs18.Size = New Size(63, 23)
        TXs18.TabIndex = 98
        TXs18.Tag = Nothing
        TXs18.TextAlign = HorizontalAlignment.Left
        TXs18.Tooltip = Nothing
        ' 
        ' Label100
        ' 
        Label100.AutoSize = True
        Label100.Location = New Point(440, 119)
    End Sub
End Class
