Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_SCaRiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDeinNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.DeinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDeinNull()
            Me(Me.tableZ_SCaRi.DeinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOpP1Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.OpP1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOpP1Null()
            Me(Me.tableZ_SCaRi.OpP1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOpI1Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.OpI1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOpI1Null()
            Me(Me.tableZ_SCaRi.OpI1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOpP2Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.OpP2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOpP2Null()
            Me(Me.tableZ_SCaRi.OpP2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOpI2Null() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.OpI2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOpI2Null()
            Me(Me.tableZ_SCaRi.OpI2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIstrNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.IstrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIstrNull()
            Me(Me.tableZ_SCaRi.IstrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaRi.OperColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperNull()
            Me(Me.tableZ_SCaRi.OperColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_SCaTeRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_SCaTe As Z_SCaTeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_SCaTe = CType(Me.Table,Z_SCaTeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_SCaTe.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_SCaTe.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Covo() As Short
            Get
                Return CType(Me(Me.tableZ_SCaTe.CovoColumn),Short)
            End Get
            Set
                Me(Me.tableZ_SCaTe.CovoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Devo() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.DevoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Devo' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.DevoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INPS() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.INPSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'INPS' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.INPSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IRPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.IRPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IRPE' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.IRPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TFRA() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.TFRAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TFRA' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.TFRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D201() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D201Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D201' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D201Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D202() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D202Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D202' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D202Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D203() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D203Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D203' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D203Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D204() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D204Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D204' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D204Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D205() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D205Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D205' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D205Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D206() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D206Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D206' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D206Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D207() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D207Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D207' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D207Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D208() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D208Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D208' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D208Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D209() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D209Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D209' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D209Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property D210() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.D210Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D210' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.D210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Qual() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.QualColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Qual' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.QualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Inib() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.InibColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Inib' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.InibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stdc() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.StdcColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stdc' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.StdcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Prot() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.ProtColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Prot' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.ProtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STCe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.STCeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STCe' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.STCeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STBo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.STBoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STBo' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.STBoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Modificata() As Date
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.ModificataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Modificata' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.ModificataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utente() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.UtenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Utente' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.UtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property T_Modifica() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.T_ModificaColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'T_Modifica' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.T_ModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Origine() As Short
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.OrigineColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Origine' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.OrigineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Protezione() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.ProtezioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Protezione' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.ProtezioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Annotazioni() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.AnnotazioniColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Annotazioni' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.AnnotazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxRighe() As Short
            Get
                Try 
                    Return CType(Me(Me.tableZ_SCaTe.MaxRigheColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MaxRighe' nella tabella 'Z_SCaTe' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe.MaxRigheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDevoNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.DevoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDevoNull()
            Me(Me.tableZ_SCaTe.DevoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoNull()
            Me(Me.tableZ_SCaTe.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsINPSNull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.INPSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetINPSNull()
            Me(Me.tableZ_SCaTe.INPSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIRPENull() As Boolean
            Return Me.IsNull(Me.tableZ_SCaTe.IRPEColumn)
        End Function
        
    End Class
    
End Class
