Partial Public Class AppGen
    Inherits Global.System.Data.DataSet
    
    Partial Public Class A_UtentiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdUtente() As Integer
            Get
                Return CType(Me(Me.tableA_Utenti.IdUtenteColumn),Integer)
            End Get
            Set
                Me(Me.tableA_Utenti.IdUtenteColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class A_AbilitazioniRow
        Inherits Global.System.Data.DataRow
        
        Private tableA_Abilitazioni As A_AbilitazioniDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableA_Abilitazioni = CType(Me.Table,A_AbilitazioniDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDProg() As Integer
            Get
                Return CType(Me(Me.tableA_Abilitazioni.IDProgColumn),Integer)
            End Get
            Set
                Me(Me.tableA_Abilitazioni.IDProgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nominativo() As String
            Get
                Try 
                    Return CType(Me(Me.tableA_Abilitazioni.NominativoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nominativo' nella tabella 'A_Abilitazioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableA_Abilitazioni.NominativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNominativoNull() As Boolean
            Return Me.IsNull(Me.tableA_Abilitazioni.NominativoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNominativoNull()
            Me(Me.tableA_Abilitazioni.NominativoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tipiTotRow
        Inherits Global.System.Data.DataRow
        
        Private tabletipiTot As tipiTotDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletipiTot = CType(Me.Table,tipiTotDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property valore() As String
            Get
                Try 
                    Return CType(Me(Me.tabletipiTot.valoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'valore' nella tabella 'tipiTot' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletipiTot.valoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsvaloreNull() As Boolean
            Return Me.IsNull(Me.tabletipiTot.valoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetvaloreNull()
            Me(Me.tabletipiTot.valoreColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class W_TmpStampaRow
        Inherits Global.System.Data.DataRow
        
        Private tableW_TmpStampa As W_TmpStampaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableW_TmpStampa = CType(Me.Table,W_TmpStampaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDUtente() As Integer
            Get
                Return CType(Me(Me.tableW_TmpStampa.IDUtenteColumn),Integer)
            End Get
            Set
                Me(Me.tableW_TmpStampa.IDUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IDRiga() As Long
            Get
                Return CType(Me(Me.tableW_TmpStampa.IDRigaColumn),Long)
            End Get
            Set
                Me(Me.tableW_TmpStampa.IDRigaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.CodEroganteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErogante' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodDipendente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.CodDipendenteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDipendente' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.CodDipendenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Pagina() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.PaginaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pagina' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.PaginaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modello() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.ModelloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Modello' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.ModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quadro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.QuadroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Quadro' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.QuadroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Livello1() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.Livello1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Livello1' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.Livello1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Livello2() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.Livello2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Livello2' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.Livello2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Livello3() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.Livello3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Livello3' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.Livello3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TipoOrdinamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TipoOrdinamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoOrdinamento' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TipoOrdinamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ordinamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.OrdinamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ordinamento' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.OrdinamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP001() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP001Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP001' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP002() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP002Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP002' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP003() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP003Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP003' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP004() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP004Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP004' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP005() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP005Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP005' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP006() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP006Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP006' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP007() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP007Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP007' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP008() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP008Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP008' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP009() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP009Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP009' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP010() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP010Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP010' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP011() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP011Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP011' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP012() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP012Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP012' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP013() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP013Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP013' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP014() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP014Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP014' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP015() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP015Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP015' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP016() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP016Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP016' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP017() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP017Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP017' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP017Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP018() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP018Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP018' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP018Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP019() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP019Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP019' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP019Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TMP020() As String
            Get
                Try 
                    Return CType(Me(Me.tableW_TmpStampa.TMP020Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP020' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableW_TmpStampa.TMP020Column) = value
            End Set
        End Property
        
    End Class
    
End Class
