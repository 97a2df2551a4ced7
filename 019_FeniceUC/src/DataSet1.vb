' Typed row classes for five tables of DataSet1 wrap System.Data.DataRow so that each column is
' read and written as a typed property instead of through the untyped indexer. Each row holds a
' reference to its owning typed table and resolves every column through it. Getters cast the
' stored object to the column's type. Where a getter has a Try, the InvalidCastException raised by
' a DBNull value is rethrown as a StrongTypingException that names the column and table. Paired
' IsXNull and SetXNull methods test for and write DBNull, so a caller that must not throw checks
' IsXNull before reading a nullable column.
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Returns the Flst cell unboxed as Boolean, so a cell holding True comes back as True. The
        ''' getter has no fallback value for a missing one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Flst() As Boolean
            Get
                ' CType of DBNull.Value to Boolean throws InvalidCastException. The Try exists so
                ' that this failure can be reported with the column and table attached.
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.FlstColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    ' Every InvalidCastException caught here gets the same message saying the
                    ' value is DBNull, whatever caused it. The original exception is kept as the
                    ' inner exception for diagnosis.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Flst' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the DataRow indexer lets DataRow convert the value to the
                ' column's DataType and record the change. On an attached row in the Unchanged
                ' state, the change moves RowState to Modified.
                Me(Me.tableZ_AnaDP.FlstColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads Cogd as String. In Visual Basic, CType(DBNull.Value, String) throws rather than
        ''' yielding an empty string, so a DBNull cell reaches the catch below instead of returning
        ''' "".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cogd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CogdColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The cast failure is wrapped in a StrongTypingException, so callers handle
                    ' one exception type for any null cell in this table's Try-guarded properties.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cogd' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assigns through the indexer; a caller that wants the cell empty uses SetCogdNull
                ' rather than this setter.
                Me(Me.tableZ_AnaDP.CogdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same cast-and-wrap pattern as Cogd, this time for the Nomd column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nomd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.NomdColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Reached when the Nomd cell holds DBNull, for example after SetNomdNull. The
                    ' cell stays DBNull until a new value is assigned.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nomd' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.NomdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads Cono from this table; the row classes below have their own Cono properties bound
        ''' to their own tables' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cono() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.ConoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cono' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                ' The column object comes from tableZ_AnaDP, so the value lands in this row's
                ' table even if another table has a column with the same name.
                Me(Me.tableZ_AnaDP.ConoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads column C as String with the same DBNull handling as the other string properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP.CColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CodErogante is read as Integer, and unlike the other properties in this class its getter
        ''' has no Try.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                ' A DBNull cell here makes CType throw a plain InvalidCastException, which a
                ' handler written for StrongTypingException will not catch. A stored 42 comes back
                ' as 42.
                Return CType(Me(Me.tableZ_AnaDP.CodEroganteColumn),Integer)
            End Get
            Set
                ' The setter takes an Integer, so only a whole number can be written through this
                ' property.
                Me(Me.tableZ_AnaDP.CodEroganteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataRow.IsNull(DataColumn) returns True when the Flst cell holds DBNull. Checking this
        ''' first avoids the exception thrown by the Flst getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlstNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.FlstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlstNull()
            ' Writes Convert.DBNull, the same object as DBNull.Value. From then on IsFlstNull
            ' returns True and reading Flst throws until a value is assigned.
            Me(Me.tableZ_AnaDP.FlstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCogdNull() As Boolean
            ' Returns True exactly when reading Cogd would fail because the cell is DBNull.
            Return Me.IsNull(Me.tableZ_AnaDP.CogdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCogdNull()
            ' Clears Cogd to DBNull; this is the way to store an empty Cogd cell through the typed
            ' interface.
            Me(Me.tableZ_AnaDP.CogdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNomdNull() As Boolean
            ' Null test for Nomd, paired with the Nomd getter.
            Return Me.IsNull(Me.tableZ_AnaDP.NomdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNomdNull()
            ' Sets Nomd to DBNull.
            Me(Me.tableZ_AnaDP.NomdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsConoNull() As Boolean
            ' Null test for this table's Cono column.
            Return Me.IsNull(Me.tableZ_AnaDP.ConoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetConoNull()
            ' Sets this table's Cono cell to DBNull.
            Me(Me.tableZ_AnaDP.ConoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCNull() As Boolean
            ' Null test for column C.
            Return Me.IsNull(Me.tableZ_AnaDP.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCNull()
            ' Sets column C to DBNull.
            Me(Me.tableZ_AnaDP.CColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class C_AnagraficaRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once at construction, is the source of every column object the
        ''' properties below use.
        ''' </summary>
        Private tableC_Anagrafica As C_AnagraficaDataTable
        
        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so rows are created by the table
        ''' (through NewRow or loading) rather than built directly by outside code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table must be a C_AnagraficaDataTable or this cast throws at construction time.
            ' Once it succeeds, every accessor can dereference the field.
            Me.tableC_Anagrafica = CType(Me.Table,C_AnagraficaDataTable)
        End Sub
        
        ''' <summary>
        ''' IDPercipiente is an Integer read guarded by a Try. A DBNull cell therefore yields a
        ''' StrongTypingException, in contrast to the unguarded Integer read of CodErogante above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDPercipiente() As Integer
            Get
                Try 
                    ' Unboxes the stored value to Integer; a cell holding 7 returns 7.
                    Return CType(Me(Me.tableC_Anagrafica.IDPercipienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPercipiente' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writes the Integer through the indexer, and DataRow records the change on the
                ' row.
                Me(Me.tableC_Anagrafica.IDPercipienteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads CodDip as String; the value is returned unchanged with no trimming or padding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDip() As String
            Get
                Try 
                    Return CType(Me(Me.tableC_Anagrafica.CodDipColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Reached for a DBNull CodDip cell; IsCodDipNull lets callers avoid it.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDip' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableC_Anagrafica.CodDipColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads Cono from C_Anagrafica's own column object, separate from the Cono columns of the
        ''' other tables.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cono() As String
            Get
                Try 
                    Return CType(Me(Me.tableC_Anagrafica.ConoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cono' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableC_Anagrafica.ConoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads Cofi as String with the same wrap-on-cast-failure rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cofi() As String
            Get
                Try 
                    Return CType(Me(Me.tableC_Anagrafica.CofiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableC_Anagrafica.CofiColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads CogNom as String; the string is passed through as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CogNom() As String
            Get
                Try 
                    Return CType(Me(Me.tableC_Anagrafica.CogNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Reached when CogNom holds DBNull, for example after SetCogNomNull.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CogNom' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableC_Anagrafica.CogNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIDPercipienteNull() As Boolean
            ' Null test for IDPercipiente, to be used before reading the Integer property.
            Return Me.IsNull(Me.tableC_Anagrafica.IDPercipienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIDPercipienteNull()
            ' Stores DBNull in IDPercipiente, which has no Integer value that could stand for
            ' empty.
            Me(Me.tableC_Anagrafica.IDPercipienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodDipNull() As Boolean
            ' Null test for CodDip.
            Return Me.IsNull(Me.tableC_Anagrafica.CodDipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodDipNull()
            ' Sets CodDip to DBNull.
            Me(Me.tableC_Anagrafica.CodDipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsConoNull() As Boolean
            ' Null test for Cono in C_Anagrafica.
            Return Me.IsNull(Me.tableC_Anagrafica.ConoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetConoNull()
            ' Sets Cono in C_Anagrafica to DBNull.
            Me(Me.tableC_Anagrafica.ConoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCofiNull() As Boolean
            ' Null test for Cofi.
            Return Me.IsNull(Me.tableC_Anagrafica.CofiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCofiNull()
            ' Sets Cofi to DBNull.
            Me(Me.tableC_Anagrafica.CofiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCogNomNull() As Boolean
            ' Null test for CogNom.
            Return Me.IsNull(Me.tableC_Anagrafica.CogNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCogNomNull()
            ' Sets CogNom to DBNull.
            Me(Me.tableC_Anagrafica.CogNomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class MOD_CURow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed MOD_CU table that this row belongs to, used to look up CodFisc, C and Valore.
        ''' </summary>
        Private tableMOD_CU As MOD_CUDataTable
        
        ''' <summary>
        ''' Only the table creates these rows, passing the DataRowBuilder it receives from
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties the row to MOD_CUDataTable and throws if the owning table is of any
            ' other type.
            Me.tableMOD_CU = CType(Me.Table,MOD_CUDataTable)
        End Sub
        
        ''' <summary>
        ''' Reads CodFisc as String, wrapping a DBNull cast failure in StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodFisc() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOD_CU.CodFiscColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodFisc' nella tabella 'MOD_CU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOD_CU.CodFiscColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads this table's C column, using tableMOD_CU's column object rather than the one in
        ''' Z_AnaDP.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property C() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOD_CU.CColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C' nella tabella 'MOD_CU' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOD_CU.CColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Valore is typed String here, so whatever text is stored comes back as text and no
        ''' numeric conversion happens in this accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Valore() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOD_CU.ValoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Thrown when Valore is DBNull; check IsValoreNull first when a missing value
                    ' is acceptable.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Valore' nella tabella 'MOD_CU' è DBNull.", e)
                End Try
            End Get
            Set
                ' The assigned string is stored as given, and an empty string "" is a value, not
                ' DBNull.
                Me(Me.tableMOD_CU.ValoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodFiscNull() As Boolean
            ' Null test for CodFisc.
            Return Me.IsNull(Me.tableMOD_CU.CodFiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodFiscNull()
            ' Sets CodFisc to DBNull.
            Me(Me.tableMOD_CU.CodFiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCNull() As Boolean
            ' Null test for C in MOD_CU.
            Return Me.IsNull(Me.tableMOD_CU.CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCNull()
            ' Sets C in MOD_CU to DBNull.
            Me(Me.tableMOD_CU.CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsValoreNull() As Boolean
            ' Null test for Valore.
            Return Me.IsNull(Me.tableMOD_CU.ValoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetValoreNull()
            ' Sets Valore to DBNull, which is distinct from assigning an empty string.
            Me(Me.tableMOD_CU.ValoreColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class Z_AnaDP2Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The typed Z_AnaDP2 table, whose column set differs from Z_AnaDP's.
        ''' </summary>
        Private tableZ_AnaDP2 As Z_AnaDP2DataTable
        
        ''' <summary>
        ''' The table builds these rows through a DataRowBuilder; the Friend access keeps
        ''' construction inside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast must yield a Z_AnaDP2DataTable; the properties below dereference this field
            ' without checking it.
            Me.tableZ_AnaDP2 = CType(Me.Table,Z_AnaDP2DataTable)
        End Sub
        
        ''' <summary>
        ''' CodDipendente is an Integer column distinct from the String column CodDip below. Both
        ''' exist on this row, so the two must not be confused.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Try 
                    ' A stored 15 unboxes to 15. A DBNull cell throws inside the Try and is
                    ' rewrapped below.
                    Return CType(Me(Me.tableZ_AnaDP2.CodDipendenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDipendente' nella tabella 'Z_AnaDP2' è DBNull.", e)
                End Try
            End Get
            Set
                ' Only Integer values can be written here. To empty the cell, use
                ' SetCodDipendenteNull.
                Me(Me.tableZ_AnaDP2.CodDipendenteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CodDip is read as String, in the same way as CodDip in C_Anagrafica but from this
        ''' table's own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDip() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP2.CodDipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDip' nella tabella 'Z_AnaDP2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP2.CodDipColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads Cono from Z_AnaDP2's column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cono() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP2.ConoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cono' nella tabella 'Z_AnaDP2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP2.ConoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads Cofi as String with the same DBNull wrapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cofi() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP2.CofiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'Z_AnaDP2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP2.CofiColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads CogNom as String; a DBNull cell raises StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CogNom() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_AnaDP2.CogNomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CogNom' nella tabella 'Z_AnaDP2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_AnaDP2.CogNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodDipendenteNull() As Boolean
            ' Null test for the Integer CodDipendente column.
            Return Me.IsNull(Me.tableZ_AnaDP2.CodDipendenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodDipendenteNull()
            ' Sets CodDipendente to DBNull.
            Me(Me.tableZ_AnaDP2.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCodDipNull() As Boolean
            ' Null test for CodDip.
            Return Me.IsNull(Me.tableZ_AnaDP2.CodDipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCodDipNull()
            ' Sets CodDip to DBNull.
            Me(Me.tableZ_AnaDP2.CodDipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsConoNull() As Boolean
            ' Null test for Cono in Z_AnaDP2.
            Return Me.IsNull(Me.tableZ_AnaDP2.ConoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetConoNull()
            ' Sets Cono in Z_AnaDP2 to DBNull.
            Me(Me.tableZ_AnaDP2.ConoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCofiNull() As Boolean
            ' Null test for Cofi.
            Return Me.IsNull(Me.tableZ_AnaDP2.CofiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCofiNull()
            ' Sets Cofi to DBNull.
            Me(Me.tableZ_AnaDP2.CofiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCogNomNull() As Boolean
            ' Null test for CogNom.
            Return Me.IsNull(Me.tableZ_AnaDP2.CogNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCogNomNull()
            ' Sets CogNom to DBNull.
            Me(Me.tableZ_AnaDP2.CogNomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw_C_Anagrafica_ParcelleRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' As with the other row classes, the table constructs the row from a DataRowBuilder and
        ''' the row stores the typed table for its accessors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast to vw_C_Anagrafica_ParcelleDataTable throws if the row belongs to another
            ' table type. The resulting field is used by IDPercipiente below.
            Me.tablevw_C_Anagrafica_Parcelle = CType(Me.Table,vw_C_Anagrafica_ParcelleDataTable)
        End Sub
        
        ''' <summary>
        ''' Reads IDPercipiente as Integer from this table, guarded by a Try like C_Anagrafica's
        ''' property of the same name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDPercipiente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevw_C_Anagrafica_Parcelle.IDPercipienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message literal is split with & and a line continuation, so at run time
                    ' the text contains the table name without a break.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPercipiente' nella tabella 'vw_C_Anagrafica_Parcell"& _ 
                            "e' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writes IDPercipiente through this table's column object. Reading it back returns
                ' the same Integer.
                Me(Me.tablevw_C_Anagrafica_Parcelle.IDPercipienteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
