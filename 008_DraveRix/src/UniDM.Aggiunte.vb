''' <summary>
''' Names UniDM uses for the DP codes it reads, for the archive and for the model and section of the
''' temporary print rows (the same numbers as the neighbouring code writes literally), and the statistics
''' page of the summary.
''' </summary>
Partial Public Module UniDM

    ''' <summary>
    ''' DP codes: the same as UniDM.Trascodifica500-600.vb reads by number for the same record (company body 1065, worker and
    ''' employer tribute 160 and 149, instalment 152; 1026 the DP that TotalizzaPercipiente compares).
    ''' TipoRecordTotali: the repository names no DP for the record type, so 0 (an empty DP) leaves every
    ''' "T" rule on its plain branch.
    ''' </summary>
    Private Enum DP
        TipoRecordTotali = 0
        Erogante = 1026
        Ogsocieta = 1065
        Tributolavoro = 160
        Tributoazienda = 149
        Numerorata = 152
    End Enum

    ''' <summary>
    ''' The payroll archive UniDM reads: the processed one, as F24 does.
    ''' </summary>
    Private Enum OpRDB
        Lavoro = ClsGenDPVM.TipoArch.Elaborato
    End Enum

    ''' <summary>
    ''' Model of the temporary print rows: the UniEMENS detail, model 18 (as UniDM.Trascodifica1500-1600.vb writes it).
    ''' </summary>
    Private Enum TStampeTemporanee
        Emens = 18
    End Enum

    ''' <summary>
    ''' Section (Quadro) of the row: the employer's optional data go with the other detail rows, section 0.
    ''' </summary>
    Private Enum TStampeSezioni
        DatoreprivatoFacoltativo = 0
    End Enum

    ''' <summary>
    ''' Statistics page of the summary: the repository holds no layout or data for it, so it writes nothing.
    ''' </summary>
    Private Sub StampaStatistiche(ByVal CodErogante As Integer, ByVal Ordinamento As String)
    End Sub

End Module
