Option Strict Off
Option Explicit On

Partial Public Class AppEro
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabFilialiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Csc1() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.Csc1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Csc1' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.Csc1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Coau() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CoauColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Coau' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CoauColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCin() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CCinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CCin' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CCinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sias() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.SiasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sias' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.SiasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mail() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.MailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Mail' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.MailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Vota() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.VotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vota' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.VotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gein() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.GeinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Gein' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.GeinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Maen() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.MaenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Maen' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.MaenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Caim() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CaimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Caim' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CaimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Csen() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CsenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Csen' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CsenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Inpd() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.InpdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Inpd' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.InpdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cofr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CofrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CofrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cclr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CclrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cclr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CclrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Colr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.ColrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Colr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.ColrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nolr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.NolrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nolr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.NolrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.SelrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Selr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.SelrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dnlr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.DnlrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Dnlr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.DnlrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cnlr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CnlrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cnlr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CnlrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pnlr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.PnlrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Pnlr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.PnlrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Inlr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.InlrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Inlr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.InlrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Crlr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CrlrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Crlr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CrlrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cplr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CplrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cplr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CplrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Prlr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.PrlrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Prlr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.PrlrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Telr() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.TelrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Telr' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.TelrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndiUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.IndiULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndiUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.IndiULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CoapUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CoapULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CoapUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CoapULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComuUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.ComuULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ComuUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.ComuULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.ProvULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ProvUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.ProvULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CComUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.CComULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CComUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.CComULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nTelUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.nTelULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nTelUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.nTelULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nFaxUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.nFaxULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'nFaxUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.nFaxULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property emaiUL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.emaiULColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'emaiUL' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.emaiULColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property boll() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.bollColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'boll' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.bollColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s40() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.s40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's40' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s48() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.s48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's48' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s49() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.s49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's49' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property s50() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.s50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 's50' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.s50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Vadf() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_TabFiliali.VadfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vadf' nella tabella 'Z_TabFiliali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_TabFiliali.VadfColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
