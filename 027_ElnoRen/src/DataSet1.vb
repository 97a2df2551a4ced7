' Typed row classes for a DataSet subclass, each wrapping a System.Data.DataRow so callers read
' and write columns through typed properties instead of the untyped indexer. Each row class keeps
' a reference to its owning typed table, and every accessor uses that table's column objects to
' index the row. Getters cast the stored Object to the property type. Most getters turn a failed
' cast on DBNull into a StrongTypingException, while some let the InvalidCastException through.
' Paired IsXNull and SetXNull methods let callers test for or store DBNull, and callers are
' expected to test before reading a column that may be empty.
Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Partial Public Class Z_AnaDPRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Z_AnaDPRow reaches its columns through tableZ_AnaDP, the same cached typed-table pattern
        ''' the other row classes set in their constructors. DebuggerNonUserCode makes the debugger
        ''' step over these accessors, so a break on a failed read lands in the caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cofi() As String
            Get
                ' The cast is wrapped because CType of DBNull.Value to String raises
                ' InvalidCastException, which would hide which column was empty.
                Try
                    Return CType(Me(Me.tableZ_AnaDP.CofiColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' Example: for a row whose Cofi holds DBNull, IsCofiNull returns True and
                    ' reading Cofi throws StrongTypingException. The original InvalidCastException
                    ' is kept as the inner exception, and the Italian message names the column and
                    ' table.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The setter does no checks of its own, so any constraint defined on the
                ' DataColumn applies at this assignment and is raised from here.
                Me(Me.tableZ_AnaDP.CofiColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CogNom follows the same read pattern as Cofi: a DBNull value surfaces as
        ''' StrongTypingException, so call IsCogNomNull first when the column may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CogNom() As String
            Get
                Try
                    Return CType(Me(Me.tableZ_AnaDP.CogNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CogNom' nella tabella 'Z_AnaDP' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableZ_AnaDP.CogNomColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull inspects the stored value without casting it. This is the only way to probe
        ''' CodDipendente for DBNull without risking an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCodDipendenteNull() As Boolean
            Return Me.IsNull(Me.tableZ_AnaDP.CodDipendenteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCodDipendenteNull()
            ' Convert.DBNull is the DBNull.Value singleton. If the column does not allow DBNull,
            ' this assignment throws NoNullAllowedException instead of clearing the value.
            Me(Me.tableZ_AnaDP.CodDipendenteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCodDipNull() As Boolean
            ' This null check works the same way as IsCodDipendenteNull, but it reads the CodDip
            ' column of Z_AnaDP.
            Return Me.IsNull(Me.tableZ_AnaDP.CodDipColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCodDipNull()
            Me(Me.tableZ_AnaDP.CodDipColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsConoNull() As Boolean
            ' This checks the Cono column for DBNull without casting, so it can never raise a
            ' typing exception.
            Return Me.IsNull(Me.tableZ_AnaDP.ConoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetConoNull()
            Me(Me.tableZ_AnaDP.ConoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCofiNull() As Boolean
            ' Call this before reading Cofi. It returns True exactly in the case where the Cofi
            ' getter would throw StrongTypingException.
            Return Me.IsNull(Me.tableZ_AnaDP.CofiColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCofiNull()
            ' After this call, IsCofiNull returns True and reading Cofi throws until a string is
            ' assigned again.
            Me(Me.tableZ_AnaDP.CofiColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCogNomNull() As Boolean
            ' This check guards the CogNom getter, just as IsCofiNull guards Cofi.
            Return Me.IsNull(Me.tableZ_AnaDP.CogNomColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCogNomNull()
            Me(Me.tableZ_AnaDP.CogNomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class A_EtichettaCopieRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The row's owning table, cast once to its typed class so that each accessor can reach the
        ''' column objects directly.
        ''' </summary>
        Private tableA_EtichettaCopie As A_EtichettaCopieDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first because it attaches the row to its table.
            ' Me.Table has no value until it does.
            MyBase.New(rb)
            ' If the builder belongs to a table that is not an A_EtichettaCopieDataTable, this
            ' cast throws and the row is never created.
            Me.tableA_EtichettaCopie = CType(Me.Table, A_EtichettaCopieDataTable)
        End Sub

        ''' <summary>
        ''' IDUtente is read as an Integer. A DBNull value fails the cast and is reported as
        ''' StrongTypingException, so check IsIDUtenteNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDUtente() As Integer
            Get
                Try
                    Return CType(Me(Me.tableA_EtichettaCopie.IDUtenteColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUtente' nella tabella 'A_EtichettaCopie' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableA_EtichettaCopie.IDUtenteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CodErogante is an Integer here and in Z_TabDuplicheDettRow, but a Short in
        ''' G_AnaErogAlfaRow and G_AnaErogNumRow. Option Strict Off lets an Integer be assigned to
        ''' the Short property without a visible conversion. A value such as 40000 would then
        ''' overflow at run time, because Short holds -32768 to 32767.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property CodErogante() As Integer
            Get
                Try
                    Return CType(Me(Me.tableA_EtichettaCopie.CodEroganteColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodErogante' nella tabella 'A_EtichettaCopie' è DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableA_EtichettaCopie.CodEroganteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' TipoCopia is a String column. An empty column raises StrongTypingException, and
        ''' IsTipoCopiaNull is the matching check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TipoCopia() As String
            Get
                Try
                    Return CType(Me(Me.tableA_EtichettaCopie.TipoCopiaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoCopia' nella tabella 'A_EtichettaCopie' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableA_EtichettaCopie.TipoCopiaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataCopia has no Try and no IsNull or SetNull pair in this class. A DBNull value
        ''' therefore reaches the caller as a plain InvalidCastException, which the
        ''' StrongTypingException handling elsewhere will not catch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataCopia() As Date

            Get
                ' The stored value must already be a Date or something CType can convert to one.
                Return CType(Me(Me.tableA_EtichettaCopie.DataCopiaColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableA_EtichettaCopie.DataCopiaColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Versione uses the same pattern as the other String columns, with IsVersioneNull and
        ''' SetVersioneNull as its null helpers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
       Public Property Versione() As String
            Get
                Try
                    Return CType(Me(Me.tableA_EtichettaCopie.VersioneColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Versione' nella tabella 'A_EtichettaCopie' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableA_EtichettaCopie.VersioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Debr also appears in G_AnaErogAlfaRow. Each class indexes its own table's Debr column,
        ''' so the two are never shared.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Debr() As String
            Get
                Try
                    Return CType(Me(Me.tableA_EtichettaCopie.DebrColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Debr' nella tabella 'A_EtichettaCopie' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableA_EtichettaCopie.DebrColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Elaborati is a Boolean. The Boolean type cannot represent "unset", so a DBNull value
        ''' here raises StrongTypingException instead of returning False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Elaborati() As Boolean
            Get
                Try
                    ' An empty column does not read as False here. Callers that want False for an
                    ' empty column must test IsElaboratiNull and supply the default themselves.
                    Return CType(Me(Me.tableA_EtichettaCopie.ElaboratiColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Elaborati' nella tabella 'A_EtichettaCopie' è DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableA_EtichettaCopie.ElaboratiColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDUtenteNull() As Boolean
            ' This returns True for exactly the rows on which the IDUtente getter would throw.
            Return Me.IsNull(Me.tableA_EtichettaCopie.IDUtenteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDUtenteNull()
            ' Clearing IDUtente is subject to the column's AllowDBNull setting, like every
            ' SetXNull method.
            Me(Me.tableA_EtichettaCopie.IDUtenteColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCodEroganteNull() As Boolean
            ' Check this before reading CodErogante, whose getter throws StrongTypingException on
            ' DBNull.
            Return Me.IsNull(Me.tableA_EtichettaCopie.CodEroganteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCodEroganteNull()
            Me(Me.tableA_EtichettaCopie.CodEroganteColumn) = Global.System.Convert.DBNull
        End Sub


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTipoCopiaNull() As Boolean
            ' This guards the TipoCopia getter in the same way.
            Return Me.IsNull(Me.tableA_EtichettaCopie.TipoCopiaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTipoCopiaNull()
            Me(Me.tableA_EtichettaCopie.TipoCopiaColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
       Public Function IsVersioneNull() As Boolean
            ' This guards the Versione getter.
            Return Me.IsNull(Me.tableA_EtichettaCopie.VersioneColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVersioneNull()
            Me(Me.tableA_EtichettaCopie.VersioneColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDebrNull() As Boolean
            ' This guards the Debr getter of this table.
            Return Me.IsNull(Me.tableA_EtichettaCopie.DebrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDebrNull()
            Me(Me.tableA_EtichettaCopie.DebrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsElaboratiNull() As Boolean
            ' This is the only way to tell an empty Elaborati from True or False without
            ' triggering an exception.
            Return Me.IsNull(Me.tableA_EtichettaCopie.ElaboratiColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetElaboratiNull()
            ' After this call, Elaborati reads as an exception rather than a Boolean until a value
            ' is assigned again.
            Me(Me.tableA_EtichettaCopie.ElaboratiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' G_AnaErogAlfaRow pairs a nullable String column, Debr, with a Short CodErogante. The Short
    ''' getter has no DBNull handling and this class has no null helpers for it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class G_AnaErogAlfaRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' This is the typed owning table, set once in the constructor and used by every accessor
        ''' below.
        ''' </summary>
        Private tableG_AnaErogAlfa As G_AnaErogAlfaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' This cast succeeds only when the builder comes from a G_AnaErogAlfaDataTable.
            Me.tableG_AnaErogAlfa = CType(Me.Table, G_AnaErogAlfaDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Debr() As String
            Get
                Try
                    ' A DBNull Debr becomes StrongTypingException. Use IsDebrNull to test for it
                    ' first.
                    Return CType(Me(Me.tableG_AnaErogAlfa.DebrColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Debr' nella tabella 'G_AnaErogAlfa' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableG_AnaErogAlfa.DebrColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CodErogante has no Try. A DBNull value surfaces as InvalidCastException, and nothing in
        ''' this class tests this column for null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property CodErogante() As Short
            Get
                Return CType(Me(Me.tableG_AnaErogAlfa.CodEroganteColumn), Short)
            End Get
            Set(ByVal value As Short)
                ' The Short value is boxed into the row. Any type or constraint rule on the column
                ' is applied by the DataColumn at this point.
                Me(Me.tableG_AnaErogAlfa.CodEroganteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDebrNull() As Boolean
            ' This is the only null check in this class, and it covers Debr alone.
            Return Me.IsNull(Me.tableG_AnaErogAlfa.DebrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDebrNull()
            ' Storing DBNull in Debr makes the Debr getter throw until a string is assigned.
            Me(Me.tableG_AnaErogAlfa.DebrColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class G_AnaErogNumRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' This is the typed owning table, used to reach CodEroColumn and CodEroganteColumn.
        ''' </summary>
        Private tableG_AnaErogNum As G_AnaErogNumDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already attached the row, so Me.Table is valid here.
            Me.tableG_AnaErogNum = CType(Me.Table, G_AnaErogNumDataTable)
        End Sub

        ''' <summary>
        ''' CodEro holds a String code, while CodErogante holds a Short. Only CodEro has DBNull
        ''' handling and null helpers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CodEro() As String
            Get
                Try
                    Return CType(Me(Me.tableG_AnaErogNum.CodEroColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodEro' nella tabella 'G_AnaErogNum' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableG_AnaErogNum.CodEroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' CodErogante behaves as in G_AnaErogAlfaRow: there is no Try, so DBNull reaches the
        ''' caller as InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property CodErogante() As Short
            Get
                Return CType(Me(Me.tableG_AnaErogNum.CodEroganteColumn), Short)
            End Get
            Set(ByVal value As Short)
                Me(Me.tableG_AnaErogNum.CodEroganteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCodEroNull() As Boolean
            ' Test CodEro with this before reading it, to avoid StrongTypingException.
            Return Me.IsNull(Me.tableG_AnaErogNum.CodEroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCodEroNull()
            ' This clears CodEro and leaves CodErogante untouched.
            Me(Me.tableG_AnaErogNum.CodEroColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class for C_Anagrafica table
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class C_AnagraficaRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' This is the typed owning table for C_AnagraficaRow, cached once by the constructor.
        ''' </summary>
        Private tableC_Anagrafica As C_AnagraficaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' A builder from any other table type makes this cast throw, so no row is created.
            Me.tableC_Anagrafica = CType(Me.Table, C_AnagraficaDataTable)
        End Sub

        ''' <summary>
        ''' IDPercipiente has no Try and no null helper. It is read as an Integer, and a DBNull
        ''' value raises InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDPercipiente() As Integer
            Get
                Return CType(Me(Me.tableC_Anagrafica.IDPercipienteColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_Anagrafica.IDPercipienteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cono() As String
            Get
                Try
                    ' Cono, CodDip, Cofi and CogNom all share the wrapped-cast pattern and each
                    ' has an IsXNull and SetXNull pair below.
                    Return CType(Me(Me.tableC_Anagrafica.ConoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cono' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_Anagrafica.ConoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CodDip() As String
            Get
                Try
                    ' A DBNull CodDip raises StrongTypingException whose message names
                    ' C_Anagrafica, which keeps it distinct from the same-named column of Z_AnaDP.
                    Return CType(Me(Me.tableC_Anagrafica.CodDipColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodDip' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_Anagrafica.CodDipColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cofi() As String
            Get
                Try
                    ' Cofi here reads C_Anagrafica's column. It is independent of Z_AnaDPRow.Cofi
                    ' even though the accessor code is identical.
                    Return CType(Me(Me.tableC_Anagrafica.CofiColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cofi' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_Anagrafica.CofiColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CogNom() As String
            Get
                Try
                    ' An empty CogNom raises StrongTypingException, and IsCogNomNull is the
                    ' matching check.
                    Return CType(Me(Me.tableC_Anagrafica.CogNomColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CogNom' nella tabella 'C_Anagrafica' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_Anagrafica.CogNomColumn) = value
            End Set
        End Property


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsConoNull() As Boolean
            ' This returns True exactly when the Cono getter would throw.
            Return Me.IsNull(Me.tableC_Anagrafica.ConoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetConoNull()
            Me(Me.tableC_Anagrafica.ConoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCodDipNull() As Boolean
            ' Check this before reading CodDip.
            Return Me.IsNull(Me.tableC_Anagrafica.CodDipColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCodDipNull()
            Me(Me.tableC_Anagrafica.CodDipColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCofiNull() As Boolean
            ' Check this before reading Cofi on this table.
            Return Me.IsNull(Me.tableC_Anagrafica.CofiColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCofiNull()
            Me(Me.tableC_Anagrafica.CofiColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCogNomNull() As Boolean
            ' Check this before reading CogNom on this table.
            Return Me.IsNull(Me.tableC_Anagrafica.CogNomColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCogNomNull()
            ' If CogNom disallows DBNull, this throws NoNullAllowedException.
            Me(Me.tableC_Anagrafica.CogNomColumn) = Global.System.Convert.DBNull
        End Sub

    End Class


    ''' <summary>
    ''' Z_TabDuplicheDettRow exposes three Integer columns with no DBNull handling (CodErogante, ID
    ''' and Nuri), plus nullable Integer and String columns that each have an IsXNull and SetXNull
    ''' pair.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class Z_TabDuplicheDettRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' This is the typed owning table, set in the constructor and read by every accessor.
        ''' </summary>
        Private tableZ_TabDuplicheDett As Z_TabDuplicheDettDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The row must belong to a Z_TabDuplicheDettDataTable, or this cast throws.
            Me.tableZ_TabDuplicheDett = CType(Me.Table, Z_TabDuplicheDettDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CodErogante() As Integer
            Get
                ' There is no Try, so a DBNull CodErogante raises InvalidCastException, and this
                ' class offers no IsNull helper for it.
                Return CType(Me(Me.tableZ_TabDuplicheDett.CodEroganteColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableZ_TabDuplicheDett.CodEroganteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                ' ID is read the same way as CodErogante, with no DBNull handling.
                Return CType(Me(Me.tableZ_TabDuplicheDett.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableZ_TabDuplicheDett.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Nuri() As Integer
            Get
                ' Nuri is also read without DBNull handling, as an Integer.
                Return CType(Me(Me.tableZ_TabDuplicheDett.NuriColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableZ_TabDuplicheDett.NuriColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Tabella() As Integer
            Get
                Try
                    ' Tabella is a nullable Integer column. A DBNull value becomes
                    ' StrongTypingException, so test IsTabellaNull first.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.TabellaColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tabella' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableZ_TabDuplicheDett.TabellaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property D1() As String
            Get
                Try
                    ' D1, A1, D2 and A2 are String columns with identical handling. Each empty one
                    ' raises StrongTypingException naming its own column.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.D1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D1' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableZ_TabDuplicheDett.D1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property A1() As String
            Get
                Try
                    ' The A1 getter follows the same pattern as D1.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.A1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'A1' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableZ_TabDuplicheDett.A1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property D2() As String
            Get
                Try
                    ' The D2 getter follows the same pattern.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.D2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D2' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableZ_TabDuplicheDett.D2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property A2() As String
            Get
                Try
                    ' The A2 getter follows the same pattern.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.A2Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'A2' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableZ_TabDuplicheDett.A2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property No() As Integer
            Get
                Try
                    ' No is read as an Integer. The property name No is used as it stands, and
                    ' DBNull raises StrongTypingException.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.NoColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'No' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableZ_TabDuplicheDett.NoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Protette() As Integer
            Get
                Try
                    ' Protette is read as an Integer, not a Boolean. Callers compare numbers, and
                    ' an empty column raises StrongTypingException.
                    Return CType(Me(Me.tableZ_TabDuplicheDett.ProtetteColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Protette' nella tabella 'Z_TabDuplicheDett' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableZ_TabDuplicheDett.ProtetteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTabellaNull() As Boolean
            ' This returns True where the Tabella getter would throw.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.TabellaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTabellaNull()
            Me(Me.tableZ_TabDuplicheDett.TabellaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD1Null() As Boolean
            ' Test D1 with this before reading it.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.D1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD1Null()
            Me(Me.tableZ_TabDuplicheDett.D1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsA1Null() As Boolean
            ' Test A1 with this before reading it.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.A1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetA1Null()
            Me(Me.tableZ_TabDuplicheDett.A1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD2Null() As Boolean
            ' Test D2 with this before reading it.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.D2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD2Null()
            Me(Me.tableZ_TabDuplicheDett.D2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsA2Null() As Boolean
            ' Test A2 with this before reading it.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.A2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetA2Null()
            Me(Me.tableZ_TabDuplicheDett.A2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNoNull() As Boolean
            ' Test No with this before reading it.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.NoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNoNull()
            Me(Me.tableZ_TabDuplicheDett.NoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsProtetteNull() As Boolean
            ' Test Protette with this before reading it.
            Return Me.IsNull(Me.tableZ_TabDuplicheDett.ProtetteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetProtetteNull()
            ' Clearing Protette depends on the column allowing DBNull, like every SetXNull method
            ' here.
            Me(Me.tableZ_TabDuplicheDett.ProtetteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class Z_TabDuplicheRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Z_TabDuplicheRow caches its typed owning table in tableZ_TabDupliche, as the other row
        ''' classes do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' This cast requires the row's table to be a Z_TabDuplicheDataTable, or construction
            ' fails.
            Me.tableZ_TabDupliche = CType(Me.Table, Z_TabDuplicheDataTable)
        End Sub

    End Class

End Class
