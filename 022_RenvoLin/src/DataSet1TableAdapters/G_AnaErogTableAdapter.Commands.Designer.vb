Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class G_AnaErogTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.APWCUDConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        CodErogante, UtBl, PiCf, Rags, Debr, Ragn, Reno, Sess, Dnas, Cona" & _
                ", Prna, Ntel, Nfax, Emai, Indi, Coap, Comu, Prov, Indl, Capl, Coml, Prol, Indf, C" & _
                "apf, Comf, Prof, Cofr, Cclr, Colr, Nolr, Selr, Dnlr, Cnlr, Pnlr, Inlr, Crlr, Cpl" & _
                "r, Prlr, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Telr, Nagi, Tiat, Main, Csc1, Coau, Dmq" & _
                "i, Sein, Csap, Cois, Stdm, Fila, Csin, Mail, Piva, Dces, Rara, Rcts, Scoi, Boll, " & _
                "Azcr, Azdi, Azpr, Azco, Azca, Ct15, Crim, Inas, Iacc, Iacp, Maen, Caim, Foso, Cse" & _
                "n, Nudi, CDP1, CDP2, CDP3, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         CDP4, CDP5, CDP6, CDP7, CDP8" & _
                ", CDP9, CDP10, CDP11, CDP12, CDP13, CDP14, CDP15, CDP16, CDP17, Fiel, Cfsi, Vasl," & _
                " Atti, Stat, Cong, Situ, Crut, Imcr, Expr, M7701, M7702, Cfit, Niac, Nupr, Dapr," & _
                " Atqc, Cfir, Chac, Chpe, Fpda, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Fpal, Rida, Rial, Nout, Flse, " & _
                "Euro, Inpd, s01, s02, s03, s04, s05, s06, s07, s08, s09, s10, s11, s12, s13, s14, " & _
                "s15, s16, s17, s18, s19, s20, s21, s22, s23, s24, s25, s26, s27, s28, s29, s30, s" & _
                "31, s32, s33, s34, s35, s36, s37, s38, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         s39, s40, s41, s42, s43, s44" & _
                ", s45, s46, s47, s48, s49, s50, s51, s52, s53, s54, s55, s56, s57, s58, d01, d02, " & _
                "d03, d04, d05, d06, d07, d08, d09, d10, n01, n02, n03, n04, n05, n06, n07, n08, n" & _
                "09, n10, n11, n12, n13, n14, n15, n16, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         n17, n18, n19, n20, O1, O2, O" & _
                "3, O4, O5, O6, O7, O8, O9, O10, Boll1, P01, P02, P03, P04, P05, P06, P07, P08, P0" & _
                "9, P10, Cods, Atfr, Rieu, Tidi, Fipc, Fidi, Itdc, Itds, Rqtc, Vadf, s59, s60, s61" & _
                ", s62, s63, s64, s65, Logo, O11, sfsr, n21, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         PEC, emai" & _
                "1, O12, O13, SCEspanso, s66, O14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            G_AnaErog" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE       " & _
                " (CodErogante = @CodErogante)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.SmallInt, 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CodErogante", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function FillByErog(ByVal dataTable As DataSet1.G_AnaErogDataTable, ByVal CodErogante As Short) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Short)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetDataByErog(ByVal CodErogante As Short) As DataSet1.G_AnaErogDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Short)
            Dim dataTable As DataSet1.G_AnaErogDataTable = New DataSet1.G_AnaErogDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet1.G_AnaErogDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet1) As Integer
            Return Me.Adapter.Update(dataSet, "G_AnaErog")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
