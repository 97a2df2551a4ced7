Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub Y_ChiamateServerRowChangeEventHandler(ByVal sender As Object, ByVal e As Y_ChiamateServerRowChangeEvent)
    
    Public Delegate Sub Y_MonitorRowChangeEventHandler(ByVal sender As Object, ByVal e As Y_MonitorRowChangeEvent)
    
    Public Delegate Sub StatiRowChangeEventHandler(ByVal sender As Object, ByVal e As StatiRowChangeEvent)
    
    Public Delegate Sub D_ArchiviazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As D_ArchiviazioneRowChangeEvent)
    
    Public Delegate Sub D_ArchiviazionePRowChangeEventHandler(ByVal sender As Object, ByVal e As D_ArchiviazionePRowChangeEvent)
    
    Public Delegate Sub Z_AnaDPRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_AnaDPRowChangeEvent)
    
    Public Delegate Sub G_AnaErogRowChangeEventHandler(ByVal sender As Object, ByVal e As G_AnaErogRowChangeEvent)
    
    Public Delegate Sub Z_CampiPerSchemiRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_CampiPerSchemiRowChangeEvent)
    
    Public Delegate Sub G_AnaErogDocumentiRowChangeEventHandler(ByVal sender As Object, ByVal e As G_AnaErogDocumentiRowChangeEvent)
    
    Public Delegate Sub T_TipiDocumentoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_TipiDocumentoRowChangeEvent)
    
    Public Delegate Sub Z_TabCentriCostoRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_TabCentriCostoRowChangeEvent)
    
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPicfNull()
            Me(Me.tableG_AnaErog.PicfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRagSocNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.RagSocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRagSocNull()
            Me(Me.tableG_AnaErog.RagSocColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_CampiPerSchemiRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_CampiPerSchemi As Z_CampiPerSchemiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_CampiPerSchemi = CType(Me.Table,Z_CampiPerSchemiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_CampiPerSchemi.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_CampiPerSchemi.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDSchema() As Integer
            Get
                Return CType(Me(Me.tableZ_CampiPerSchemi.IDSchemaColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_CampiPerSchemi.IDSchemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_CampiPerSchemi.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'Z_CampiPerSchemi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_CampiPerSchemi.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_CampiPerSchemi.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'Z_CampiPerSchemi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_CampiPerSchemi.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableZ_CampiPerSchemi.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableZ_CampiPerSchemi.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableZ_CampiPerSchemi.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableZ_CampiPerSchemi.NoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class G_AnaErogDocumentiRow
        Inherits Global.System.Data.DataRow
        
        Private tableG_AnaErogDocumenti As G_AnaErogDocumentiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableG_AnaErogDocumenti = CType(Me.Table,G_AnaErogDocumentiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableG_AnaErogDocumenti.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CognomeNome() As String
            Get
                Return CType(Me(Me.tableG_AnaErogDocumenti.CognomeNomeColumn),String)
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.CognomeNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cofi() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErogDocumenti.CofiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'G_AnaErogDocumenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.CofiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocTipo() As Integer
            Get
                Return CType(Me(Me.tableG_AnaErogDocumenti.DocTipoColumn),Integer)
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.DocTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocNumero() As String
            Get
                Return CType(Me(Me.tableG_AnaErogDocumenti.DocNumeroColumn),String)
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.DocNumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocRilascio() As String
            Get
                Try 
                    Return CType(Me(Me.tableG_AnaErogDocumenti.DocRilascioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DocRilascio' nella tabella 'G_AnaErogDocumenti' è DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.DocRilascioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DocScadenza() As String
            Get
                Return CType(Me(Me.tableG_AnaErogDocumenti.DocScadenzaColumn),String)
            End Get
            Set
                Me(Me.tableG_AnaErogDocumenti.DocScadenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCofiNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErogDocumenti.CofiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCofiNull()
            Me(Me.tableG_AnaErogDocumenti.CofiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDocRilascioNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErogDocumenti.DocRilascioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDocRilascioNull()
            Me(Me.tableG_AnaErogDocumenti.DocRilascioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class T_TipiDocumentoRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_TipiDocumento As T_TipiDocumentoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_TipiDocumento = CType(Me.Table,T_TipiDocumentoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDTipo() As Integer
            Get
                Return CType(Me(Me.tableT_TipiDocumento.IDTipoColumn),Integer)
            End Get
            Set
                Me(Me.tableT_TipiDocumento.IDTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableT_TipiDocumento.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo' nella tabella 'T_TipiDocumento' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableT_TipiDocumento.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableT_TipiDocumento.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoNull()
            Me(Me.tableT_TipiDocumento.TipoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_TabCentriCostoRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_TabCentriCosto As Z_TabCentriCostoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_TabCentriCosto = CType(Me.Table,Z_TabCentriCostoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodCent() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCentriCosto.CodCentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodCent' nella tabella 'Z_TabCentriCosto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCentriCosto.CodCentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescrCent() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCentriCosto.DescrCentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrCent' nella tabella 'Z_TabCentriCosto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCentriCosto.DescrCentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCentriCosto.IDCentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCent' nella tabella 'Z_TabCentriCosto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCentriCosto.IDCentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Decc() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabCentriCosto.DeccColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Decc' nella tabella 'Z_TabCentriCosto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabCentriCosto.DeccColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodCentNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCentriCosto.CodCentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodCentNull()
            Me(Me.tableZ_TabCentriCosto.CodCentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrCentNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCentriCosto.DescrCentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrCentNull()
            Me(Me.tableZ_TabCentriCosto.DescrCentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDCentNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCentriCosto.IDCentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDCentNull()
            Me(Me.tableZ_TabCentriCosto.IDCentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeccNull() As Boolean
            Return Me.IsNull(Me.tableZ_TabCentriCosto.DeccColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeccNull()
            Me(Me.tableZ_TabCentriCosto.DeccColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Y_ChiamateServerRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Y_ChiamateServerRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Y_ChiamateServerRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Y_ChiamateServerRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Y_MonitorRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Y_MonitorRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Y_MonitorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Y_MonitorRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class StatiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As StatiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As StatiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As StatiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class D_ArchiviazioneRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As D_ArchiviazioneRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As D_ArchiviazioneRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As D_ArchiviazioneRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class D_ArchiviazionePRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As D_ArchiviazionePRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As D_ArchiviazionePRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As D_ArchiviazionePRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_AnaDPRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Z_AnaDPRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Z_AnaDPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Z_AnaDPRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class G_AnaErogRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As G_AnaErogRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As G_AnaErogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As G_AnaErogRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_CampiPerSchemiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Z_CampiPerSchemiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Z_CampiPerSchemiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Z_CampiPerSchemiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class G_AnaErogDocumentiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As G_AnaErogDocumentiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As G_AnaErogDocumentiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As G_AnaErogDocumentiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class T_TipiDocumentoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As T_TipiDocumentoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As T_TipiDocumentoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As T_TipiDocumentoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Z_TabCentriCostoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Z_TabCentriCostoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Z_TabCentriCostoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Z_TabCentriCostoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
