Option Strict Off
Option Explicit On

Partial Public Class APWGEN_GF
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GF_AttivitaSvolteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nota() As String
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.NotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nota' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.NotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsPeriodo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.IsPeriodoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsPeriodo' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.IsPeriodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Periodo() As String
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.PeriodoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Periodo' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.PeriodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fatturato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.FatturatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fatturato' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.FatturatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FatturaNumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.FatturaNumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FatturaNumero' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.FatturaNumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FatturaData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.FatturaDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FatturaData' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.FatturaDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prezzo_Standard() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.Prezzo_StandardColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prezzo_Standard' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.Prezzo_StandardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prezzo_Listino() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.Prezzo_ListinoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prezzo_Listino' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.Prezzo_ListinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prezzo_Applicato() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGF_AttivitaSvolte.Prezzo_ApplicatoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prezzo_Applicato' in table 'GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.Prezzo_ApplicatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quantita() As Double
            Get
                Return CType(Me(Me.tableGF_AttivitaSvolte.QuantitaColumn),Double)
            End Get
            Set
                Me(Me.tableGF_AttivitaSvolte.QuantitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsNotaNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.NotaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetNotaNull()
            Me(Me.tableGF_AttivitaSvolte.NotaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIsPeriodoNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.IsPeriodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIsPeriodoNull()
            Me(Me.tableGF_AttivitaSvolte.IsPeriodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodoNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.PeriodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodoNull()
            Me(Me.tableGF_AttivitaSvolte.PeriodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFatturatoNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.FatturatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFatturatoNull()
            Me(Me.tableGF_AttivitaSvolte.FatturatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFatturaNumeroNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.FatturaNumeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFatturaNumeroNull()
            Me(Me.tableGF_AttivitaSvolte.FatturaNumeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFatturaDataNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.FatturaDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFatturaDataNull()
            Me(Me.tableGF_AttivitaSvolte.FatturaDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrezzo_StandardNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.Prezzo_StandardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrezzo_StandardNull()
            Me(Me.tableGF_AttivitaSvolte.Prezzo_StandardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrezzo_ListinoNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.Prezzo_ListinoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrezzo_ListinoNull()
            Me(Me.tableGF_AttivitaSvolte.Prezzo_ListinoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrezzo_ApplicatoNull() As Boolean
            Return Me.IsNull(Me.tableGF_AttivitaSvolte.Prezzo_ApplicatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrezzo_ApplicatoNull()
            Me(Me.tableGF_AttivitaSvolte.Prezzo_ApplicatoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class vw_GF_AttivitaSvolteRow
        Inherits Global.System.Data.DataRow
        
        Private tablevw_GF_AttivitaSvolte As vw_GF_AttivitaSvolteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevw_GF_AttivitaSvolte = CType(Me.Table,vw_GF_AttivitaSvolteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Utente() As String
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.UtenteColumn),String)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.UtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Erogante() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.EroganteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Erogante' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.EroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Inserimento() As Date
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.Data_InserimentoColumn),Date)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.Data_InserimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Periodo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.PeriodoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Periodo' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.PeriodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Nota() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.NotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nota' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.NotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Fatturato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.FatturatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fatturato' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.FatturatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property _N__Fattura() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte._N__FatturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N° Fattura' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte._N__FatturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Fattura() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.Data_FatturaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data Fattura' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.Data_FatturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdUtente() As Integer
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.IdUtenteColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.IdUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CodErogante() As Integer
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.CodEroganteColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.CodEroganteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Attivita() As String
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.AttivitaColumn),String)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsPeriodo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.IsPeriodoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsPeriodo' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.IsPeriodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prezzo_Standard() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.Prezzo_StandardColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prezzo_Standard' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.Prezzo_StandardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prezzo_Listino() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.Prezzo_ListinoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prezzo_Listino' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.Prezzo_ListinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Prezzo_Applicato() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.Prezzo_ApplicatoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prezzo_Applicato' in table 'vw_GF_AttivitaSvolte' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.Prezzo_ApplicatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totale() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.TotaleColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totale' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.TotaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SPeriodo() As String
            Get
                Try 
                    Return CType(Me(Me.tablevw_GF_AttivitaSvolte.SPeriodoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPeriodo' in table 'vw_GF_AttivitaSvolte' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.SPeriodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Quantità() As Double
            Get
                Return CType(Me(Me.tablevw_GF_AttivitaSvolte.QuantitàColumn),Double)
            End Get
            Set
                Me(Me.tablevw_GF_AttivitaSvolte.QuantitàColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEroganteNull() As Boolean
            Return Me.IsNull(Me.tablevw_GF_AttivitaSvolte.EroganteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEroganteNull()
            Me(Me.tablevw_GF_AttivitaSvolte.EroganteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPeriodoNull() As Boolean
            Return Me.IsNull(Me.tablevw_GF_AttivitaSvolte.PeriodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPeriodoNull()
            Me(Me.tablevw_GF_AttivitaSvolte.PeriodoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
