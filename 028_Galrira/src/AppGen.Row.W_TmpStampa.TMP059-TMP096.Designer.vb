Option Strict Off
Option Explicit On

Partial Public Class AppGen
    Inherits Global.System.Data.DataSet

    Partial Public Class W_TmpStampaRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP059() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP059Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP059' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP059Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP060() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP060Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP060' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP060Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP061() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP061Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP061' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP061Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP062() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP062Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP062' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP062Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP063() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP063Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP063' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP063Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP064() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP064Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP064' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP064Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP065() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP065Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP065' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP065Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP066() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP066Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP066' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP066Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP067() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP067Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP067' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP067Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP068() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP068Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP068' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP068Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP069() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP069Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP069' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP069Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP070() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP070Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP070' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP070Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP071() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP071Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP071' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP071Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP072() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP072Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP072' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP072Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP073() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP073Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP073' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP073Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP074() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP074Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP074' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP074Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP075() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP075Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP075' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP075Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP076() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP076Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP076' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP076Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP077() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP077Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP077' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP077Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP078() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP078Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP078' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP078Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP079() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP079Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP079' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP079Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP080() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP080Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP080' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP080Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP081() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP081Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP081' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP081Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP082() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP082Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP082' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP082Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP083() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP083Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP083' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP083Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP084() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP084Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP084' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP084Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP085() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP085Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP085' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP085Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP086() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP086Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP086' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP086Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP087() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP087Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP087' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP087Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP088() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP088Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP088' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP088Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP089() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP089Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP089' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP089Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP090() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP090Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP090' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP090Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP091() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP091Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP091' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP091Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP092() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP092Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP092' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP092Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP093() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP093Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP093' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP093Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP094() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP094Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP094' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP094Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP095() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP095Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP095' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP095Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property TMP096() As String
            Get
                Try
                    Return CType(Me(Me.tableW_TmpStampa.TMP096Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TMP096' nella tabella 'W_TmpStampa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableW_TmpStampa.TMP096Column) = value
            End Set
        End Property

    End Class

End Class
