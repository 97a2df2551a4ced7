Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class G_AnaErogRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sets60Null()
            Me(Me.tableG_AnaErog.s60Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iss61Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s61Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sets61Null()
            Me(Me.tableG_AnaErog.s61Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iss62Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s62Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sets62Null()
            Me(Me.tableG_AnaErog.s62Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iss63Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s63Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sets63Null()
            Me(Me.tableG_AnaErog.s63Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iss64Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s64Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sets64Null()
            Me(Me.tableG_AnaErog.s64Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iss65Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.s65Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Sets65Null()
            Me(Me.tableG_AnaErog.s65Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLogoNull()
            Me(Me.tableG_AnaErog.LogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsO11Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetO11Null()
            Me(Me.tableG_AnaErog.O11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssfsrNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.sfsrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsfsrNull()
            Me(Me.tableG_AnaErog.sfsrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isn21Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.n21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setn21Null()
            Me(Me.tableG_AnaErog.n21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPECNull() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.PECColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPECNull()
            Me(Me.tableG_AnaErog.PECColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isemai1Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.emai1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setemai1Null()
            Me(Me.tableG_AnaErog.emai1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsO12Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetO12Null()
            Me(Me.tableG_AnaErog.O12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsO13Null() As Boolean
            Return Me.IsNull(Me.tableG_AnaErog.O13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetO13Null()
            Me(Me.tableG_AnaErog.O13Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_AnaDP As Z_AnaDPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZ_AnaDP = CType(Me.Table,Z_AnaDPDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaDP.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_AnaDP.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Return CType(Me(Me.tableZ_AnaDP.CodDipendenteColumn),Integer)
            End Get
            Set
                Me(Me.tableZ_AnaDP.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Flst() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.FlstColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Flst' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.FlstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cogd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CogdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cogd' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CogdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nomd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.NomdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nomd' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.NomdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Indd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.InddColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Indd' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.InddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cmre() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CmreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cmre' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CmreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pvre() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.PvreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pvre' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.PvreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CapdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Capd' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CapdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Coco() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CocoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Coco' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CocoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Indd31() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Indd31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Indd31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Indd31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cmre31() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Cmre31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cmre31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Cmre31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pvre31() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Pvre31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pvre31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Pvre31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capd31() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Capd31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Capd31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Capd31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Coco31() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Coco31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Coco31' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Coco31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Inddap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.InddapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Inddap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.InddapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cmreap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CmreapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cmreap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CmreapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pvreap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.PvreapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pvreap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.PvreapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capdap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CapdapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Capdap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CapdapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cocoap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CocoapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cocoap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CocoapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Indd31ap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Indd31apColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Indd31ap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Indd31apColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cmre31ap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Cmre31apColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cmre31ap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Cmre31apColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pvre31ap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Pvre31apColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pvre31ap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Pvre31apColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Capd31ap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Capd31apColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Capd31ap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Capd31apColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Coco31ap() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Coco31apColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Coco31ap' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Coco31apColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cmre01as() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Cmre01asColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cmre01as' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Cmre01asColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pvre01as() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.Pvre01asColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pvre01as' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.Pvre01asColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
