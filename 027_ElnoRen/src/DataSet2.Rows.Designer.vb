Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Y_MonitorRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.StatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.StatoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodErogante() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.CodEroganteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErogante' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.CodEroganteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodDipendente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.CodDipendenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDipendente' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.CodDipendenteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescrizioneStato() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.DescrizioneStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneStato' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.DescrizioneStatoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableY_Monitor.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableY_Monitor.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debr() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.DebrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Debr' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.DebrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.CoNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CoNo' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.CoNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataStato() As Date
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.DataStatoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataStato' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.DataStatoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TStato() As String
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.TStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TStato' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.TStatoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DB() As String
            Get
                Return CType(Me(Me.tableY_Monitor.DBColumn),String)
            End Get
            Set
                Me(Me.tableY_Monitor.DBColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceSessione() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableY_Monitor.CodiceSessioneColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceSessione' nella tabella 'Y_Monitor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableY_Monitor.CodiceSessioneColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.StatoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoNull()
            Me(Me.tableY_Monitor.StatoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodEroganteNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.CodEroganteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodEroganteNull()
            Me(Me.tableY_Monitor.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.CodDipendenteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodDipendenteNull()
            Me(Me.tableY_Monitor.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneStatoNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.DescrizioneStatoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneStatoNull()
            Me(Me.tableY_Monitor.DescrizioneStatoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDebrNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.DebrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDebrNull()
            Me(Me.tableY_Monitor.DebrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoNoNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.CoNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoNoNull()
            Me(Me.tableY_Monitor.CoNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataStatoNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.DataStatoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataStatoNull()
            Me(Me.tableY_Monitor.DataStatoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTStatoNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.TStatoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTStatoNull()
            Me(Me.tableY_Monitor.TStatoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodiceSessioneNull() As Boolean
            Return Me.IsNull(Me.tableY_Monitor.CodiceSessioneColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodiceSessioneNull()
            Me(Me.tableY_Monitor.CodiceSessioneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class StatiRow
        Inherits Global.System.Data.DataRow
        
        Private tableStati As StatiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStati = CType(Me.Table,StatiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableStati.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID' nella tabella 'Stati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStati.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descr() As String
            Get
                Try 
                    Return CType(Me(Me.tableStati.DescrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descr' nella tabella 'Stati' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStati.DescrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableStati.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableStati.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrNull() As Boolean
            Return Me.IsNull(Me.tableStati.DescrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrNull()
            Me(Me.tableStati.DescrColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class D_ArchiviazioneRow
        Inherits Global.System.Data.DataRow
        
        Private tableD_Archiviazione As D_ArchiviazioneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableD_Archiviazione = CType(Me.Table,D_ArchiviazioneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rags() As String
            Get
                Try 
                    Return CType(Me(Me.tableD_Archiviazione.RagsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Rags' nella tabella 'D_Archiviazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableD_Archiviazione.RagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PiCf() As String
            Get
                Try 
                    Return CType(Me(Me.tableD_Archiviazione.PiCfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PiCf' nella tabella 'D_Archiviazione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableD_Archiviazione.PiCfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRagsNull() As Boolean
            Return Me.IsNull(Me.tableD_Archiviazione.RagsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRagsNull()
            Me(Me.tableD_Archiviazione.RagsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPiCfNull() As Boolean
            Return Me.IsNull(Me.tableD_Archiviazione.PiCfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPiCfNull()
            Me(Me.tableD_Archiviazione.PiCfColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class D_ArchiviazionePRow
        Inherits Global.System.Data.DataRow
        
        Private tableD_ArchiviazioneP As D_ArchiviazionePDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableD_ArchiviazioneP = CType(Me.Table,D_ArchiviazionePDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cogd() As String
            Get
                Try 
                    Return CType(Me(Me.tableD_ArchiviazioneP.CogdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cogd' nella tabella 'D_ArchiviazioneP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableD_ArchiviazioneP.CogdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cono() As String
            Get
                Try 
                    Return CType(Me(Me.tableD_ArchiviazioneP.ConoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cono' nella tabella 'D_ArchiviazioneP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableD_ArchiviazioneP.ConoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nomd() As String
            Get
                Try 
                    Return CType(Me(Me.tableD_ArchiviazioneP.NomdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nomd' nella tabella 'D_ArchiviazioneP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableD_ArchiviazioneP.NomdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cofi() As String
            Get
                Try 
                    Return CType(Me(Me.tableD_ArchiviazioneP.CofiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'D_ArchiviazioneP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableD_ArchiviazioneP.CofiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCogdNull() As Boolean
            Return Me.IsNull(Me.tableD_ArchiviazioneP.CogdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCogdNull()
            Me(Me.tableD_ArchiviazioneP.CogdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConoNull() As Boolean
            Return Me.IsNull(Me.tableD_ArchiviazioneP.ConoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConoNull()
            Me(Me.tableD_ArchiviazioneP.ConoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomdNull() As Boolean
            Return Me.IsNull(Me.tableD_ArchiviazioneP.NomdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomdNull()
            Me(Me.tableD_ArchiviazioneP.NomdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCofiNull() As Boolean
            Return Me.IsNull(Me.tableD_ArchiviazioneP.CofiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCofiNull()
            Me(Me.tableD_ArchiviazioneP.CofiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_AnaDP As Z_AnaDPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_AnaDP = CType(Me.Table,Z_AnaDPDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaDP.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_AnaDP.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodDip() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CodDipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDip' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CodDipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cono() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.conoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cono' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.conoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cofi() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CofiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CofiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CogNom() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CogNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CogNom' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CogNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodDipNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CodDipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodDipNull()
            Me(Me.tableZ_AnaDP.CodDipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsconoNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.conoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetconoNull()
            Me(Me.tableZ_AnaDP.conoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCofiNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CofiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCofiNull()
            Me(Me.tableZ_AnaDP.CofiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCogNomNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CogNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCogNomNull()
            Me(Me.tableZ_AnaDP.CogNomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        Private tableG_AnaErog As G_AnaErogDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableG_AnaErog = CType(Me.Table,G_AnaErogDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodErogante() As Short
            Get
                Return CType(Me(Me.tableG_AnaErog.CodEroganteColumn),Short)
            End Get
            Set
                Me(Me.tableG_AnaErog.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodErog() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CodErogColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErog' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CodErogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CoNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.CoNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CoNo' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.CoNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picf() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.PicfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Picf' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.PicfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RagSoc() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErog.RagSocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagSoc' nella tabella 'G_AnaErog' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErog.RagSocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodErogNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CodErogColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodErogNull()
            Me(Me.tableG_AnaErog.CodErogColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCoNoNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.CoNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCoNoNull()
            Me(Me.tableG_AnaErog.CoNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPicfNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.PicfColumn)
        End Function
        
    End Class
    
End Class
