Namespace AppGenTableAdapters
    
    Partial Public Class A_GlobSetupTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal ID As Integer, ByVal t1 As String, ByVal t2 As String, ByVal t3 As String, ByVal t4 As String, ByVal t5 As String, ByVal t6 As String, ByVal t7 As String, ByVal t8 As String, ByVal t9 As String, ByVal t10 As String, ByVal t11 As String, ByVal t12 As String, ByVal t13 As String, ByVal t14 As String, ByVal t15 As String, ByVal o1 As Global.System.Nullable(Of Boolean), ByVal o2 As Global.System.Nullable(Of Boolean), ByVal o3 As Global.System.Nullable(Of Boolean), ByVal o4 As Global.System.Nullable(Of Boolean), ByVal o5 As Global.System.Nullable(Of Boolean), ByVal o6 As Global.System.Nullable(Of Boolean), ByVal o7 As Global.System.Nullable(Of Boolean), ByVal o8 As Global.System.Nullable(Of Boolean), ByVal o9 As Global.System.Nullable(Of Boolean), ByVal o10 As Global.System.Nullable(Of Boolean), ByVal n1 As Global.System.Nullable(Of Integer), ByVal n2 As Global.System.Nullable(Of Integer), ByVal n3 As Global.System.Nullable(Of Integer), ByVal n4 As Global.System.Nullable(Of Integer), ByVal n5 As Global.System.Nullable(Of Integer), ByVal n6 As Global.System.Nullable(Of Integer), ByVal n7 As Global.System.Nullable(Of Integer), ByVal n8 As Global.System.Nullable(Of Integer), ByVal n9 As Global.System.Nullable(Of Integer), ByVal n10 As Global.System.Nullable(Of Integer), ByVal d1 As Global.System.Nullable(Of Date), ByVal d2 As Global.System.Nullable(Of Date), ByVal d3 As Global.System.Nullable(Of Date), ByVal d4 As Global.System.Nullable(Of Date), ByVal d5 As Global.System.Nullable(Of Date), ByVal m1 As String, ByVal m2 As String, ByVal m3 As String, ByVal L1() As Byte, ByVal L2() As Byte, ByVal sn1 As Global.System.Nullable(Of Single), ByVal sn2 As Global.System.Nullable(Of Single), ByVal sn3 As Global.System.Nullable(Of Single), ByVal sn4 As Global.System.Nullable(Of Single), ByVal sn5 As Global.System.Nullable(Of Single), ByVal st1 As String, ByVal st2 As String, ByVal st3 As String, ByVal st4 As String, ByVal st5 As String, ByVal st6 As String, ByVal st7 As String, ByVal st8 As String, ByVal st9 As String, ByVal st10 As String, ByVal st11 As String, ByVal st12 As String, ByVal st13 As String, ByVal st14 As String, ByVal st15 As String, ByVal st16 As String, ByVal st17 As String, ByVal st18 As Global.System.Nullable(Of Boolean), ByVal st19 As Global.System.Nullable(Of Boolean), ByVal st20 As String, ByVal st21 As String, ByVal st22 As String, ByVal st23 As String, ByVal st24 As String, ByVal st25 As String, ByVal st26 As String, ByVal st27 As String, ByVal st28 As String, ByVal st29 As String, ByVal EM01 As String, ByVal EM02 As String, ByVal EM03 As String, ByVal EM04 As String, ByVal EM05 As String, ByVal EM06 As String, ByVal EM07 As String, ByVal EM08 As String, ByVal EM09 As String, ByVal EM10 As String, ByVal EM11 As String, ByVal EM12 As String, ByVal e1 As Global.System.Nullable(Of Single), ByVal e2 As Global.System.Nullable(Of Single), ByVal e3 As Global.System.Nullable(Of Single), ByVal e4 As Global.System.Nullable(Of Single), ByVal e5 As Global.System.Nullable(Of Single), ByVal e6 As Global.System.Nullable(Of Single), ByVal e7 As Global.System.Nullable(Of Single), ByVal e8 As Global.System.Nullable(Of Single), ByVal e9 As Global.System.Nullable(Of Single), ByVal e10 As Global.System.Nullable(Of Single), ByVal st30 As String, ByVal Logo() As Byte, ByVal Original_ID As Integer, ByVal Original_t1 As String, ByVal Original_t2 As String, ByVal Original_t3 As String, ByVal Original_t4 As String, ByVal Original_t5 As String, ByVal Original_t6 As String, ByVal Original_t7 As String, ByVal Original_t8 As String, ByVal Original_t9 As String, ByVal Original_t10 As String, ByVal Original_t11 As String, ByVal Original_t12 As String, ByVal Original_t13 As String, ByVal Original_t14 As String, ByVal Original_t15 As String, ByVal Original_o1 As Global.System.Nullable(Of Boolean), ByVal Original_o2 As Global.System.Nullable(Of Boolean), ByVal Original_o3 As Global.System.Nullable(Of Boolean), ByVal Original_o4 As Global.System.Nullable(Of Boolean), ByVal Original_o5 As Global.System.Nullable(Of Boolean), ByVal Original_o6 As Global.System.Nullable(Of Boolean), ByVal Original_o7 As Global.System.Nullable(Of Boolean), ByVal Original_o8 As Global.System.Nullable(Of Boolean), ByVal Original_o9 As Global.System.Nullable(Of Boolean), ByVal Original_o10 As Global.System.Nullable(Of Boolean), ByVal Original_n1 As Global.System.Nullable(Of Integer), ByVal Original_n2 As Global.System.Nullable(Of Integer), ByVal Original_n3 As Global.System.Nullable(Of Integer), ByVal Original_n4 As Global.System.Nullable(Of Integer), ByVal Original_n5 As Global.System.Nullable(Of Integer), ByVal Original_n6 As Global.System.Nullable(Of Integer), ByVal Original_n7 As Global.System.Nullable(Of Integer), ByVal Original_n8 As Global.System.Nullable(Of Integer), ByVal Original_n9 As Global.System.Nullable(Of Integer), ByVal Original_n10 As Global.System.Nullable(Of Integer), ByVal Original_d1 As Global.System.Nullable(Of Date), ByVal Original_d2 As Global.System.Nullable(Of Date), ByVal Original_d3 As Global.System.Nullable(Of Date), ByVal Original_d4 As Global.System.Nullable(Of Date), ByVal Original_d5 As Global.System.Nullable(Of Date), ByVal Original_sn1 As Global.System.Nullable(Of Single), ByVal Original_sn2 As Global.System.Nullable(Of Single), ByVal Original_sn3 As Global.System.Nullable(Of Single), ByVal Original_sn4 As Global.System.Nullable(Of Single), ByVal Original_sn5 As Global.System.Nullable(Of Single), ByVal Original_st1 As String, ByVal Original_st2 As String, ByVal Original_st3 As String, ByVal Original_st4 As String, ByVal Original_st5 As String, ByVal Original_st6 As String, ByVal Original_st7 As String, ByVal Original_st8 As String, ByVal Original_st9 As String, ByVal Original_st10 As String, ByVal Original_st11 As String, ByVal Original_st12 As String, ByVal Original_st13 As String, ByVal Original_st14 As String, ByVal Original_st15 As String, ByVal Original_st16 As String, ByVal Original_st17 As String, ByVal Original_st18 As Global.System.Nullable(Of Boolean), ByVal Original_st19 As Global.System.Nullable(Of Boolean), ByVal Original_st20 As String, ByVal Original_st21 As String, ByVal Original_st22 As String, ByVal Original_st23 As String, ByVal Original_st24 As String, ByVal Original_st25 As String, ByVal Original_st26 As String, ByVal Original_st27 As String, ByVal Original_st28 As String, ByVal Original_st29 As String, ByVal Original_EM01 As String, ByVal Original_EM02 As String, ByVal Original_EM03 As String, ByVal Original_EM04 As String, ByVal Original_EM05 As String, ByVal Original_EM06 As String, ByVal Original_EM07 As String, ByVal Original_EM08 As String, ByVal Original_EM09 As String, ByVal Original_EM10 As String, ByVal Original_EM11 As String, ByVal Original_EM12 As String, ByVal Original_e1 As Global.System.Nullable(Of Single), ByVal Original_e2 As Global.System.Nullable(Of Single), ByVal Original_e3 As Global.System.Nullable(Of Single), ByVal Original_e4 As Global.System.Nullable(Of Single), ByVal Original_e5 As Global.System.Nullable(Of Single), ByVal Original_e6 As Global.System.Nullable(Of Single), ByVal Original_e7 As Global.System.Nullable(Of Single), ByVal Original_e8 As Global.System.Nullable(Of Single), ByVal Original_e9 As Global.System.Nullable(Of Single), ByVal Original_e10 As Global.System.Nullable(Of Single), ByVal Original_st30 As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ID,Integer)
            If (t1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(t1,String)
            End If
            If (t2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(t2,String)
            End If
            If (t3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(t3,String)
            End If
            If (t4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(t4,String)
            End If
            If (t5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(t5,String)
            End If
            If (t6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(t6,String)
            End If
            If (t7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(t7,String)
            End If
            If (t8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(t8,String)
            End If
            If (t9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(t9,String)
            End If
            If (t10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(t10,String)
            End If
            If (t11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(t11,String)
            End If
            If (t12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(t12,String)
            End If
            If (t13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(t13,String)
            End If
            If (t14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(t14,String)
            End If
            If (t15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(t15,String)
            End If
            If (o1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(o1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (o2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(o2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (o3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(o3.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (o4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(o4.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (o5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(o5.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (o6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(o6.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (o7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(o7.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (o8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(o8.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (o9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(o9.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (o10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(o10.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (n1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(n1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (n2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(n2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (n3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(n3.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (n4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(n4.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (n5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(n5.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (n6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(n6.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (n7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(n7.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (n8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(n8.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (n9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(n9.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(n10.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (d1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(d1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (d2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(d2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (d3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(d3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (d4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(d4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (d5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(d5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (m1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(m1,String)
            End If
            If (m2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(m2,String)
            End If
            If (m3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(m3,String)
            End If
            If (L1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(L1,Byte())
            End If
            If (L2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(L2,Byte())
            End If
            If (sn1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(sn1.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (sn2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(sn2.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (sn3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(sn3.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (sn4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(sn4.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (sn5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(sn5.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (st1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(st1,String)
            End If
            If (st2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(st2,String)
            End If
            If (st3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(st3,String)
            End If
            If (st4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(st4,String)
            End If
            If (st5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(st5,String)
            End If
            If (st6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(st6,String)
            End If
            If (st7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(st7,String)
            End If
            If (st8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(st8,String)
            End If
            If (st9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(st9,String)
            End If
            If (st10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(st10,String)
            End If
            If (st11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(st11,String)
            End If
            If (st12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(st12,String)
            End If
            If (st13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(st13,String)
            End If
            If (st14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(st14,String)
            End If
            If (st15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(st15,String)
            End If
            If (st16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(st16,String)
            End If
            If (st17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(st17,String)
            End If
            If (st18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(st18.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (st19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(st19.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (st20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(st20,String)
            End If
            If (st21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(st21,String)
            End If
            If (st22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(st22,String)
            End If
            If (st23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(st23,String)
            End If
            If (st24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(st24,String)
            End If
            If (st25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(st25,String)
            End If
            If (st26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(st26,String)
            End If
            If (st27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(st27,String)
            End If
            If (st28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(st28,String)
            End If
            If (st29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(st29,String)
            End If
            If (EM01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(EM01,String)
            End If
            If (EM02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(EM02,String)
            End If
            If (EM03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(EM03,String)
            End If
            If (EM04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(EM04,String)
            End If
            If (EM05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(EM05,String)
            End If
            If (EM06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(EM06,String)
            End If
            If (EM07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(EM07,String)
            End If
            If (EM08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(EM08,String)
            End If
            If (EM09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(EM09,String)
            End If
            If (EM10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(EM10,String)
            End If
            If (EM11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(EM11,String)
            End If
            If (EM12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(EM12,String)
            End If
            If (e1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(e1.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (e2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(e2.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (e3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(e3.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (e4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(e4.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (e5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(e5.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (e6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(e6.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (e7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(e7.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (e8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(e8.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (e9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(e9.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (e10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(e10.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (st30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(st30,String)
            End If
            If (Logo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Logo,Byte())
            End If
            Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_ID,Integer)
            If (Original_t1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_t1,String)
            End If
            If (Original_t2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_t2,String)
            End If
            If (Original_t3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_t3,String)
            End If
            If (Original_t4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_t4,String)
            End If
            If (Original_t5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_t5,String)
            End If
            If (Original_t6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_t6,String)
            End If
            If (Original_t7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_t7,String)
            End If
            If (Original_t8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_t8,String)
            End If
            If (Original_t9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_t9,String)
            End If
            If (Original_t10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_t10,String)
            End If
            If (Original_t11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_t11,String)
            End If
            If (Original_t12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_t12,String)
            End If
            If (Original_t13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_t13,String)
            End If
            If (Original_t14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_t14,String)
            End If
            If (Original_t15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_t15,String)
            End If
            If (Original_o1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_o1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_o2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_o2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_o3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_o3.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_o4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_o4.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_o5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_o5.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_o6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_o6.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_o7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_o7.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_o8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_o8.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_o9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_o9.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_o10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_o10.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_n1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_n1.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_n2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_n2.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_n3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_n3.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_n4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_n4.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_n5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_n5.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_n6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_n6.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_n7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_n7.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_n8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_n8.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_n9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_n9.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_n10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_n10.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_d1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_d1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_d2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_d2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_d3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_d3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_d4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_d4.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_d5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_d5.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_sn1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_sn1.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_sn2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_sn2.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_sn3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_sn3.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_sn4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_sn4.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_sn5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_sn5.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_st1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_st1,String)
            End If
            If (Original_st2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_st2,String)
            End If
            If (Original_st3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_st3,String)
            End If
            If (Original_st4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_st4,String)
            End If
            If (Original_st5 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_st5,String)
            End If
            If (Original_st6 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_st6,String)
            End If
            If (Original_st7 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_st7,String)
            End If
            If (Original_st8 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_st8,String)
            End If
            If (Original_st9 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_st9,String)
            End If
            If (Original_st10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_st10,String)
            End If
            If (Original_st11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_st11,String)
            End If
            If (Original_st12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_st12,String)
            End If
            If (Original_st13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_st13,String)
            End If
            If (Original_st14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_st14,String)
            End If
            If (Original_st15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_st15,String)
            End If
            If (Original_st16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_st16,String)
            End If
            If (Original_st17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_st17,String)
            End If
            If (Original_st18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_st18.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (Original_st19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_st19.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(232).Value = Global.System.DBNull.Value
            End If
            If (Original_st20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(Original_st20,String)
            End If
            If (Original_st21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(Original_st21,String)
            End If
            If (Original_st22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(238).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(Original_st22,String)
            End If
            If (Original_st23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(240).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(Original_st23,String)
            End If
            If (Original_st24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(242).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(Original_st24,String)
            End If
            If (Original_st25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(244).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(Original_st25,String)
            End If
            If (Original_st26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(246).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(Original_st26,String)
            End If
            If (Original_st27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(248).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(Original_st27,String)
            End If
            If (Original_st28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(250).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(Original_st28,String)
            End If
            If (Original_st29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(252).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(Original_st29,String)
            End If
            If (Original_EM01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(Original_EM01,String)
            End If
            If (Original_EM02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(Original_EM02,String)
            End If
            If (Original_EM03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(Original_EM03,String)
            End If
            If (Original_EM04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(260).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(Original_EM04,String)
            End If
            If (Original_EM05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(262).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(Original_EM05,String)
            End If
            If (Original_EM06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(264).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(Original_EM06,String)
            End If
            If (Original_EM07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(266).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(Original_EM07,String)
            End If
            If (Original_EM08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(268).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(Original_EM08,String)
            End If
            If (Original_EM09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(270).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(Original_EM09,String)
            End If
            If (Original_EM10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(272).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(Original_EM10,String)
            End If
            If (Original_EM11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(274).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(Original_EM11,String)
            End If
            If (Original_EM12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(276).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(Original_EM12,String)
            End If
            If (Original_e1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(Original_e1.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(278).Value = Global.System.DBNull.Value
            End If
            If (Original_e2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(Original_e2.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(280).Value = Global.System.DBNull.Value
            End If
            If (Original_e3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(Original_e3.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(282).Value = Global.System.DBNull.Value
            End If
            If (Original_e4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(Original_e4.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(284).Value = Global.System.DBNull.Value
            End If
            If (Original_e5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(Original_e5.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(286).Value = Global.System.DBNull.Value
            End If
            If (Original_e6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(Original_e6.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(288).Value = Global.System.DBNull.Value
            End If
            If (Original_e7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(Original_e7.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(290).Value = Global.System.DBNull.Value
            End If
            If (Original_e8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(Original_e8.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(292).Value = Global.System.DBNull.Value
            End If
            If (Original_e9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(Original_e9.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(294).Value = Global.System.DBNull.Value
            End If
            If (Original_e10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(Original_e10.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(296).Value = Global.System.DBNull.Value
            End If
            If (Original_st30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(298).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(Original_st30,String)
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
