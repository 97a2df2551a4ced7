Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class Z_AnaDPTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_CodErogante As Integer, ByVal Original_CodDipendente As Integer, ByVal Original_Flst As Global.System.Nullable(Of Boolean), ByVal Original_Cogd As String, ByVal Original_Nomd As String, ByVal Original_Indd As String, ByVal Original_Cmre As String, ByVal Original_Pvre As String, ByVal Original_Capd As String, ByVal Original_Coco As String, ByVal Original_Indd31 As String, ByVal Original_Cmre31 As String, ByVal Original_Pvre31 As String, ByVal Original_Capd31 As String, ByVal Original_Coco31 As String, ByVal Original_Inddap As String, ByVal Original_Cmreap As String, ByVal Original_Pvreap As String, ByVal Original_Capdap As String, ByVal Original_Cocoap As String, ByVal Original_Indd31ap As String, ByVal Original_Cmre31ap As String, ByVal Original_Pvre31ap As String, ByVal Original_Capd31ap As String, ByVal Original_Coco31ap As String, ByVal Original_Cmre01as As String, ByVal Original_Pvre01as As String, ByVal Original_Coco01as As String, ByVal Original_Cmna As String, ByVal Original_Pvna As String, ByVal Original_Cofi As String, ByVal Original_Doba As String, ByVal Original_Fiba As String, ByVal Original_Abib As String, ByVal Original_Cabb As String, ByVal Original_Nuco As String, ByVal Original_Tedi As String, ByVal Original_Pvla As String, ByVal Original_Ccon As String, ByVal Original_Tcon As String, ByVal Original_Mipa As String, ByVal Original_Cap1 As String, ByVal Original_Pev1 As Global.System.Nullable(Of Boolean), ByVal Original_Cap2 As String, ByVal Original_Pev2 As Global.System.Nullable(Of Boolean), ByVal Original_Ivad As String, ByVal Original_Maen As String, ByVal Original_Nuff As String, ByVal Original_Nazi As String, ByVal Original_Enda As String, ByVal Original_Enal As String, ByVal Original_CFCF As String, ByVal Original_Decf As String, ByVal Original_Nicf As String, ByVal Original_Dacf As String, ByVal Original_Erco As String, ByVal Original_Erno As String, ByVal Original_Erin As String, ByVal Original_Ercr As String, ByVal Original_Erpr As String, ByVal Original_Erca As String, ByVal Original_Ersx As String, ByVal Original_Ercn As String, ByVal Original_Erpn As String, ByVal Original_Ercf As String, ByVal Original_Erdn As String, ByVal Original_Cita As String, ByVal Original_Pcf1 As String, ByVal Original_Pcf2 As String, ByVal Original_Pca1 As String, ByVal Original_Pca2 As String, ByVal Original_s01 As String, ByVal Original_s02 As String, ByVal Original_s03 As String, ByVal Original_s04 As String, ByVal Original_s05 As String, ByVal Original_s06 As String, ByVal Original_s07 As String, ByVal Original_s08 As String, ByVal Original_s09 As String, ByVal Original_s10 As String, ByVal Original_s11 As String, ByVal Original_s12 As String, ByVal Original_s13 As String, ByVal Original_s14 As String, ByVal Original_s15 As String, ByVal Original_s16 As String, ByVal Original_s17 As String, ByVal Original_s18 As String, ByVal Original_s19 As String, ByVal Original_s20 As String, ByVal Original_s21 As String, ByVal Original_s22 As String, ByVal Original_s23 As String, ByVal Original_s24 As String, ByVal Original_s25 As String, ByVal Original_s26 As String, ByVal Original_s27 As String, ByVal Original_s28 As String, ByVal Original_s29 As String, ByVal Original_s30 As String, ByVal Original_d01 As Global.System.Nullable(Of Date), ByVal Original_d02 As Global.System.Nullable(Of Date), ByVal Original_d03 As Global.System.Nullable(Of Date), ByVal Original_d04 As Global.System.Nullable(Of Date), ByVal Original_d05 As Global.System.Nullable(Of Date), ByVal Original_d06 As Global.System.Nullable(Of Date), ByVal Original_d07 As Global.System.Nullable(Of Date), ByVal Original_d08 As Global.System.Nullable(Of Date), ByVal Original_d09 As Global.System.Nullable(Of Date), ByVal Original_d10 As Global.System.Nullable(Of Date), ByVal Original_n01 As Global.System.Nullable(Of Double), ByVal Original_n02 As Global.System.Nullable(Of Double), ByVal Original_n03 As Global.System.Nullable(Of Double), ByVal Original_n04 As Global.System.Nullable(Of Double), ByVal Original_n05 As Global.System.Nullable(Of Double), ByVal Original_n06 As Global.System.Nullable(Of Double), ByVal Original_n07 As Global.System.Nullable(Of Double), ByVal Original_n08 As Global.System.Nullable(Of Double), ByVal Original_n09 As Global.System.Nullable(Of Double), ByVal Original_n10 As Global.System.Nullable(Of Double), ByVal Original_n11 As Global.System.Nullable(Of Double), ByVal Original_n12 As Global.System.Nullable(Of Double), ByVal Original_n13 As Global.System.Nullable(Of Double), ByVal Original_n14 As Global.System.Nullable(Of Double), ByVal Original_n15 As Global.System.Nullable(Of Double), ByVal Original_n16 As Global.System.Nullable(Of Double), ByVal Original_n17 As Global.System.Nullable(Of Double), ByVal Original_n18 As Global.System.Nullable(Of Double), ByVal Original_n19 As Global.System.Nullable(Of Double), ByVal Original_n20 As Global.System.Nullable(Of Double), ByVal Original_n21 As Global.System.Nullable(Of Double), ByVal Original_n22 As Global.System.Nullable(Of Double), ByVal Original_n23 As Global.System.Nullable(Of Double), ByVal Original_n24 As Global.System.Nullable(Of Double), ByVal Original_n25 As Global.System.Nullable(Of Double), ByVal Original_n26 As Global.System.Nullable(Of Double), ByVal Original_n27 As Global.System.Nullable(Of Double), ByVal Original_n28 As Global.System.Nullable(Of Double), ByVal Original_n29 As Global.System.Nullable(Of Double), ByVal Original_n30 As Global.System.Nullable(Of Double), ByVal Original_n31 As Global.System.Nullable(Of Double), ByVal Original_n32 As Global.System.Nullable(Of Double), ByVal Original_n33 As Global.System.Nullable(Of Double), ByVal Original_n34 As Global.System.Nullable(Of Double), ByVal Original_n35 As Global.System.Nullable(Of Double), ByVal Original_n36 As Global.System.Nullable(Of Double), ByVal Original_n37 As Global.System.Nullable(Of Double), ByVal Original_n38 As Global.System.Nullable(Of Double), ByVal Original_n39 As Global.System.Nullable(Of Double), ByVal Original_n40 As Global.System.Nullable(Of Double), ByVal Original_n41 As Global.System.Nullable(Of Double), ByVal Original_n42 As Global.System.Nullable(Of Double), ByVal Original_n43 As Global.System.Nullable(Of Double), ByVal Original_n44 As Global.System.Nullable(Of Double), ByVal Original_n45 As Global.System.Nullable(Of Double), ByVal Original_n46 As Global.System.Nullable(Of Double), ByVal Original_n47 As Global.System.Nullable(Of Double), ByVal Original_n48 As Global.System.Nullable(Of Double), ByVal Original_n49 As Global.System.Nullable(Of Double), ByVal Original_n50 As Global.System.Nullable(Of Double), ByVal Original_n51 As Global.System.Nullable(Of Double), ByVal Original_n52 As Global.System.Nullable(Of Double), ByVal Original_n53 As Global.System.Nullable(Of Double), ByVal Original_n54 As Global.System.Nullable(Of Double), ByVal Original_n55 As Global.System.Nullable(Of Double), ByVal Original_O1 As Global.System.Nullable(Of Boolean), ByVal Original_O2 As Global.System.Nullable(Of Boolean), ByVal Original_O3 As Global.System.Nullable(Of Boolean), ByVal Original_O4 As Global.System.Nullable(Of Boolean), ByVal Original_O5 As Global.System.Nullable(Of Boolean), ByVal Original_Numa As String, ByVal Original_O6 As Global.System.Nullable(Of Boolean), ByVal Original_s31 As String, ByVal Original_s32 As String, ByVal Original_s33 As String, ByVal Original_s34 As String, ByVal Original_s35 As String, ByVal Original_o7 As Global.System.Nullable(Of Boolean), ByVal Original_o8 As Global.System.Nullable(Of Boolean), ByVal Original_o9 As Global.System.Nullable(Of Boolean), ByVal Original_o10 As Global.System.Nullable(Of Boolean), ByVal Original_o11 As Global.System.Nullable(Of Boolean), ByVal Original_o12 As Global.System.Nullable(Of Boolean), ByVal Original_o13 As Global.System.Nullable(Of Boolean), ByVal Original_s36 As String, ByVal Original_O14 As Global.System.Nullable(Of Boolean), ByVal Original_s37 As String, ByVal Original_s38 As String, ByVal Original_s39 As String, ByVal Original_s40 As String, ByVal Original_O15 As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_CodErogante,Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_CodDipendente,Integer)
            If (Original_Flst.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_Flst.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_Cogd Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_Cogd,String)
            End If
            If (Original_Nomd Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_Nomd,String)
            End If
            If (Original_Indd Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_Indd,String)
            End If
            If (Original_Cmre Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_Cmre,String)
            End If
            If (Original_Pvre Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Pvre,String)
            End If
            If (Original_Capd Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_Capd,String)
            End If
            If (Original_Coco Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_Coco,String)
            End If
            If (Original_Indd31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_Indd31,String)
            End If
            If (Original_Cmre31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_Cmre31,String)
            End If
            If (Original_Pvre31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_Pvre31,String)
            End If
            If (Original_Capd31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_Capd31,String)
            End If
            If (Original_Coco31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_Coco31,String)
            End If
            If (Original_Inddap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_Inddap,String)
            End If
            If (Original_Cmreap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_Cmreap,String)
            End If
            If (Original_Pvreap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_Pvreap,String)
            End If
            If (Original_Capdap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_Capdap,String)
            End If
            If (Original_Cocoap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_Cocoap,String)
            End If
            If (Original_Indd31ap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_Indd31ap,String)
            End If
            If (Original_Cmre31ap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_Cmre31ap,String)
            End If
            If (Original_Pvre31ap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_Pvre31ap,String)
            End If
            If (Original_Capd31ap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_Capd31ap,String)
            End If
            If (Original_Coco31ap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_Coco31ap,String)
            End If
            If (Original_Cmre01as Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_Cmre01as,String)
            End If
            If (Original_Pvre01as Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_Pvre01as,String)
            End If
            If (Original_Coco01as Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_Coco01as,String)
            End If
            If (Original_Cmna Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_Cmna,String)
            End If
            If (Original_Pvna Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_Pvna,String)
            End If
            If (Original_Cofi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_Cofi,String)
            End If
            If (Original_Doba Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_Doba,String)
            End If
            If (Original_Fiba Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_Fiba,String)
            End If
            If (Original_Abib Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_Abib,String)
            End If
            If (Original_Cabb Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_Cabb,String)
            End If
            If (Original_Nuco Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_Nuco,String)
            End If
            If (Original_Tedi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(Original_Tedi,String)
            End If
            If (Original_Pvla Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(Original_Pvla,String)
            End If
            If (Original_Ccon Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(Original_Ccon,String)
            End If
            If (Original_Tcon Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(Original_Tcon,String)
            End If
            If (Original_Mipa Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(Original_Mipa,String)
            End If
            If (Original_Cap1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(Original_Cap1,String)
            End If
            If (Original_Pev1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(Original_Pev1.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_Cap2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(Original_Cap2,String)
            End If
            If (Original_Pev2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(Original_Pev2.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Original_Ivad Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(Original_Ivad,String)
            End If
            If (Original_Maen Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(Original_Maen,String)
            End If
            If (Original_Nuff Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(Original_Nuff,String)
            End If
            If (Original_Nazi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(Original_Nazi,String)
            End If
            If (Original_Enda Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(Original_Enda,String)
            End If
            If (Original_Enal Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(Original_Enal,String)
            End If
            If (Original_CFCF Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(Original_CFCF,String)
            End If
            If (Original_Decf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(Original_Decf,String)
            End If
            If (Original_Nicf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(Original_Nicf,String)
            End If
            If (Original_Dacf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(Original_Dacf,String)
            End If
            If (Original_Erco Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(Original_Erco,String)
            End If
            If (Original_Erno Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(Original_Erno,String)
            End If
            If (Original_Erin Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(Original_Erin,String)
            End If
            If (Original_Ercr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(Original_Ercr,String)
            End If
            If (Original_Erpr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(Original_Erpr,String)
            End If
            If (Original_Erca Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(Original_Erca,String)
            End If
            If (Original_Ersx Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(Original_Ersx,String)
            End If
            If (Original_Ercn Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(Original_Ercn,String)
            End If
            If (Original_Erpn Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(Original_Erpn,String)
            End If
            If (Original_Ercf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(Original_Ercf,String)
            End If
            If (Original_Erdn Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(Original_Erdn,String)
            End If
            If (Original_Cita Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(Original_Cita,String)
            End If
            If (Original_Pcf1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(Original_Pcf1,String)
            End If
            If (Original_Pcf2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(Original_Pcf2,String)
            End If
            If (Original_Pca1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(Original_Pca1,String)
            End If
            If (Original_Pca2 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(Original_Pca2,String)
            End If
            If (Original_s01 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(Original_s01,String)
            End If
            If (Original_s02 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(Original_s02,String)
            End If
            If (Original_s03 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(Original_s03,String)
            End If
            If (Original_s04 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(Original_s04,String)
            End If
            If (Original_s05 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(Original_s05,String)
            End If
            If (Original_s06 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(Original_s06,String)
            End If
            If (Original_s07 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(Original_s07,String)
            End If
            If (Original_s08 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(Original_s08,String)
            End If
            If (Original_s09 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(Original_s09,String)
            End If
            If (Original_s10 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(Original_s10,String)
            End If
            If (Original_s11 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(Original_s11,String)
            End If
            If (Original_s12 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(Original_s12,String)
            End If
            If (Original_s13 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(Original_s13,String)
            End If
            If (Original_s14 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(Original_s14,String)
            End If
            If (Original_s15 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(Original_s15,String)
            End If
            If (Original_s16 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(Original_s16,String)
            End If
            If (Original_s17 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(Original_s17,String)
            End If
            If (Original_s18 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(Original_s18,String)
            End If
            If (Original_s19 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(Original_s19,String)
            End If
            If (Original_s20 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(Original_s20,String)
            End If
            If (Original_s21 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(Original_s21,String)
            End If
            If (Original_s22 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(183).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(Original_s22,String)
            End If
            If (Original_s23 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(185).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(Original_s23,String)
            End If
            If (Original_s24 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(Original_s24,String)
            End If
            If (Original_s25 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(Original_s25,String)
            End If
            If (Original_s26 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(Original_s26,String)
            End If
            If (Original_s27 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(Original_s27,String)
            End If
            If (Original_s28 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(Original_s28,String)
            End If
            If (Original_s29 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(Original_s29,String)
            End If
            If (Original_s30 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(Original_s30,String)
            End If
            If (Original_d01.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(Original_d01.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Original_d02.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(Original_d02.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Original_d03.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(Original_d03.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Original_d04.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(Original_d04.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (Original_d05.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(Original_d05.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (Original_d06.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(Original_d06.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (Original_d07.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(Original_d07.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (Original_d08.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(Original_d08.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (Original_d09.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(Original_d09.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(217).Value = Global.System.DBNull.Value
            End If
            If (Original_d10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(Original_d10.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(219).Value = Global.System.DBNull.Value
            End If
            If (Original_n01.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(Original_n01.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(221).Value = Global.System.DBNull.Value
            End If
            If (Original_n02.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(Original_n02.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (Original_n03.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(Original_n03.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(225).Value = Global.System.DBNull.Value
            End If
            If (Original_n04.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(Original_n04.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (Original_n05.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(Original_n05.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Original_n06.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(Original_n06.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (Original_n07.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(Original_n07.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (Original_n08.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(Original_n08.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (Original_n09.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(Original_n09.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(237).Value = Global.System.DBNull.Value
            End If
            If (Original_n10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(Original_n10.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(239).Value = Global.System.DBNull.Value
            End If
            If (Original_n11.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(Original_n11.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(241).Value = Global.System.DBNull.Value
            End If
            If (Original_n12.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(Original_n12.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(243).Value = Global.System.DBNull.Value
            End If
            If (Original_n13.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(Original_n13.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (Original_n14.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(Original_n14.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (Original_n15.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(Original_n15.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (Original_n16.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(Original_n16.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (Original_n17.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(Original_n17.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (Original_n18.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(Original_n18.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_n19.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(Original_n19.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(257).Value = Global.System.DBNull.Value
            End If
            If (Original_n20.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(Original_n20.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(259).Value = Global.System.DBNull.Value
            End If
            If (Original_n21.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(Original_n21.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (Original_n22.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(Original_n22.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(263).Value = Global.System.DBNull.Value
            End If
            If (Original_n23.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(Original_n23.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(265).Value = Global.System.DBNull.Value
            End If
            If (Original_n24.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(Original_n24.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(267).Value = Global.System.DBNull.Value
            End If
            If (Original_n25.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(Original_n25.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(269).Value = Global.System.DBNull.Value
            End If
            If (Original_n26.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(Original_n26.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(271).Value = Global.System.DBNull.Value
            End If
            If (Original_n27.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(Original_n27.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(273).Value = Global.System.DBNull.Value
            End If
            If (Original_n28.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(Original_n28.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(275).Value = Global.System.DBNull.Value
            End If
            If (Original_n29.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(Original_n29.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(277).Value = Global.System.DBNull.Value
            End If
            If (Original_n30.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(Original_n30.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(279).Value = Global.System.DBNull.Value
            End If
            If (Original_n31.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(Original_n31.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(281).Value = Global.System.DBNull.Value
            End If
            If (Original_n32.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(Original_n32.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(283).Value = Global.System.DBNull.Value
            End If
            If (Original_n33.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(Original_n33.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(285).Value = Global.System.DBNull.Value
            End If
            If (Original_n34.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(Original_n34.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(287).Value = Global.System.DBNull.Value
            End If
            If (Original_n35.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(Original_n35.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(289).Value = Global.System.DBNull.Value
            End If
            If (Original_n36.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(Original_n36.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(291).Value = Global.System.DBNull.Value
            End If
            If (Original_n37.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(Original_n37.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(293).Value = Global.System.DBNull.Value
            End If
            If (Original_n38.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(Original_n38.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(295).Value = Global.System.DBNull.Value
            End If
            If (Original_n39.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(Original_n39.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(297).Value = Global.System.DBNull.Value
            End If
            If (Original_n40.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(Original_n40.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(299).Value = Global.System.DBNull.Value
            End If
            If (Original_n41.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(Original_n41.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(301).Value = Global.System.DBNull.Value
            End If
            If (Original_n42.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(Original_n42.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(303).Value = Global.System.DBNull.Value
            End If
            If (Original_n43.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(Original_n43.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(305).Value = Global.System.DBNull.Value
            End If
            If (Original_n44.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(Original_n44.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(307).Value = Global.System.DBNull.Value
            End If
            If (Original_n45.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(Original_n45.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(309).Value = Global.System.DBNull.Value
            End If
            If (Original_n46.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(Original_n46.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(311).Value = Global.System.DBNull.Value
            End If
            If (Original_n47.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(Original_n47.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(313).Value = Global.System.DBNull.Value
            End If
            If (Original_n48.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(Original_n48.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(315).Value = Global.System.DBNull.Value
            End If
            If (Original_n49.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(Original_n49.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(317).Value = Global.System.DBNull.Value
            End If
            If (Original_n50.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(Original_n50.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(319).Value = Global.System.DBNull.Value
            End If
            If (Original_n51.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(Original_n51.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(321).Value = Global.System.DBNull.Value
            End If
            If (Original_n52.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(Original_n52.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(323).Value = Global.System.DBNull.Value
            End If
            If (Original_n53.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(325).Value = CType(Original_n53.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(325).Value = Global.System.DBNull.Value
            End If
            If (Original_n54.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(327).Value = CType(Original_n54.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(327).Value = Global.System.DBNull.Value
            End If
            If (Original_n55.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(328).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(329).Value = CType(Original_n55.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(328).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(329).Value = Global.System.DBNull.Value
            End If
            If (Original_O1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(331).Value = CType(Original_O1.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(331).Value = Global.System.DBNull.Value
            End If
            If (Original_O2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(332).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(333).Value = CType(Original_O2.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(332).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(333).Value = Global.System.DBNull.Value
            End If
            If (Original_O3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(334).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(335).Value = CType(Original_O3.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(334).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(335).Value = Global.System.DBNull.Value
            End If
            If (Original_O4.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(337).Value = CType(Original_O4.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(337).Value = Global.System.DBNull.Value
            End If
            If (Original_O5.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(338).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(339).Value = CType(Original_O5.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(338).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(339).Value = Global.System.DBNull.Value
            End If
            If (Original_Numa Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(340).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(341).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(340).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(341).Value = CType(Original_Numa,String)
            End If
            If (Original_O6.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(342).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(343).Value = CType(Original_O6.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(342).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(343).Value = Global.System.DBNull.Value
            End If
            If (Original_s31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(344).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(345).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(344).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(345).Value = CType(Original_s31,String)
            End If
            If (Original_s32 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(346).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(347).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(346).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(347).Value = CType(Original_s32,String)
            End If
            If (Original_s33 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(348).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(349).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(348).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(349).Value = CType(Original_s33,String)
            End If
            If (Original_s34 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(350).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(351).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(350).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(351).Value = CType(Original_s34,String)
            End If
            If (Original_s35 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(352).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(353).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(352).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(353).Value = CType(Original_s35,String)
            End If
            If (Original_o7.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(354).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(355).Value = CType(Original_o7.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(354).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(355).Value = Global.System.DBNull.Value
            End If
            If (Original_o8.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(356).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(357).Value = CType(Original_o8.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(356).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(357).Value = Global.System.DBNull.Value
            End If
            If (Original_o9.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(358).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(359).Value = CType(Original_o9.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(358).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(359).Value = Global.System.DBNull.Value
            End If
            If (Original_o10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(360).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(361).Value = CType(Original_o10.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(360).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(361).Value = Global.System.DBNull.Value
            End If
            If (Original_o11.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(362).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(363).Value = CType(Original_o11.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(362).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(363).Value = Global.System.DBNull.Value
            End If
            If (Original_o12.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(364).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(365).Value = CType(Original_o12.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(364).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(365).Value = Global.System.DBNull.Value
            End If
            If (Original_o13.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(366).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(367).Value = CType(Original_o13.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(366).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(367).Value = Global.System.DBNull.Value
            End If
            If (Original_s36 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(368).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(369).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(368).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(369).Value = CType(Original_s36,String)
            End If
            If (Original_O14.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(370).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(371).Value = CType(Original_O14.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(370).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(371).Value = Global.System.DBNull.Value
            End If
            If (Original_s37 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(372).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(373).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(372).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(373).Value = CType(Original_s37,String)
            End If
            If (Original_s38 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(374).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(375).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(374).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(375).Value = CType(Original_s38,String)
            End If
            If (Original_s39 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(376).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(377).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(376).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(377).Value = CType(Original_s39,String)
            End If
            If (Original_s40 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(378).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(379).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(378).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(379).Value = CType(Original_s40,String)
            End If
            If (Original_O15.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(380).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(381).Value = CType(Original_O15.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(380).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(381).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
