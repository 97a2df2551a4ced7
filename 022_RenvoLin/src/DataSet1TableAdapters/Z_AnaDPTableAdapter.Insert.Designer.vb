Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class Z_AnaDPTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal CodErogante As Integer, ByVal CodDipendente As Integer, ByVal Flst As Global.System.Nullable(Of Boolean), ByVal Cogd As String, ByVal Nomd As String, ByVal Indd As String, ByVal Cmre As String, ByVal Pvre As String, ByVal Capd As String, ByVal Coco As String, ByVal Indd31 As String, ByVal Cmre31 As String, ByVal Pvre31 As String, ByVal Capd31 As String, ByVal Coco31 As String, ByVal Inddap As String, ByVal Cmreap As String, ByVal Pvreap As String, ByVal Capdap As String, ByVal Cocoap As String, ByVal Indd31ap As String, ByVal Cmre31ap As String, ByVal Pvre31ap As String, ByVal Capd31ap As String, ByVal Coco31ap As String, ByVal Cmre01as As String, ByVal Pvre01as As String, ByVal Coco01as As String, ByVal Cmna As String, ByVal Pvna As String, ByVal Cofi As String, ByVal Doba As String, ByVal Fiba As String, ByVal Abib As String, ByVal Cabb As String, ByVal Nuco As String, ByVal Tedi As String, ByVal Pvla As String, ByVal Ccon As String, ByVal Tcon As String, ByVal Mipa As String, ByVal Cap1 As String, ByVal Pev1 As Global.System.Nullable(Of Boolean), ByVal Cap2 As String, ByVal Pev2 As Global.System.Nullable(Of Boolean), ByVal Ivad As String, ByVal Maen As String, ByVal Nuff As String, ByVal Nazi As String, ByVal Enda As String, ByVal Enal As String, ByVal CFCF As String, ByVal Decf As String, ByVal Nicf As String, ByVal Dacf As String, ByVal Erco As String, ByVal Erno As String, ByVal Erin As String, ByVal Ercr As String, ByVal Erpr As String, ByVal Erca As String, ByVal Ersx As String, ByVal Ercn As String, ByVal Erpn As String, ByVal Ercf As String, ByVal Erdn As String, ByVal Cita As String, ByVal Pcf1 As String, ByVal Pcf2 As String, ByVal Pca1 As String, ByVal Pca2 As String, ByVal s01 As String, ByVal s02 As String, ByVal s03 As String, ByVal s04 As String, ByVal s05 As String, ByVal s06 As String, ByVal s07 As String, ByVal s08 As String, ByVal s09 As String, ByVal s10 As String, ByVal s11 As String, ByVal s12 As String, ByVal s13 As String, ByVal s14 As String, ByVal s15 As String, ByVal s16 As String, ByVal s17 As String, ByVal s18 As String, ByVal s19 As String, ByVal s20 As String, ByVal s21 As String, ByVal s22 As String, ByVal s23 As String, ByVal s24 As String, ByVal s25 As String, ByVal s26 As String, ByVal s27 As String, ByVal s28 As String, ByVal s29 As String, ByVal s30 As String, ByVal d01 As Global.System.Nullable(Of Date), ByVal d02 As Global.System.Nullable(Of Date), ByVal d03 As Global.System.Nullable(Of Date), ByVal d04 As Global.System.Nullable(Of Date), ByVal d05 As Global.System.Nullable(Of Date), ByVal d06 As Global.System.Nullable(Of Date), ByVal d07 As Global.System.Nullable(Of Date), ByVal d08 As Global.System.Nullable(Of Date), ByVal d09 As Global.System.Nullable(Of Date), ByVal d10 As Global.System.Nullable(Of Date), ByVal n01 As Global.System.Nullable(Of Double), ByVal n02 As Global.System.Nullable(Of Double), ByVal n03 As Global.System.Nullable(Of Double), ByVal n04 As Global.System.Nullable(Of Double), ByVal n05 As Global.System.Nullable(Of Double), ByVal n06 As Global.System.Nullable(Of Double), ByVal n07 As Global.System.Nullable(Of Double), ByVal n08 As Global.System.Nullable(Of Double), ByVal n09 As Global.System.Nullable(Of Double), ByVal n10 As Global.System.Nullable(Of Double), ByVal n11 As Global.System.Nullable(Of Double), ByVal n12 As Global.System.Nullable(Of Double), ByVal n13 As Global.System.Nullable(Of Double), ByVal n14 As Global.System.Nullable(Of Double), ByVal n15 As Global.System.Nullable(Of Double), ByVal n16 As Global.System.Nullable(Of Double), ByVal n17 As Global.System.Nullable(Of Double), ByVal n18 As Global.System.Nullable(Of Double), ByVal n19 As Global.System.Nullable(Of Double), ByVal n20 As Global.System.Nullable(Of Double), ByVal n21 As Global.System.Nullable(Of Double), ByVal n22 As Global.System.Nullable(Of Double), ByVal n23 As Global.System.Nullable(Of Double), ByVal n24 As Global.System.Nullable(Of Double), ByVal n25 As Global.System.Nullable(Of Double), ByVal n26 As Global.System.Nullable(Of Double), ByVal n27 As Global.System.Nullable(Of Double), ByVal n28 As Global.System.Nullable(Of Double), ByVal n29 As Global.System.Nullable(Of Double), ByVal n30 As Global.System.Nullable(Of Double), ByVal n31 As Global.System.Nullable(Of Double), ByVal n32 As Global.System.Nullable(Of Double), ByVal n33 As Global.System.Nullable(Of Double), ByVal n34 As Global.System.Nullable(Of Double), ByVal n35 As Global.System.Nullable(Of Double), ByVal n36 As Global.System.Nullable(Of Double), ByVal n37 As Global.System.Nullable(Of Double), ByVal n38 As Global.System.Nullable(Of Double), ByVal n39 As Global.System.Nullable(Of Double), ByVal n40 As Global.System.Nullable(Of Double), ByVal n41 As Global.System.Nullable(Of Double), ByVal n42 As Global.System.Nullable(Of Double), ByVal n43 As Global.System.Nullable(Of Double), ByVal n44 As Global.System.Nullable(Of Double), ByVal n45 As Global.System.Nullable(Of Double), ByVal n46 As Global.System.Nullable(Of Double), ByVal n47 As Global.System.Nullable(Of Double), ByVal n48 As Global.System.Nullable(Of Double), ByVal n49 As Global.System.Nullable(Of Double), ByVal n50 As Global.System.Nullable(Of Double), ByVal n51 As Global.System.Nullable(Of Double), ByVal n52 As Global.System.Nullable(Of Double), ByVal n53 As Global.System.Nullable(Of Double), ByVal n54 As Global.System.Nullable(Of Double), ByVal n55 As Global.System.Nullable(Of Double), ByVal O1 As Global.System.Nullable(Of Boolean), ByVal O2 As Global.System.Nullable(Of Boolean), ByVal O3 As Global.System.Nullable(Of Boolean), ByVal O4 As Global.System.Nullable(Of Boolean), ByVal O5 As Global.System.Nullable(Of Boolean), ByVal M1 As String, ByVal M2 As String, ByVal Numa As String, ByVal O6 As Global.System.Nullable(Of Boolean), ByVal s31 As String, ByVal s32 As String, ByVal s33 As String, ByVal s34 As String, ByVal s35 As String, ByVal o7 As Global.System.Nullable(Of Boolean), ByVal o8 As Global.System.Nullable(Of Boolean), ByVal o9 As Global.System.Nullable(Of Boolean), ByVal o10 As Global.System.Nullable(Of Boolean), ByVal o11 As Global.System.Nullable(Of Boolean), ByVal o12 As Global.System.Nullable(Of Boolean), ByVal o13 As Global.System.Nullable(Of Boolean), ByVal s36 As String, ByVal O14 As Global.System.Nullable(Of Boolean), ByVal s37 As String, ByVal s38 As String, ByVal s39 As String, ByVal s40 As String, ByVal O15 As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodDipendente,Integer)
            If (Flst.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Flst.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Cogd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Cogd,String)
            End If
            If (Nomd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Nomd,String)
            End If
            If (Indd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Indd,String)
            End If
            If (Cmre Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Cmre,String)
            End If
            If (Pvre Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Pvre,String)
            End If
            If (Capd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Capd,String)
            End If
            If (Coco Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Coco,String)
            End If
            If (Indd31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Indd31,String)
            End If
            If (Cmre31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Cmre31,String)
            End If
            If (Pvre31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Pvre31,String)
            End If
            If (Capd31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Capd31,String)
            End If
            If (Coco31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Coco31,String)
            End If
            If (Inddap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Inddap,String)
            End If
            If (Cmreap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Cmreap,String)
            End If
            If (Pvreap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Pvreap,String)
            End If
            If (Capdap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Capdap,String)
            End If
            If (Cocoap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Cocoap,String)
            End If
            If (Indd31ap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Indd31ap,String)
            End If
            If (Cmre31ap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Cmre31ap,String)
            End If
            If (Pvre31ap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Pvre31ap,String)
            End If
            If (Capd31ap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Capd31ap,String)
            End If
            If (Coco31ap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Coco31ap,String)
            End If
            If (Cmre01as Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Cmre01as,String)
            End If
            If (Pvre01as Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Pvre01as,String)
            End If
            If (Coco01as Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Coco01as,String)
            End If
            If (Cmna Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Cmna,String)
            End If
            If (Pvna Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Pvna,String)
            End If
            If (Cofi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Cofi,String)
            End If
            If (Doba Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Doba,String)
            End If
            If (Fiba Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Fiba,String)
            End If
            If (Abib Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Abib,String)
            End If
            If (Cabb Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Cabb,String)
            End If
            If (Nuco Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Nuco,String)
            End If
            If (Tedi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Tedi,String)
            End If
            If (Pvla Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Pvla,String)
            End If
            If (Ccon Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Ccon,String)
            End If
            If (Tcon Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Tcon,String)
            End If
            If (Mipa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Mipa,String)
            End If
            If (Cap1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Cap1,String)
            End If
            If (Pev1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Pev1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Cap2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Cap2,String)
            End If
            If (Pev2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Pev2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Ivad Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Ivad,String)
            End If
            If (Maen Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Maen,String)
            End If
            If (Nuff Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Nuff,String)
            End If
            If (Nazi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Nazi,String)
            End If
            If (Enda Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Enda,String)
            End If
            If (Enal Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Enal,String)
            End If
            If (CFCF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(CFCF,String)
            End If
            If (Decf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Decf,String)
            End If
            If (Nicf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Nicf,String)
            End If
            If (Dacf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Dacf,String)
            End If
            If (Erco Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Erco,String)
            End If
            If (Erno Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Erno,String)
            End If
            If (Erin Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Erin,String)
            End If
            If (Ercr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Ercr,String)
            End If
            If (Erpr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Erpr,String)
            End If
            If (Erca Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Erca,String)
            End If
            If (Ersx Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Ersx,String)
            End If
            If (Ercn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Ercn,String)
            End If
            If (Erpn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Erpn,String)
            End If
            If (Ercf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Ercf,String)
            End If
            If (Erdn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Erdn,String)
            End If
            If (Cita Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Cita,String)
            End If
            If (Pcf1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Pcf1,String)
            End If
            If (Pcf2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Pcf2,String)
            End If
            If (Pca1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Pca1,String)
            End If
            If (Pca2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Pca2,String)
            End If
            If (s01 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(s01,String)
            End If
            If (s02 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(s02,String)
            End If
            If (s03 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(s03,String)
            End If
            If (s04 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(s04,String)
            End If
            If (s05 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(s05,String)
            End If
            If (s06 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(s06,String)
            End If
            If (s07 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(s07,String)
            End If
            If (s08 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(s08,String)
            End If
            If (s09 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(s09,String)
            End If
            If (s10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(s10,String)
            End If
            If (s11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(s11,String)
            End If
            If (s12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(s12,String)
            End If
            If (s13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(s13,String)
            End If
            If (s14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(s14,String)
            End If
            If (s15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(s15,String)
            End If
            If (s16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(s16,String)
            End If
            If (s17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(s17,String)
            End If
            If (s18 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(s18,String)
            End If
            If (s19 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(s19,String)
            End If
            If (s20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(s20,String)
            End If
            If (s21 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(s21,String)
            End If
            If (s22 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(s22,String)
            End If
            If (s23 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(s23,String)
            End If
            If (s24 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(s24,String)
            End If
            If (s25 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(s25,String)
            End If
            If (s26 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(s26,String)
            End If
            If (s27 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(s27,String)
            End If
            If (s28 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(s28,String)
            End If
            If (s29 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(s29,String)
            End If
            If (s30 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(s30,String)
            End If
            If (d01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(d01.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (d02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(d02.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (d03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(d03.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (d04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(d04.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (d05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(d05.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (d06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(d06.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (d07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(d07.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (d08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(d08.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (d09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(d09.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (d10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(d10.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (n01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(n01.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (n02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(n02.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (n03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(n03.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (n04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(n04.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (n05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(n05.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (n06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(n06.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (n07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(n07.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (n08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(n08.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (n09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(n09.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(n10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (n11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(n11.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (n12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(n12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (n13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(n13.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (n14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(n14.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (n15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(n15.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (n16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(n16.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (n17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(n17.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (n18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(n18.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (n19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(n19.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (n20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(n20.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (n21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(n21.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (n22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(n22.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (n23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(n23.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (n24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(n24.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (n25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(n25.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (n26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(n26.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (n27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(n27.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (n28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(n28.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (n29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(n29.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (n30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(n30.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (n31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(n31.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (n32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(142).Value = CType(n32.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (n33.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(n33.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (n34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(n34.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (n35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(n35.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (n36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(n36.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (n37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(n37.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (n38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(n38.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (n39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(n39.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (n40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(n40.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (n41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(n41.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (n42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(n42.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (n43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(n43.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (n44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(n44.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (n45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(155).Value = CType(n45.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (n46.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(156).Value = CType(n46.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (n47.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(157).Value = CType(n47.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (n48.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(158).Value = CType(n48.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (n49.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(159).Value = CType(n49.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (n50.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(160).Value = CType(n50.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (n51.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(161).Value = CType(n51.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (n52.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(162).Value = CType(n52.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (n53.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(163).Value = CType(n53.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (n54.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(164).Value = CType(n54.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (n55.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(165).Value = CType(n55.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (O1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(166).Value = CType(O1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (O2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(167).Value = CType(O2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (O3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(168).Value = CType(O3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (O4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(169).Value = CType(O4.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (O5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(170).Value = CType(O5.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (M1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(171).Value = CType(M1,String)
            End If
            If (M2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(172).Value = CType(M2,String)
            End If
            If (Numa Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(173).Value = CType(Numa,String)
            End If
            If (O6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(174).Value = CType(O6.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (s31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(175).Value = CType(s31,String)
            End If
            If (s32 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(176).Value = CType(s32,String)
            End If
            If (s33 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(177).Value = CType(s33,String)
            End If
            If (s34 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(178).Value = CType(s34,String)
            End If
            If (s35 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(179).Value = CType(s35,String)
            End If
            If (o7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(180).Value = CType(o7.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (o8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(181).Value = CType(o8.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (o9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(182).Value = CType(o9.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (o10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(183).Value = CType(o10.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (o11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(184).Value = CType(o11.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (o12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(185).Value = CType(o12.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (o13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(186).Value = CType(o13.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (s36 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(187).Value = CType(s36,String)
            End If
            If (O14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(188).Value = CType(O14.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (s37 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(189).Value = CType(s37,String)
            End If
            If (s38 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(190).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(190).Value = CType(s38,String)
            End If
            If (s39 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(191).Value = CType(s39,String)
            End If
            If (s40 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(192).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(192).Value = CType(s40,String)
            End If
            If (O15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(193).Value = CType(O15.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
