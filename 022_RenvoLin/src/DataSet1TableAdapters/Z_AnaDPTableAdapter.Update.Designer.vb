Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class Z_AnaDPTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal CodErogante As Integer,  _
                    ByVal CodDipendente As Integer,  _
                    ByVal Flst As Global.System.Nullable(Of Boolean),  _
                    ByVal Cogd As String,  _
                    ByVal Nomd As String,  _
                    ByVal Indd As String,  _
                    ByVal Cmre As String,  _
                    ByVal Pvre As String,  _
                    ByVal Capd As String,  _
                    ByVal Coco As String,  _
                    ByVal Indd31 As String,  _
                    ByVal Cmre31 As String,  _
                    ByVal Pvre31 As String,  _
                    ByVal Capd31 As String,  _
                    ByVal Coco31 As String,  _
                    ByVal Inddap As String,  _
                    ByVal Cmreap As String,  _
                    ByVal Pvreap As String,  _
                    ByVal Capdap As String,  _
                    ByVal Cocoap As String,  _
                    ByVal Indd31ap As String,  _
                    ByVal Cmre31ap As String,  _
                    ByVal Pvre31ap As String,  _
                    ByVal Capd31ap As String,  _
                    ByVal Coco31ap As String,  _
                    ByVal Cmre01as As String,  _
                    ByVal Pvre01as As String,  _
                    ByVal Coco01as As String,  _
                    ByVal Cmna As String,  _
                    ByVal Pvna As String,  _
                    ByVal Cofi As String,  _
                    ByVal Doba As String,  _
                    ByVal Fiba As String,  _
                    ByVal Abib As String,  _
                    ByVal Cabb As String,  _
                    ByVal Nuco As String,  _
                    ByVal Tedi As String,  _
                    ByVal Pvla As String,  _
                    ByVal Ccon As String,  _
                    ByVal Tcon As String,  _
                    ByVal Mipa As String,  _
                    ByVal Cap1 As String,  _
                    ByVal Pev1 As Global.System.Nullable(Of Boolean),  _
                    ByVal Cap2 As String,  _
                    ByVal Pev2 As Global.System.Nullable(Of Boolean),  _
                    ByVal Ivad As String,  _
                    ByVal Maen As String,  _
                    ByVal Nuff As String,  _
                    ByVal Nazi As String,  _
                    ByVal Enda As String,  _
                    ByVal Enal As String,  _
                    ByVal CFCF As String,  _
                    ByVal Decf As String,  _
                    ByVal Nicf As String,  _
                    ByVal Dacf As String,  _
                    ByVal Erco As String,  _
                    ByVal Erno As String,  _
                    ByVal Erin As String,  _
                    ByVal Ercr As String,  _
                    ByVal Erpr As String,  _
                    ByVal Erca As String,  _
                    ByVal Ersx As String,  _
                    ByVal Ercn As String,  _
                    ByVal Erpn As String,  _
                    ByVal Ercf As String,  _
                    ByVal Erdn As String,  _
                    ByVal Cita As String,  _
                    ByVal Pcf1 As String,  _
                    ByVal Pcf2 As String,  _
                    ByVal Pca1 As String,  _
                    ByVal Pca2 As String,  _
                    ByVal s01 As String,  _
                    ByVal s02 As String,  _
                    ByVal s03 As String,  _
                    ByVal s04 As String,  _
                    ByVal s05 As String,  _
                    ByVal s06 As String,  _
                    ByVal s07 As String,  _
                    ByVal s08 As String,  _
                    ByVal s09 As String,  _
                    ByVal s10 As String,  _
                    ByVal s11 As String,  _
                    ByVal s12 As String,  _
                    ByVal s13 As String,  _
                    ByVal s14 As String,  _
                    ByVal s15 As String,  _
                    ByVal s16 As String,  _
                    ByVal s17 As String,  _
                    ByVal s18 As String,  _
                    ByVal s19 As String,  _
                    ByVal s20 As String,  _
                    ByVal s21 As String,  _
                    ByVal s22 As String,  _
                    ByVal s23 As String,  _
                    ByVal s24 As String,  _
                    ByVal s25 As String,  _
                    ByVal s26 As String,  _
                    ByVal s27 As String,  _
                    ByVal s28 As String,  _
                    ByVal s29 As String,  _
                    ByVal s30 As String,  _
                    ByVal d01 As Global.System.Nullable(Of Date),  _
                    ByVal d02 As Global.System.Nullable(Of Date),  _
                    ByVal d03 As Global.System.Nullable(Of Date),  _
                    ByVal d04 As Global.System.Nullable(Of Date),  _
                    ByVal d05 As Global.System.Nullable(Of Date),  _
                    ByVal d06 As Global.System.Nullable(Of Date),  _
                    ByVal d07 As Global.System.Nullable(Of Date),  _
                    ByVal d08 As Global.System.Nullable(Of Date),  _
                    ByVal d09 As Global.System.Nullable(Of Date),  _
                    ByVal d10 As Global.System.Nullable(Of Date),  _
                    ByVal n01 As Global.System.Nullable(Of Double),  _
                    ByVal n02 As Global.System.Nullable(Of Double),  _
                    ByVal n03 As Global.System.Nullable(Of Double),  _
                    ByVal n04 As Global.System.Nullable(Of Double),  _
                    ByVal n05 As Global.System.Nullable(Of Double),  _
                    ByVal n06 As Global.System.Nullable(Of Double),  _
                    ByVal n07 As Global.System.Nullable(Of Double),  _
                    ByVal n08 As Global.System.Nullable(Of Double),  _
                    ByVal n09 As Global.System.Nullable(Of Double),  _
                    ByVal n10 As Global.System.Nullable(Of Double),  _
                    ByVal n11 As Global.System.Nullable(Of Double),  _
                    ByVal n12 As Global.System.Nullable(Of Double),  _
                    ByVal n13 As Global.System.Nullable(Of Double),  _
                    ByVal n14 As Global.System.Nullable(Of Double),  _
                    ByVal n15 As Global.System.Nullable(Of Double),  _
                    ByVal n16 As Global.System.Nullable(Of Double),  _
                    ByVal n17 As Global.System.Nullable(Of Double),  _
                    ByVal n18 As Global.System.Nullable(Of Double),  _
                    ByVal n19 As Global.System.Nullable(Of Double),  _
                    ByVal n20 As Global.System.Nullable(Of Double),  _
                    ByVal n21 As Global.System.Nullable(Of Double),  _
                    ByVal n22 As Global.System.Nullable(Of Double),  _
                    ByVal n23 As Global.System.Nullable(Of Double),  _
                    ByVal n24 As Global.System.Nullable(Of Double),  _
                    ByVal n25 As Global.System.Nullable(Of Double),  _
                    ByVal n26 As Global.System.Nullable(Of Double),  _
                    ByVal n27 As Global.System.Nullable(Of Double),  _
                    ByVal n28 As Global.System.Nullable(Of Double),  _
                    ByVal n29 As Global.System.Nullable(Of Double),  _
                    ByVal n30 As Global.System.Nullable(Of Double),  _
                    ByVal n31 As Global.System.Nullable(Of Double),  _
                    ByVal n32 As Global.System.Nullable(Of Double),  _
                    ByVal n33 As Global.System.Nullable(Of Double),  _
                    ByVal n34 As Global.System.Nullable(Of Double),  _
                    ByVal n35 As Global.System.Nullable(Of Double),  _
                    ByVal n36 As Global.System.Nullable(Of Double),  _
                    ByVal n37 As Global.System.Nullable(Of Double),  _
                    ByVal n38 As Global.System.Nullable(Of Double),  _
                    ByVal n39 As Global.System.Nullable(Of Double),  _
                    ByVal n40 As Global.System.Nullable(Of Double),  _
                    ByVal n41 As Global.System.Nullable(Of Double),  _
                    ByVal n42 As Global.System.Nullable(Of Double),  _
                    ByVal n43 As Global.System.Nullable(Of Double),  _
                    ByVal n44 As Global.System.Nullable(Of Double),  _
                    ByVal n45 As Global.System.Nullable(Of Double),  _
                    ByVal n46 As Global.System.Nullable(Of Double),  _
                    ByVal n47 As Global.System.Nullable(Of Double),  _
                    ByVal n48 As Global.System.Nullable(Of Double),  _
                    ByVal n49 As Global.System.Nullable(Of Double),  _
                    ByVal n50 As Global.System.Nullable(Of Double),  _
                    ByVal n51 As Global.System.Nullable(Of Double),  _
                    ByVal n52 As Global.System.Nullable(Of Double),  _
                    ByVal n53 As Global.System.Nullable(Of Double),  _
                    ByVal n54 As Global.System.Nullable(Of Double),  _
                    ByVal n55 As Global.System.Nullable(Of Double),  _
                    ByVal O1 As Global.System.Nullable(Of Boolean),  _
                    ByVal O2 As Global.System.Nullable(Of Boolean),  _
                    ByVal O3 As Global.System.Nullable(Of Boolean),  _
                    ByVal O4 As Global.System.Nullable(Of Boolean),  _
                    ByVal O5 As Global.System.Nullable(Of Boolean),  _
                    ByVal M1 As String,  _
                    ByVal M2 As String,  _
                    ByVal Numa As String,  _
                    ByVal O6 As Global.System.Nullable(Of Boolean),  _
                    ByVal s31 As String,  _
                    ByVal s32 As String,  _
                    ByVal s33 As String,  _
                    ByVal s34 As String,  _
                    ByVal s35 As String,  _
                    ByVal o7 As Global.System.Nullable(Of Boolean),  _
                    ByVal o8 As Global.System.Nullable(Of Boolean),  _
                    ByVal o9 As Global.System.Nullable(Of Boolean),  _
                    ByVal o10 As Global.System.Nullable(Of Boolean),  _
                    ByVal o11 As Global.System.Nullable(Of Boolean),  _
                    ByVal o12 As Global.System.Nullable(Of Boolean),  _
                    ByVal o13 As Global.System.Nullable(Of Boolean),  _
                    ByVal s36 As String,  _
                    ByVal O14 As Global.System.Nullable(Of Boolean),  _
                    ByVal s37 As String,  _
                    ByVal s38 As String,  _
                    ByVal s39 As String,  _
                    ByVal s40 As String,  _
                    ByVal O15 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_CodErogante As Integer,  _
                    ByVal Original_CodDipendente As Integer,  _
                    ByVal Original_Flst As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Cogd As String,  _
                    ByVal Original_Nomd As String,  _
                    ByVal Original_Indd As String,  _
                    ByVal Original_Cmre As String,  _
                    ByVal Original_Pvre As String,  _
                    ByVal Original_Capd As String,  _
                    ByVal Original_Coco As String,  _
                    ByVal Original_Indd31 As String,  _
                    ByVal Original_Cmre31 As String,  _
                    ByVal Original_Pvre31 As String,  _
                    ByVal Original_Capd31 As String,  _
                    ByVal Original_Coco31 As String,  _
                    ByVal Original_Inddap As String,  _
                    ByVal Original_Cmreap As String,  _
                    ByVal Original_Pvreap As String,  _
                    ByVal Original_Capdap As String,  _
                    ByVal Original_Cocoap As String,  _
                    ByVal Original_Indd31ap As String,  _
                    ByVal Original_Cmre31ap As String,  _
                    ByVal Original_Pvre31ap As String,  _
                    ByVal Original_Capd31ap As String,  _
                    ByVal Original_Coco31ap As String,  _
                    ByVal Original_Cmre01as As String,  _
                    ByVal Original_Pvre01as As String,  _
                    ByVal Original_Coco01as As String,  _
                    ByVal Original_Cmna As String,  _
                    ByVal Original_Pvna As String,  _
                    ByVal Original_Cofi As String,  _
                    ByVal Original_Doba As String,  _
                    ByVal Original_Fiba As String,  _
                    ByVal Original_Abib As String,  _
                    ByVal Original_Cabb As String,  _
                    ByVal Original_Nuco As String,  _
                    ByVal Original_Tedi As String,  _
                    ByVal Original_Pvla As String,  _
                    ByVal Original_Ccon As String,  _
                    ByVal Original_Tcon As String,  _
                    ByVal Original_Mipa As String,  _
                    ByVal Original_Cap1 As String,  _
                    ByVal Original_Pev1 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Cap2 As String,  _
                    ByVal Original_Pev2 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Ivad As String,  _
                    ByVal Original_Maen As String,  _
                    ByVal Original_Nuff As String,  _
                    ByVal Original_Nazi As String,  _
                    ByVal Original_Enda As String,  _
                    ByVal Original_Enal As String,  _
                    ByVal Original_CFCF As String,  _
                    ByVal Original_Decf As String,  _
                    ByVal Original_Nicf As String,  _
                    ByVal Original_Dacf As String,  _
                    ByVal Original_Erco As String,  _
                    ByVal Original_Erno As String,  _
                    ByVal Original_Erin As String,  _
                    ByVal Original_Ercr As String,  _
                    ByVal Original_Erpr As String,  _
                    ByVal Original_Erca As String,  _
                    ByVal Original_Ersx As String,  _
                    ByVal Original_Ercn As String,  _
                    ByVal Original_Erpn As String,  _
                    ByVal Original_Ercf As String,  _
                    ByVal Original_Erdn As String,  _
                    ByVal Original_Cita As String,  _
                    ByVal Original_Pcf1 As String,  _
                    ByVal Original_Pcf2 As String,  _
                    ByVal Original_Pca1 As String,  _
                    ByVal Original_Pca2 As String,  _
                    ByVal Original_s01 As String,  _
                    ByVal Original_s02 As String,  _
                    ByVal Original_s03 As String,  _
                    ByVal Original_s04 As String,  _
                    ByVal Original_s05 As String,  _
                    ByVal Original_s06 As String,  _
                    ByVal Original_s07 As String,  _
                    ByVal Original_s08 As String,  _
                    ByVal Original_s09 As String,  _
                    ByVal Original_s10 As String,  _
                    ByVal Original_s11 As String,  _
                    ByVal Original_s12 As String,  _
                    ByVal Original_s13 As String,  _
                    ByVal Original_s14 As String,  _
                    ByVal Original_s15 As String,  _
                    ByVal Original_s16 As String,  _
                    ByVal Original_s17 As String,  _
                    ByVal Original_s18 As String,  _
                    ByVal Original_s19 As String,  _
                    ByVal Original_s20 As String,  _
                    ByVal Original_s21 As String,  _
                    ByVal Original_s22 As String,  _
                    ByVal Original_s23 As String,  _
                    ByVal Original_s24 As String,  _
                    ByVal Original_s25 As String,  _
                    ByVal Original_s26 As String,  _
                    ByVal Original_s27 As String,  _
                    ByVal Original_s28 As String,  _
                    ByVal Original_s29 As String,  _
                    ByVal Original_s30 As String,  _
                    ByVal Original_d01 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d02 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d03 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d04 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d05 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d06 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d07 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d08 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d09 As Global.System.Nullable(Of Date),  _
                    ByVal Original_d10 As Global.System.Nullable(Of Date),  _
                    ByVal Original_n01 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n02 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n03 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n04 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n05 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n06 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n07 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n08 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n09 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n10 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n11 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n12 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n13 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n14 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n15 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n16 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n17 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n18 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n19 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n20 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n21 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n22 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n23 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n24 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n25 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n26 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n27 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n28 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n29 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n30 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n31 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n32 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n33 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n34 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n35 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n36 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n37 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n38 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n39 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n40 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n41 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n42 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n43 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n44 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n45 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n46 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n47 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n48 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n49 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n50 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n51 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n52 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n53 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n54 As Global.System.Nullable(Of Double),  _
                    ByVal Original_n55 As Global.System.Nullable(Of Double),  _
                    ByVal Original_O1 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O2 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O3 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O4 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O5 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Numa As String,  _
                    ByVal Original_O6 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_s31 As String,  _
                    ByVal Original_s32 As String,  _
                    ByVal Original_s33 As String,  _
                    ByVal Original_s34 As String,  _
                    ByVal Original_s35 As String,  _
                    ByVal Original_o7 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_o8 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_o9 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_o10 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_o11 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_o12 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_o13 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_s36 As String,  _
                    ByVal Original_O14 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_s37 As String,  _
                    ByVal Original_s38 As String,  _
                    ByVal Original_s39 As String,  _
                    ByVal Original_s40 As String,  _
                    ByVal Original_O15 As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(CodDipendente,Integer)
            If (Flst.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Flst.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Cogd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Cogd,String)
            End If
            If (Nomd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Nomd,String)
            End If
            If (Indd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Indd,String)
            End If
            If (Cmre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Cmre,String)
            End If
            If (Pvre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Pvre,String)
            End If
            If (Capd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Capd,String)
            End If
            If (Coco Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Coco,String)
            End If
            If (Indd31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Indd31,String)
            End If
            If (Cmre31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Cmre31,String)
            End If
            If (Pvre31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Pvre31,String)
            End If
            If (Capd31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Capd31,String)
            End If
            If (Coco31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Coco31,String)
            End If
            If (Inddap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Inddap,String)
            End If
            If (Cmreap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Cmreap,String)
            End If
            If (Pvreap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Pvreap,String)
            End If
            If (Capdap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Capdap,String)
            End If
            If (Cocoap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Cocoap,String)
            End If
            If (Indd31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Indd31ap,String)
            End If
            If (Cmre31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Cmre31ap,String)
            End If
            If (Pvre31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Pvre31ap,String)
            End If
            If (Capd31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Capd31ap,String)
            End If
            If (Coco31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Coco31ap,String)
            End If
            If (Cmre01as Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Cmre01as,String)
            End If
            If (Pvre01as Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Pvre01as,String)
            End If
            If (Coco01as Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Coco01as,String)
            End If
            If (Cmna Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Cmna,String)
            End If
            If (Pvna Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Pvna,String)
            End If
            If (Cofi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Cofi,String)
            End If
            If (Doba Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Doba,String)
            End If
            If (Fiba Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Fiba,String)
            End If
            If (Abib Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Abib,String)
            End If
            If (Cabb Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Cabb,String)
            End If
            If (Nuco Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Nuco,String)
            End If
            If (Tedi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Tedi,String)
            End If
            If (Pvla Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Pvla,String)
            End If
            If (Ccon Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Ccon,String)
            End If
            If (Tcon Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Tcon,String)
            End If
            If (Mipa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Mipa,String)
            End If
            If (Cap1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Cap1,String)
            End If
            If (Pev1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Pev1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Cap2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Cap2,String)
            End If
            If (Pev2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Pev2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Ivad Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Ivad,String)
            End If
            If (Maen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Maen,String)
            End If
            If (Nuff Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Nuff,String)
            End If
            If (Nazi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Nazi,String)
            End If
            If (Enda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Enda,String)
            End If
            If (Enal Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Enal,String)
            End If
            If (CFCF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(CFCF,String)
            End If
            If (Decf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Decf,String)
            End If
            If (Nicf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Nicf,String)
            End If
            If (Dacf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Dacf,String)
            End If
            If (Erco Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Erco,String)
            End If
            If (Erno Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Erno,String)
            End If
            If (Erin Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Erin,String)
            End If
            If (Ercr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Ercr,String)
            End If
            If (Erpr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Erpr,String)
            End If
            If (Erca Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Erca,String)
            End If
            If (Ersx Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Ersx,String)
            End If
            If (Ercn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Ercn,String)
            End If
            If (Erpn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Erpn,String)
            End If
            If (Ercf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Ercf,String)
            End If
            If (Erdn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Erdn,String)
            End If
            If (Cita Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Cita,String)
            End If
            If (Pcf1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Pcf1,String)
            End If
            If (Pcf2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Pcf2,String)
            End If
            If (Pca1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Pca1,String)
            End If
            If (Pca2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Pca2,String)
            End If
            If (s01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(s01,String)
            End If
            If (s02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(s02,String)
            End If
            If (s03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(s03,String)
            End If
            If (s04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(s04,String)
            End If
            If (s05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(s05,String)
            End If
            If (s06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(s06,String)
            End If
            If (s07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(s07,String)
            End If
            If (s08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(s08,String)
            End If
            If (s09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(s09,String)
            End If
            If (s10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(s10,String)
            End If
            If (s11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(s11,String)
            End If
            If (s12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(s12,String)
            End If
            If (s13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(s13,String)
            End If
            If (s14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(s14,String)
            End If
            If (s15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(s15,String)
            End If
            If (s16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(s16,String)
            End If
            If (s17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(s17,String)
            End If
            If (s18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(s18,String)
            End If
            If (s19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(s19,String)
            End If
            If (s20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(s20,String)
            End If
            If (s21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(s21,String)
            End If
            If (s22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(s22,String)
            End If
            If (s23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(s23,String)
            End If
            If (s24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(s24,String)
            End If
            If (s25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(s25,String)
            End If
            If (s26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(s26,String)
            End If
            If (s27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(s27,String)
            End If
            If (s28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(s28,String)
            End If
            If (s29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(s29,String)
            End If
            If (s30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(s30,String)
            End If
            If (d01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(d01.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (d02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(d02.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (d03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(d03.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (d04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(d04.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (d05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(d05.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (d06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(d06.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (d07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(d07.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (d08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(d08.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (d09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(d09.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (d10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(d10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (n01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(n01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (n02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(n02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (n03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(n03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (n04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(n04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (n05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(n05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (n06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(n06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (n07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(n07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (n08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(n08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (n09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(n09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(n10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (n11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(n11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (n12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(n12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (n13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(n13.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (n14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(n14.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (n15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(n15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (n16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(n16.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (n17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(n17.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (n18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(n18.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (n19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(n19.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (n20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(n20.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (n21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(n21.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (n22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(n22.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (n23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(n23.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (n24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(n24.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (n25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(n25.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (n26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(n26.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (n27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(n27.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (n28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(n28.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (n29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(n29.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (n30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(n30.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (n31.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(n31.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (n32.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(n32.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (n33.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(n33.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (n34.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(n34.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (n35.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(n35.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (n36.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(n36.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (n37.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(n37.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (n38.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(n38.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (n39.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(n39.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (n40.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(n40.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (n41.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(n41.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (n42.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(n42.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (n43.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(n43.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (n44.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(n44.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (n45.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(n45.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (n46.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(n46.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (n47.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(n47.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (n48.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(n48.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (n49.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(n49.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (n50.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(n50.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (n51.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(n51.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (n52.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(n52.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (n53.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(n53.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (n54.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(n54.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (n55.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(n55.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (O1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(O1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (O2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(O2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (O3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(O3.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (O4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(O4.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (O5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(O5.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (M1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(M1,String)
            End If
            If (M2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(M2,String)
            End If
            If (Numa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Numa,String)
            End If
            If (O6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(O6.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (s31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(s31,String)
            End If
            If (s32 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(s32,String)
            End If
            If (s33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(s33,String)
            End If
            If (s34 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(s34,String)
            End If
            If (s35 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(s35,String)
            End If
            If (o7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(o7.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (o8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(o8.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (o9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(o9.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (o10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(o10.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (o11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(o11.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (o12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(o12.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (o13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(o13.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (s36 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(s36,String)
            End If
            If (O14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(O14.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (s37 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(s37,String)
            End If
            If (s38 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(s38,String)
            End If
            If (s39 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(s39,String)
            End If
            If (s40 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(s40,String)
            End If
            If (O15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(O15.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_CodErogante,Integer)
            Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_CodDipendente,Integer)
            If (Original_Flst.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_Flst.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Original_Cogd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_Cogd,String)
            End If
            If (Original_Nomd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_Nomd,String)
            End If
            If (Original_Indd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_Indd,String)
            End If
            If (Original_Cmre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_Cmre,String)
            End If
            If (Original_Pvre Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_Pvre,String)
            End If
            If (Original_Capd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_Capd,String)
            End If
            If (Original_Coco Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_Coco,String)
            End If
            If (Original_Indd31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_Indd31,String)
            End If
            If (Original_Cmre31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_Cmre31,String)
            End If
            If (Original_Pvre31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_Pvre31,String)
            End If
            If (Original_Capd31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_Capd31,String)
            End If
            If (Original_Coco31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_Coco31,String)
            End If
            If (Original_Inddap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_Inddap,String)
            End If
            If (Original_Cmreap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_Cmreap,String)
            End If
            If (Original_Pvreap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_Pvreap,String)
            End If
            If (Original_Capdap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_Capdap,String)
            End If
            If (Original_Cocoap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_Cocoap,String)
            End If
            If (Original_Indd31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_Indd31ap,String)
            End If
            If (Original_Cmre31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_Cmre31ap,String)
            End If
            If (Original_Pvre31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_Pvre31ap,String)
            End If
            If (Original_Capd31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_Capd31ap,String)
            End If
            If (Original_Coco31ap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_Coco31ap,String)
            End If
            If (Original_Cmre01as Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_Cmre01as,String)
            End If
            If (Original_Pvre01as Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_Pvre01as,String)
            End If
            If (Original_Coco01as Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_Coco01as,String)
            End If
            If (Original_Cmna Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_Cmna,String)
            End If
            If (Original_Pvna Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_Pvna,String)
            End If
            If (Original_Cofi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_Cofi,String)
            End If
            If (Original_Doba Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_Doba,String)
            End If
            If (Original_Fiba Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_Fiba,String)
            End If
            If (Original_Abib Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_Abib,String)
            End If
            If (Original_Cabb Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_Cabb,String)
            End If
            If (Original_Nuco Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_Nuco,String)
            End If
            If (Original_Tedi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_Tedi,String)
            End If
            If (Original_Pvla Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_Pvla,String)
            End If
            If (Original_Ccon Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_Ccon,String)
            End If
            If (Original_Tcon Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_Tcon,String)
            End If
            If (Original_Mipa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_Mipa,String)
            End If
            If (Original_Cap1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_Cap1,String)
            End If
            If (Original_Pev1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_Pev1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            End If
            If (Original_Cap2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_Cap2,String)
            End If
            If (Original_Pev2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_Pev2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            End If
            If (Original_Ivad Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_Ivad,String)
            End If
            If (Original_Maen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_Maen,String)
            End If
            If (Original_Nuff Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_Nuff,String)
            End If
            If (Original_Nazi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_Nazi,String)
            End If
            If (Original_Enda Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_Enda,String)
            End If
            If (Original_Enal Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_Enal,String)
            End If
            If (Original_CFCF Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_CFCF,String)
            End If
            If (Original_Decf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_Decf,String)
            End If
            If (Original_Nicf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_Nicf,String)
            End If
            If (Original_Dacf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_Dacf,String)
            End If
            If (Original_Erco Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_Erco,String)
            End If
            If (Original_Erno Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_Erno,String)
            End If
            If (Original_Erin Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_Erin,String)
            End If
            If (Original_Ercr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_Ercr,String)
            End If
            If (Original_Erpr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_Erpr,String)
            End If
            If (Original_Erca Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_Erca,String)
            End If
            If (Original_Ersx Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_Ersx,String)
            End If
            If (Original_Ercn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_Ercn,String)
            End If
            If (Original_Erpn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_Erpn,String)
            End If
            If (Original_Ercf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_Ercf,String)
            End If
            If (Original_Erdn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_Erdn,String)
            End If
            If (Original_Cita Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_Cita,String)
            End If
            If (Original_Pcf1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_Pcf1,String)
            End If
            If (Original_Pcf2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_Pcf2,String)
            End If
            If (Original_Pca1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_Pca1,String)
            End If
            If (Original_Pca2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(Original_Pca2,String)
            End If
            If (Original_s01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(Original_s01,String)
            End If
            If (Original_s02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(Original_s02,String)
            End If
            If (Original_s03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(Original_s03,String)
            End If
            If (Original_s04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(Original_s04,String)
            End If
            If (Original_s05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(Original_s05,String)
            End If
            If (Original_s06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(Original_s06,String)
            End If
            If (Original_s07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(Original_s07,String)
            End If
            If (Original_s08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(349).Value = CType(Original_s08,String)
            End If
            If (Original_s09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(Original_s09,String)
            End If
            If (Original_s10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(Original_s10,String)
            End If
            If (Original_s11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(Original_s11,String)
            End If
            If (Original_s12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(Original_s12,String)
            End If
            If (Original_s13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(Original_s13,String)
            End If
            If (Original_s14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(Original_s14,String)
            End If
            If (Original_s15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(Original_s15,String)
            End If
            If (Original_s16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(Original_s16,String)
            End If
            If (Original_s17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(Original_s17,String)
            End If
            If (Original_s18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(Original_s18,String)
            End If
            If (Original_s19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(Original_s19,String)
            End If
            If (Original_s20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(Original_s20,String)
            End If
            If (Original_s21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(Original_s21,String)
            End If
            If (Original_s22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(Original_s22,String)
            End If
            If (Original_s23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(Original_s23,String)
            End If
            If (Original_s24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(Original_s24,String)
            End If
            If (Original_s25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = CType(Original_s25,String)
            End If
            If (Original_s26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(385).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(385).Value = CType(Original_s26,String)
            End If
            If (Original_s27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = CType(Original_s27,String)
            End If
            If (Original_s28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = CType(Original_s28,String)
            End If
            If (Original_s29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = CType(Original_s29,String)
            End If
            If (Original_s30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = CType(Original_s30,String)
            End If
            If (Original_d01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = CType(Original_d01.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = Global.System.DBNull.Value
            End If
            If (Original_d02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(397).Value = CType(Original_d02.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(397).Value = Global.System.DBNull.Value
            End If
            If (Original_d03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(399).Value = CType(Original_d03.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(399).Value = Global.System.DBNull.Value
            End If
            If (Original_d04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = CType(Original_d04.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = Global.System.DBNull.Value
            End If
            If (Original_d05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = CType(Original_d05.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = Global.System.DBNull.Value
            End If
            If (Original_d06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(Original_d06.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(405).Value = Global.System.DBNull.Value
            End If
            If (Original_d07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(407).Value = CType(Original_d07.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(407).Value = Global.System.DBNull.Value
            End If
            If (Original_d08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(409).Value = CType(Original_d08.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(409).Value = Global.System.DBNull.Value
            End If
            If (Original_d09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(411).Value = CType(Original_d09.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(411).Value = Global.System.DBNull.Value
            End If
            If (Original_d10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(413).Value = CType(Original_d10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(413).Value = Global.System.DBNull.Value
            End If
            If (Original_n01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(415).Value = CType(Original_n01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(415).Value = Global.System.DBNull.Value
            End If
            If (Original_n02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(417).Value = CType(Original_n02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(417).Value = Global.System.DBNull.Value
            End If
            If (Original_n03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(419).Value = CType(Original_n03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(419).Value = Global.System.DBNull.Value
            End If
            If (Original_n04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(421).Value = CType(Original_n04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(421).Value = Global.System.DBNull.Value
            End If
            If (Original_n05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(423).Value = CType(Original_n05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(423).Value = Global.System.DBNull.Value
            End If
            If (Original_n06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(425).Value = CType(Original_n06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(425).Value = Global.System.DBNull.Value
            End If
            If (Original_n07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(427).Value = CType(Original_n07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(427).Value = Global.System.DBNull.Value
            End If
            If (Original_n08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(429).Value = CType(Original_n08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(429).Value = Global.System.DBNull.Value
            End If
            If (Original_n09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(431).Value = CType(Original_n09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(431).Value = Global.System.DBNull.Value
            End If
            If (Original_n10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(432).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(433).Value = CType(Original_n10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(432).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(433).Value = Global.System.DBNull.Value
            End If
            If (Original_n11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(434).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(435).Value = CType(Original_n11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(434).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(435).Value = Global.System.DBNull.Value
            End If
            If (Original_n12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(436).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(437).Value = CType(Original_n12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(436).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(437).Value = Global.System.DBNull.Value
            End If
            If (Original_n13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(439).Value = CType(Original_n13.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(439).Value = Global.System.DBNull.Value
            End If
            If (Original_n14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(440).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(441).Value = CType(Original_n14.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(440).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(441).Value = Global.System.DBNull.Value
            End If
            If (Original_n15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(443).Value = CType(Original_n15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(443).Value = Global.System.DBNull.Value
            End If
            If (Original_n16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(445).Value = CType(Original_n16.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(445).Value = Global.System.DBNull.Value
            End If
            If (Original_n17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(447).Value = CType(Original_n17.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(447).Value = Global.System.DBNull.Value
            End If
            If (Original_n18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(449).Value = CType(Original_n18.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(449).Value = Global.System.DBNull.Value
            End If
            If (Original_n19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(451).Value = CType(Original_n19.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(451).Value = Global.System.DBNull.Value
            End If
            If (Original_n20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(453).Value = CType(Original_n20.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(453).Value = Global.System.DBNull.Value
            End If
            If (Original_n21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(455).Value = CType(Original_n21.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(455).Value = Global.System.DBNull.Value
            End If
            If (Original_n22.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(457).Value = CType(Original_n22.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(457).Value = Global.System.DBNull.Value
            End If
            If (Original_n23.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(458).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(459).Value = CType(Original_n23.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(458).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(459).Value = Global.System.DBNull.Value
            End If
            If (Original_n24.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(460).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(461).Value = CType(Original_n24.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(460).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(461).Value = Global.System.DBNull.Value
            End If
            If (Original_n25.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(462).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(463).Value = CType(Original_n25.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(462).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(463).Value = Global.System.DBNull.Value
            End If
            If (Original_n26.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(464).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(465).Value = CType(Original_n26.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(464).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(465).Value = Global.System.DBNull.Value
            End If
            If (Original_n27.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(466).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(467).Value = CType(Original_n27.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(466).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(467).Value = Global.System.DBNull.Value
            End If
            If (Original_n28.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(468).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(469).Value = CType(Original_n28.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(468).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(469).Value = Global.System.DBNull.Value
            End If
            If (Original_n29.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(470).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(471).Value = CType(Original_n29.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(470).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(471).Value = Global.System.DBNull.Value
            End If
            If (Original_n30.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(472).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(473).Value = CType(Original_n30.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(472).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(473).Value = Global.System.DBNull.Value
            End If
            If (Original_n31.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(474).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(475).Value = CType(Original_n31.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(474).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(475).Value = Global.System.DBNull.Value
            End If
            If (Original_n32.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(476).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(477).Value = CType(Original_n32.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(476).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(477).Value = Global.System.DBNull.Value
            End If
            If (Original_n33.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(478).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(479).Value = CType(Original_n33.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(478).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(479).Value = Global.System.DBNull.Value
            End If
            If (Original_n34.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(480).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(481).Value = CType(Original_n34.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(480).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(481).Value = Global.System.DBNull.Value
            End If
            If (Original_n35.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(482).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(483).Value = CType(Original_n35.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(482).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(483).Value = Global.System.DBNull.Value
            End If
            If (Original_n36.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(484).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(485).Value = CType(Original_n36.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(484).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(485).Value = Global.System.DBNull.Value
            End If
            If (Original_n37.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(486).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(487).Value = CType(Original_n37.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(486).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(487).Value = Global.System.DBNull.Value
            End If
            If (Original_n38.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(488).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(489).Value = CType(Original_n38.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(488).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(489).Value = Global.System.DBNull.Value
            End If
            If (Original_n39.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(490).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(491).Value = CType(Original_n39.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(490).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(491).Value = Global.System.DBNull.Value
            End If
            If (Original_n40.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(492).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(493).Value = CType(Original_n40.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(492).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(493).Value = Global.System.DBNull.Value
            End If
            If (Original_n41.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(494).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(495).Value = CType(Original_n41.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(494).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(495).Value = Global.System.DBNull.Value
            End If
            If (Original_n42.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(496).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(497).Value = CType(Original_n42.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(496).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(497).Value = Global.System.DBNull.Value
            End If
            If (Original_n43.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(498).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(499).Value = CType(Original_n43.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(498).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(499).Value = Global.System.DBNull.Value
            End If
            If (Original_n44.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(500).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(501).Value = CType(Original_n44.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(500).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(501).Value = Global.System.DBNull.Value
            End If
            If (Original_n45.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(502).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(503).Value = CType(Original_n45.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(502).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(503).Value = Global.System.DBNull.Value
            End If
            If (Original_n46.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(504).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(505).Value = CType(Original_n46.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(504).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(505).Value = Global.System.DBNull.Value
            End If
            If (Original_n47.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(506).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(507).Value = CType(Original_n47.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(506).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(507).Value = Global.System.DBNull.Value
            End If
            If (Original_n48.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(508).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(509).Value = CType(Original_n48.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(508).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(509).Value = Global.System.DBNull.Value
            End If
            If (Original_n49.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(510).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(511).Value = CType(Original_n49.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(510).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(511).Value = Global.System.DBNull.Value
            End If
            If (Original_n50.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(512).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(513).Value = CType(Original_n50.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(512).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(513).Value = Global.System.DBNull.Value
            End If
            If (Original_n51.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(514).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(515).Value = CType(Original_n51.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(514).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(515).Value = Global.System.DBNull.Value
            End If
            If (Original_n52.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(516).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(517).Value = CType(Original_n52.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(516).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(517).Value = Global.System.DBNull.Value
            End If
            If (Original_n53.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(518).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(519).Value = CType(Original_n53.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(518).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(519).Value = Global.System.DBNull.Value
            End If
            If (Original_n54.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(520).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(521).Value = CType(Original_n54.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(520).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(521).Value = Global.System.DBNull.Value
            End If
            If (Original_n55.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(522).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(523).Value = CType(Original_n55.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(522).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(523).Value = Global.System.DBNull.Value
            End If
            If (Original_O1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(524).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(525).Value = CType(Original_O1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(524).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(525).Value = Global.System.DBNull.Value
            End If
            If (Original_O2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(526).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(527).Value = CType(Original_O2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(526).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(527).Value = Global.System.DBNull.Value
            End If
            If (Original_O3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(528).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(529).Value = CType(Original_O3.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(528).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(529).Value = Global.System.DBNull.Value
            End If
            If (Original_O4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(530).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(531).Value = CType(Original_O4.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(530).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(531).Value = Global.System.DBNull.Value
            End If
            If (Original_O5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(532).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(533).Value = CType(Original_O5.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(532).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(533).Value = Global.System.DBNull.Value
            End If
            If (Original_Numa Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(534).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(535).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(534).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(535).Value = CType(Original_Numa,String)
            End If
            If (Original_O6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(536).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(537).Value = CType(Original_O6.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(536).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(537).Value = Global.System.DBNull.Value
            End If
            If (Original_s31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(538).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(539).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(538).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(539).Value = CType(Original_s31,String)
            End If
            If (Original_s32 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(540).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(541).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(540).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(541).Value = CType(Original_s32,String)
            End If
            If (Original_s33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(542).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(543).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(542).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(543).Value = CType(Original_s33,String)
            End If
            If (Original_s34 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(544).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(545).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(544).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(545).Value = CType(Original_s34,String)
            End If
            If (Original_s35 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(546).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(547).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(546).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(547).Value = CType(Original_s35,String)
            End If
            If (Original_o7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(548).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(549).Value = CType(Original_o7.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(548).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(549).Value = Global.System.DBNull.Value
            End If
            If (Original_o8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(550).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(551).Value = CType(Original_o8.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(550).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(551).Value = Global.System.DBNull.Value
            End If
            If (Original_o9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(552).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(553).Value = CType(Original_o9.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(552).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(553).Value = Global.System.DBNull.Value
            End If
            If (Original_o10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(554).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(555).Value = CType(Original_o10.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(554).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(555).Value = Global.System.DBNull.Value
            End If
            If (Original_o11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(556).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(557).Value = CType(Original_o11.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(556).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(557).Value = Global.System.DBNull.Value
            End If
            If (Original_o12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(558).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(559).Value = CType(Original_o12.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(558).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(559).Value = Global.System.DBNull.Value
            End If
            If (Original_o13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(560).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(561).Value = CType(Original_o13.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(560).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(561).Value = Global.System.DBNull.Value
            End If
            If (Original_s36 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(562).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(563).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(562).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(563).Value = CType(Original_s36,String)
            End If
            If (Original_O14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(564).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(565).Value = CType(Original_O14.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(564).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(565).Value = Global.System.DBNull.Value
            End If
            If (Original_s37 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(566).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(567).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(566).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(567).Value = CType(Original_s37,String)
            End If
            If (Original_s38 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(568).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(569).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(568).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(569).Value = CType(Original_s38,String)
            End If
            If (Original_s39 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(570).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(571).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(570).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(571).Value = CType(Original_s39,String)
            End If
            If (Original_s40 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(572).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(573).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(572).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(573).Value = CType(Original_s40,String)
            End If
            If (Original_O15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(574).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(575).Value = CType(Original_O15.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(574).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(575).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
