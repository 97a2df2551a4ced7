Option Strict Off
Option Explicit On

Partial Public Class AppEro2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_TabINAILDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_TabINAILRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND51Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND52
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND53Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND53
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND54Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND54
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND55Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND55
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND56Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND56
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND57Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND57
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND58Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND58
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND59Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND59
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND60Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND60
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND61Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND62Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND62
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND63Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND63
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND64Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND64
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND65Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND66Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND66
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND67Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND67
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND68Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND68
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND69Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND69
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ND70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnND70
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL00Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AL15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAL15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TX17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTX17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_TabINAILRow
            Get
                Return CType(Me.Rows(index),Z_TabINAILRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddZ_TabINAILRow(ByVal row As Z_TabINAILRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddZ_TabINAILRow( _
                    ByVal CodErogante As Integer,  _
                    ByVal Codice As Integer,  _
                    ByVal DT00 As String,  _
                    ByVal DT01 As String,  _
                    ByVal ND00 As Decimal,  _
                    ByVal ND01 As Decimal,  _
                    ByVal ND02 As Decimal,  _
                    ByVal ND03 As Decimal,  _
                    ByVal ND04 As Decimal,  _
                    ByVal ND05 As Decimal,  _
                    ByVal ND06 As Decimal,  _
                    ByVal ND07 As Decimal,  _
                    ByVal ND08 As Decimal,  _
                    ByVal ND09 As Decimal,  _
                    ByVal ND10 As Decimal,  _
                    ByVal ND11 As Decimal,  _
                    ByVal ND12 As Decimal,  _
                    ByVal ND13 As Decimal,  _
                    ByVal ND14 As Decimal,  _
                    ByVal ND15 As Decimal,  _
                    ByVal ND16 As Decimal,  _
                    ByVal ND17 As Decimal,  _
                    ByVal ND18 As Decimal,  _
                    ByVal ND19 As Decimal,  _
                    ByVal ND20 As Decimal,  _
                    ByVal ND21 As Decimal,  _
                    ByVal ND22 As Decimal,  _
                    ByVal ND23 As Decimal,  _
                    ByVal ND24 As Decimal,  _
                    ByVal ND25 As Decimal,  _
                    ByVal ND26 As Decimal,  _
                    ByVal ND27 As Decimal,  _
                    ByVal ND28 As Decimal,  _
                    ByVal ND29 As Decimal,  _
                    ByVal ND30 As Decimal,  _
                    ByVal ND31 As Decimal,  _
                    ByVal ND32 As Decimal,  _
                    ByVal ND33 As Decimal,  _
                    ByVal ND34 As Decimal,  _
                    ByVal ND35 As Decimal,  _
                    ByVal ND36 As Decimal,  _
                    ByVal ND37 As Decimal,  _
                    ByVal ND38 As Decimal,  _
                    ByVal ND39 As Decimal,  _
                    ByVal ND40 As Decimal,  _
                    ByVal ND41 As Decimal,  _
                    ByVal ND42 As Decimal,  _
                    ByVal ND43 As Decimal,  _
                    ByVal ND44 As Decimal,  _
                    ByVal ND45 As Decimal,  _
                    ByVal ND46 As Decimal,  _
                    ByVal ND47 As Decimal,  _
                    ByVal ND48 As Decimal,  _
                    ByVal ND49 As Decimal,  _
                    ByVal ND50 As Decimal,  _
                    ByVal ND51 As Decimal,  _
                    ByVal ND52 As Decimal,  _
                    ByVal ND53 As Decimal,  _
                    ByVal ND54 As Decimal,  _
                    ByVal ND55 As Decimal,  _
                    ByVal ND56 As Decimal,  _
                    ByVal ND57 As Decimal,  _
                    ByVal ND58 As Decimal,  _
                    ByVal ND59 As Decimal,  _
                    ByVal ND60 As Decimal,  _
                    ByVal ND61 As Decimal,  _
                    ByVal ND62 As Decimal,  _
                    ByVal ND63 As Decimal,  _
                    ByVal ND64 As Decimal,  _
                    ByVal ND65 As Decimal,  _
                    ByVal ND66 As Decimal,  _
                    ByVal ND67 As Decimal,  _
                    ByVal ND68 As Decimal,  _
                    ByVal ND69 As Decimal,  _
                    ByVal ND70 As Decimal,  _
                    ByVal AL00 As Single,  _
                    ByVal AL01 As Single,  _
                    ByVal AL02 As Single,  _
                    ByVal AL03 As Single,  _
                    ByVal AL04 As Single,  _
                    ByVal AL05 As Single,  _
                    ByVal AL06 As Single,  _
                    ByVal AL07 As Single,  _
                    ByVal AL08 As Single,  _
                    ByVal AL09 As Single,  _
                    ByVal AL10 As Single,  _
                    ByVal AL11 As Single,  _
                    ByVal AL12 As Single,  _
                    ByVal AL13 As Single,  _
                    ByVal AL14 As Single,  _
                    ByVal AL15 As Single,  _
                    ByVal TX03 As String,  _
                    ByVal TX04 As String,  _
                    ByVal TX05 As String,  _
                    ByVal TX06 As String,  _
                    ByVal TX07 As String,  _
                    ByVal TX08 As String,  _
                    ByVal TX09 As String,  _
                    ByVal TX10 As String,  _
                    ByVal TX11 As String,  _
                    ByVal TX12 As String,  _
                    ByVal TX13 As String,  _
                    ByVal TX14 As String,  _
                    ByVal TX15 As String,  _
                    ByVal TX16 As String,  _
                    ByVal TX17 As String) As Z_TabINAILRow
            Dim rowZ_TabINAILRow As Z_TabINAILRow = CType(Me.NewRow,Z_TabINAILRow)
            Dim columnValuesArray() As Object = New Object() {CodErogante, Codice, DT00, DT01, ND00, ND01, ND02, ND03, ND04, ND05, ND06, ND07, ND08, ND09, ND10, ND11, ND12, ND13, ND14, ND15, ND16, ND17, ND18, ND19, ND20, ND21, ND22, ND23, ND24, ND25, ND26, ND27, ND28, ND29, ND30, ND31, ND32, ND33, ND34, ND35, ND36, ND37, ND38, ND39, ND40, ND41, ND42, ND43, ND44, ND45, ND46, ND47, ND48, ND49, ND50, ND51, ND52, ND53, ND54, ND55, ND56, ND57, ND58, ND59, ND60, ND61, ND62, ND63, ND64, ND65, ND66, ND67, ND68, ND69, ND70, AL00, AL01, AL02, AL03, AL04, AL05, AL06, AL07, AL08, AL09, AL10, AL11, AL12, AL13, AL14, AL15, TX03, TX04, TX05, TX06, TX07, TX08, TX09, TX10, TX11, TX12, TX13, TX14, TX15, TX16, TX17}
            rowZ_TabINAILRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_TabINAILRow)
            Return rowZ_TabINAILRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodEroganteCodice(ByVal CodErogante As Integer, ByVal Codice As Integer) As Z_TabINAILRow
            Return CType(Me.Rows.Find(New Object() {CodErogante, Codice}),Z_TabINAILRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_TabINAILDataTable = CType(MyBase.Clone,Z_TabINAILDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
