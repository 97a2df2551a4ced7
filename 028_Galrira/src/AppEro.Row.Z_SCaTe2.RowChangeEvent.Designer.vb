Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Z_SCaTe2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Inib() As Integer
            Get
                Try 
                    ' A DBNull cell makes this cast throw InvalidCastException, and the catch
                    ' turns it into StrongTypingException. Call IsInibNull first when the column
                    ' may be empty.
                    Return CType(Me(Me.tableZ_SCaTe2.InibColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The catch wraps every InvalidCastException from the cast, not only the
                    ' DBNull case the Italian message names. Exceptions of any other type pass
                    ' through unwrapped.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Inib' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                ' The value goes to the DataRow indexer, which raises the column-change events. An
                ' unchanged row that is already in its table becomes Modified.
                Me(Me.tableZ_SCaTe2.InibColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Stdc() As Boolean
            Get
                Try 
                    ' An empty flag is not read as False; it throws. Test IsStdcNull before
                    ' reading when the cell may be DBNull.
                    Return CType(Me(Me.tableZ_SCaTe2.StdcColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stdc' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning False stores a real value, so IsStdcNull returns False afterwards.
                ' Only SetStdcNull empties the cell again.
                Me(Me.tableZ_SCaTe2.StdcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prot() As Boolean
            Get
                Try 
                    ' The DBNull rule is the same as for Stdc. A cleared Prot flag throws instead
                    ' of reading as False.
                    Return CType(Me(Me.tableZ_SCaTe2.ProtColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Prot' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.ProtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STCe() As Boolean
            Get
                Try 
                    ' A DBNull STCe cell raises StrongTypingException rather than yielding a
                    ' default Boolean.
                    Return CType(Me(Me.tableZ_SCaTe2.STCeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STCe' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.STCeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property STBo() As Boolean
            Get
                Try 
                    ' A DBNull STBo cell raises StrongTypingException rather than yielding a
                    ' default Boolean.
                    Return CType(Me(Me.tableZ_SCaTe2.STBoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STBo' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.STBoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modificata() As Date
            Get
                Try 
                    ' A missing modification date throws instead of returning the default Date.
                    ' Guard with IsModificataNull.
                    Return CType(Me(Me.tableZ_SCaTe2.ModificataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Modificata' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writing the audit date does not touch Utente, T_Modifica or Origine. Each field
                ' has to be set on its own.
                Me(Me.tableZ_SCaTe2.ModificataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Utente() As String
            Get
                Try 
                    ' CType on DBNull throws here rather than giving Nothing or an empty string.
                    ' An unset user and an empty user name can therefore be told apart only
                    ' through IsUtenteNull.
                    Return CType(Me(Me.tableZ_SCaTe2.UtenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Utente' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.UtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T_Modifica() As Byte
            Get
                Try 
                    ' A Byte holds 0 to 255. Only InvalidCastException is wrapped, so any other
                    ' failure from the cast surfaces unchanged.
                    Return CType(Me(Me.tableZ_SCaTe2.T_ModificaColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'T_Modifica' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                ' Because the property type is Byte, a caller holding a wider integer must narrow
                ' it before assigning. With Option Strict Off, an implicit narrowing of an
                ' out-of-range value fails at the call site.
                Me(Me.tableZ_SCaTe2.T_ModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Origine() As Short
            Get
                Try 
                    ' A Short holds -32768 to 32767. DBNull raises StrongTypingException, as for
                    ' the other getters.
                    Return CType(Me(Me.tableZ_SCaTe2.OrigineColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Origine' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.OrigineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Protezione() As String
            Get
                Try 
                    ' A DBNull Protezione raises StrongTypingException. An empty string is a
                    ' stored value and is returned as is.
                    Return CType(Me(Me.tableZ_SCaTe2.ProtezioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Protezione' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.ProtezioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Annotazioni() As String
            Get
                Try 
                    ' A DBNull Annotazioni raises StrongTypingException; guard with
                    ' IsAnnotazioniNull when the notes may be absent.
                    Return CType(Me(Me.tableZ_SCaTe2.AnnotazioniColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Annotazioni' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.AnnotazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Istruzioni() As String
            Get
                Try 
                    ' A DBNull Istruzioni raises StrongTypingException; guard with
                    ' IsIstruzioniNull when the instructions may be absent.
                    Return CType(Me(Me.tableZ_SCaTe2.IstruzioniColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Istruzioni' nella tabella 'Z_SCaTe2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_SCaTe2.IstruzioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDevoNull() As Boolean
            ' IsNull returns True only for DBNull and never throws, unlike reading a cell through
            ' a typed getter.
            Return Me.IsNull(Me.tableZ_SCaTe2.DevoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDevoNull()
            ' Convert.DBNull is the same object as DBNull.Value. A column with AllowDBNull set to
            ' False rejects it.
            Me(Me.tableZ_SCaTe2.DevoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTipoNull() As Boolean
            ' This check reports only DBNull. A stored zero, False or empty string counts as a
            ' value.
            Return Me.IsNull(Me.tableZ_SCaTe2.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTipoNull()
            ' Clearing raises the same column-change events as a normal assignment and can move
            ' the row to Modified.
            Me(Me.tableZ_SCaTe2.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsINPSNull() As Boolean
            ' This is a cheap check that does not throw, so it can run before any conversion of
            ' the INPS cell.
            Return Me.IsNull(Me.tableZ_SCaTe2.INPSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetINPSNull()
            ' The INPS cell is emptied in place, and the previous value stays available only
            ' through the row's Original version.
            Me(Me.tableZ_SCaTe2.INPSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIRPENull() As Boolean
            ' This reports only DBNull for the IRPE cell. A zero amount is a value, not null.
            Return Me.IsNull(Me.tableZ_SCaTe2.IRPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIRPENull()
            ' Clearing IRPE marks the row changed the same way a normal write does.
            Me(Me.tableZ_SCaTe2.IRPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTFRANull() As Boolean
            ' This reports only DBNull for the TFRA cell.
            Return Me.IsNull(Me.tableZ_SCaTe2.TFRAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTFRANull()
            ' The TFRA cell is emptied in place. The row's AllowDBNull rules for this column still
            ' apply.
            Me(Me.tableZ_SCaTe2.TFRAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD201Null() As Boolean
            ' D201 through D210 are ten separate columns, each with its own null check. Testing
            ' one says nothing about the others.
            Return Me.IsNull(Me.tableZ_SCaTe2.D201Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD201Null()
            ' Only D201 is cleared; the other D2xx cells keep their values.
            Me(Me.tableZ_SCaTe2.D201Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD202Null() As Boolean
            ' This reports only DBNull for D202.
            Return Me.IsNull(Me.tableZ_SCaTe2.D202Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD202Null()
            ' Only D202 is cleared.
            Me(Me.tableZ_SCaTe2.D202Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD203Null() As Boolean
            ' This reports only DBNull for D203.
            Return Me.IsNull(Me.tableZ_SCaTe2.D203Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD203Null()
            ' Only D203 is cleared.
            Me(Me.tableZ_SCaTe2.D203Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD204Null() As Boolean
            ' This reports only DBNull for D204.
            Return Me.IsNull(Me.tableZ_SCaTe2.D204Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD204Null()
            ' Only D204 is cleared.
            Me(Me.tableZ_SCaTe2.D204Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD205Null() As Boolean
            ' This reports only DBNull for D205.
            Return Me.IsNull(Me.tableZ_SCaTe2.D205Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD205Null()
            ' Only D205 is cleared.
            Me(Me.tableZ_SCaTe2.D205Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD206Null() As Boolean
            ' This reports only DBNull for D206.
            Return Me.IsNull(Me.tableZ_SCaTe2.D206Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD206Null()
            ' Only D206 is cleared.
            Me(Me.tableZ_SCaTe2.D206Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD207Null() As Boolean
            ' This reports only DBNull for D207.
            Return Me.IsNull(Me.tableZ_SCaTe2.D207Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD207Null()
            ' Only D207 is cleared.
            Me(Me.tableZ_SCaTe2.D207Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD208Null() As Boolean
            ' This reports only DBNull for D208.
            Return Me.IsNull(Me.tableZ_SCaTe2.D208Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD208Null()
            ' Only D208 is cleared.
            Me(Me.tableZ_SCaTe2.D208Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD209Null() As Boolean
            ' This reports only DBNull for D209.
            Return Me.IsNull(Me.tableZ_SCaTe2.D209Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD209Null()
            ' Only D209 is cleared.
            Me(Me.tableZ_SCaTe2.D209Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsD210Null() As Boolean
            ' This reports only DBNull for D210.
            Return Me.IsNull(Me.tableZ_SCaTe2.D210Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetD210Null()
            ' Only D210 is cleared.
            Me(Me.tableZ_SCaTe2.D210Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQualNull() As Boolean
            ' This reports only DBNull for Qual.
            Return Me.IsNull(Me.tableZ_SCaTe2.QualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQualNull()
            Me(Me.tableZ_SCaTe2.QualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsInibNull() As Boolean
            ' Call this before reading Inib. When it returns True, the Inib getter throws
            ' StrongTypingException.
            Return Me.IsNull(Me.tableZ_SCaTe2.InibColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetInibNull()
            ' After this, reading Inib throws until a new Integer is assigned.
            Me(Me.tableZ_SCaTe2.InibColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStdcNull() As Boolean
            ' Call this before reading Stdc. When it returns True, the Stdc getter throws.
            Return Me.IsNull(Me.tableZ_SCaTe2.StdcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStdcNull()
            ' This leaves the flag in a third state that is neither True nor False.
            Me(Me.tableZ_SCaTe2.StdcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProtNull() As Boolean
            ' Call this before reading Prot when the flag may be unset.
            Return Me.IsNull(Me.tableZ_SCaTe2.ProtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProtNull()
            ' Like Stdc, this puts the flag in a third, unset state.
            Me(Me.tableZ_SCaTe2.ProtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSTCeNull() As Boolean
            ' Call this before reading STCe when the flag may be unset.
            Return Me.IsNull(Me.tableZ_SCaTe2.STCeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSTCeNull()
            Me(Me.tableZ_SCaTe2.STCeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSTBoNull() As Boolean
            ' Call this before reading STBo when the flag may be unset.
            Return Me.IsNull(Me.tableZ_SCaTe2.STBoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSTBoNull()
            Me(Me.tableZ_SCaTe2.STBoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModificataNull() As Boolean
            ' Call this before reading Modificata. A True result means no audit date is stored.
            Return Me.IsNull(Me.tableZ_SCaTe2.ModificataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModificataNull()
            ' After this, reading Modificata throws until a new Date is assigned.
            Me(Me.tableZ_SCaTe2.ModificataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUtenteNull() As Boolean
            ' Call this before reading Utente; it distinguishes a missing user from an empty name.
            Return Me.IsNull(Me.tableZ_SCaTe2.UtenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUtenteNull()
            Me(Me.tableZ_SCaTe2.UtenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsT_ModificaNull() As Boolean
            ' Call this before reading T_Modifica when the cell may be empty.
            Return Me.IsNull(Me.tableZ_SCaTe2.T_ModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetT_ModificaNull()
            Me(Me.tableZ_SCaTe2.T_ModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrigineNull() As Boolean
            ' Call this before reading Origine when the cell may be empty.
            Return Me.IsNull(Me.tableZ_SCaTe2.OrigineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrigineNull()
            Me(Me.tableZ_SCaTe2.OrigineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProtezioneNull() As Boolean
            ' Call this before reading Protezione. An empty string is not null.
            Return Me.IsNull(Me.tableZ_SCaTe2.ProtezioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProtezioneNull()
            Me(Me.tableZ_SCaTe2.ProtezioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAnnotazioniNull() As Boolean
            ' Call this before reading Annotazioni. An empty string is not null.
            Return Me.IsNull(Me.tableZ_SCaTe2.AnnotazioniColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAnnotazioniNull()
            Me(Me.tableZ_SCaTe2.AnnotazioniColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIstruzioniNull() As Boolean
            ' Call this before reading Istruzioni. An empty string is not null.
            Return Me.IsNull(Me.tableZ_SCaTe2.IstruzioniColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIstruzioniNull()
            Me(Me.tableZ_SCaTe2.IstruzioniColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class G_AnaErogRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and the action are fixed at construction. The class exposes no setters, so
        ''' handlers cannot replace them.
        ''' </summary>
        Private eventRow As G_AnaErogRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As G_AnaErogRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row is stored as given, without a check for Nothing.
            Me.eventRow = row
            ' The action records which DataRowAction triggered the event, for example Add, Change
            ' or Delete.
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As G_AnaErogRow
            Get
                ' This returns the same row instance the event was raised for, so changes made
                ' through it affect the table.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Partial Public Class Z_SCaTe1RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' As with G_AnaErogRowChangeEvent, the row is fixed at construction and has no setter.
        ''' </summary>
        Private eventRow As Z_SCaTe1Row
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Z_SCaTe1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' The row is stored as given, without a check for Nothing.
            Me.eventRow = row
            ' The action is kept as passed in, so handlers see the exact DataRowAction value that
            ' was supplied.
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Z_SCaTe1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
    End Class
    
End Class
