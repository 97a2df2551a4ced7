Namespace AppGenTableAdapters
    
    Partial Public Class A_GlobSetupTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal ID As Integer,  _
                    ByVal t1 As String,  _
                    ByVal t2 As String,  _
                    ByVal t3 As String,  _
                    ByVal t4 As String,  _
                    ByVal t5 As String,  _
                    ByVal t6 As String,  _
                    ByVal t7 As String,  _
                    ByVal t8 As String,  _
                    ByVal t9 As String,  _
                    ByVal t10 As String,  _
                    ByVal t11 As String,  _
                    ByVal t12 As String,  _
                    ByVal t13 As String,  _
                    ByVal t14 As String,  _
                    ByVal t15 As String,  _
                    ByVal o1 As Global.System.Nullable(Of Boolean),  _
                    ByVal o2 As Global.System.Nullable(Of Boolean),  _
                    ByVal o3 As Global.System.Nullable(Of Boolean),  _
                    ByVal o4 As Global.System.Nullable(Of Boolean),  _
                    ByVal o5 As Global.System.Nullable(Of Boolean),  _
                    ByVal o6 As Global.System.Nullable(Of Boolean),  _
                    ByVal o7 As Global.System.Nullable(Of Boolean),  _
                    ByVal o8 As Global.System.Nullable(Of Boolean),  _
                    ByVal o9 As Global.System.Nullable(Of Boolean),  _
                    ByVal o10 As Global.System.Nullable(Of Boolean),  _
                    ByVal n1 As Global.System.Nullable(Of Integer),  _
                    ByVal n2 As Global.System.Nullable(Of Integer),  _
                    ByVal n3 As Global.System.Nullable(Of Integer),  _
                    ByVal n4 As Global.System.Nullable(Of Integer),  _
                    ByVal n5 As Global.System.Nullable(Of Integer),  _
                    ByVal n6 As Global.System.Nullable(Of Integer),  _
                    ByVal n7 As Global.System.Nullable(Of Integer),  _
                    ByVal n8 As Global.System.Nullable(Of Integer),  _
                    ByVal n9 As Global.System.Nullable(Of Integer),  _
                    ByVal n10 As Global.System.Nullable(Of Integer),  _
                    ByVal d1 As Global.System.Nullable(Of Date),  _
                    ByVal d2 As Global.System.Nullable(Of Date),  _
                    ByVal d3 As Global.System.Nullable(Of Date),  _
                    ByVal d4 As Global.System.Nullable(Of Date),  _
                    ByVal d5 As Global.System.Nullable(Of Date),  _
                    ByVal m1 As String,  _
                    ByVal m2 As String,  _
                    ByVal m3 As String,  _
                    ByVal L1 As Byte(),  _
                    ByVal L2 As Byte(),  _
                    ByVal sn1 As Global.System.Nullable(Of Single),  _
                    ByVal sn2 As Global.System.Nullable(Of Single),  _
                    ByVal sn3 As Global.System.Nullable(Of Single),  _
                    ByVal sn4 As Global.System.Nullable(Of Single),  _
                    ByVal sn5 As Global.System.Nullable(Of Single),  _
                    ByVal st1 As String,  _
                    ByVal st2 As String,  _
                    ByVal st3 As String,  _
                    ByVal st4 As String,  _
                    ByVal st5 As String,  _
                    ByVal st6 As String,  _
                    ByVal st7 As String,  _
                    ByVal st8 As String,  _
                    ByVal st9 As String,  _
                    ByVal st10 As String,  _
                    ByVal st11 As String,  _
                    ByVal st12 As String,  _
                    ByVal st13 As String,  _
                    ByVal st14 As String,  _
                    ByVal st15 As String,  _
                    ByVal st16 As String,  _
                    ByVal st17 As String,  _
                    ByVal st18 As Global.System.Nullable(Of Boolean),  _
                    ByVal st19 As Global.System.Nullable(Of Boolean),  _
                    ByVal st20 As String,  _
                    ByVal st21 As String,  _
                    ByVal st22 As String,  _
                    ByVal st23 As String,  _
                    ByVal st24 As String,  _
                    ByVal st25 As String,  _
                    ByVal st26 As String,  _
                    ByVal st27 As String,  _
                    ByVal st28 As String,  _
                    ByVal st29 As String,  _
                    ByVal EM01 As String,  _
                    ByVal EM02 As String,  _
                    ByVal EM03 As String,  _
                    ByVal EM04 As String,  _
                    ByVal EM05 As String,  _
                    ByVal EM06 As String,  _
                    ByVal EM07 As String,  _
                    ByVal EM08 As String,  _
                    ByVal EM09 As String,  _
                    ByVal EM10 As String,  _
                    ByVal EM11 As String,  _
                    ByVal EM12 As String,  _
                    ByVal e1 As Global.System.Nullable(Of Single),  _
                    ByVal e2 As Global.System.Nullable(Of Single),  _
                    ByVal e3 As Global.System.Nullable(Of Single),  _
                    ByVal e4 As Global.System.Nullable(Of Single),  _
                    ByVal e5 As Global.System.Nullable(Of Single),  _
                    ByVal e6 As Global.System.Nullable(Of Single),  _
                    ByVal e7 As Global.System.Nullable(Of Single),  _
                    ByVal e8 As Global.System.Nullable(Of Single),  _
                    ByVal e9 As Global.System.Nullable(Of Single),  _
                    ByVal e10 As Global.System.Nullable(Of Single),  _
                    ByVal st30 As String,  _
                    ByVal Logo As Byte()) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ID,Integer)
            If (t1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(t1,String)
            End If
            If (t2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(t2,String)
            End If
            If (t3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(t3,String)
            End If
            If (t4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(t4,String)
            End If
            If (t5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(t5,String)
            End If
            If (t6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(t6,String)
            End If
            If (t7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(t7,String)
            End If
            If (t8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(t8,String)
            End If
            If (t9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(t9,String)
            End If
            If (t10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(t10,String)
            End If
            If (t11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(t11,String)
            End If
            If (t12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(t12,String)
            End If
            If (t13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(t13,String)
            End If
            If (t14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(t14,String)
            End If
            If (t15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(t15,String)
            End If
            If (o1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(o1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (o2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(o2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (o3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(o3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (o4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(o4.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (o5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(o5.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (o6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(o6.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (o7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(o7.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (o8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(o8.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (o9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(o9.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (o10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(o10.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (n1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(n1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (n2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(n2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (n3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(n3.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (n4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(n4.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (n5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(n5.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (n6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(n6.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (n7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(n7.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (n8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(n8.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (n9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(n9.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(n10.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (d1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(d1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (d2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(d2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (d3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(d3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (d4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(d4.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (d5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(d5.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (m1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(m1,String)
            End If
            If (m2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(m2,String)
            End If
            If (m3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(m3,String)
            End If
            If (L1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(L1,Byte())
            End If
            If (L2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(L2,Byte())
            End If
            If (sn1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(sn1.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (sn2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(sn2.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (sn3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(sn3.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (sn4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(sn4.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (sn5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(sn5.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (st1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(st1,String)
            End If
            If (st2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(st2,String)
            End If
            If (st3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(st3,String)
            End If
            If (st4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(st4,String)
            End If
            If (st5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(st5,String)
            End If
            If (st6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(st6,String)
            End If
            If (st7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(st7,String)
            End If
            If (st8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(st8,String)
            End If
            If (st9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(st9,String)
            End If
            If (st10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(st10,String)
            End If
            If (st11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(st11,String)
            End If
            If (st12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(st12,String)
            End If
            If (st13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(st13,String)
            End If
            If (st14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(st14,String)
            End If
            If (st15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(st15,String)
            End If
            If (st16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(st16,String)
            End If
            If (st17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(st17,String)
            End If
            If (st18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(st18.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (st19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(st19.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (st20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(st20,String)
            End If
            If (st21 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(st21,String)
            End If
            If (st22 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(st22,String)
            End If
            If (st23 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(st23,String)
            End If
            If (st24 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(st24,String)
            End If
            If (st25 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(st25,String)
            End If
            If (st26 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(st26,String)
            End If
            If (st27 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(st27,String)
            End If
            If (st28 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(st28,String)
            End If
            If (st29 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(st29,String)
            End If
            If (EM01 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(EM01,String)
            End If
            If (EM02 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(EM02,String)
            End If
            If (EM03 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(EM03,String)
            End If
            If (EM04 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(EM04,String)
            End If
            If (EM05 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(EM05,String)
            End If
            If (EM06 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(EM06,String)
            End If
            If (EM07 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(EM07,String)
            End If
            If (EM08 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(EM08,String)
            End If
            If (EM09 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(EM09,String)
            End If
            If (EM10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(EM10,String)
            End If
            If (EM11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(EM11,String)
            End If
            If (EM12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(EM12,String)
            End If
            If (e1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(e1.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (e2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(e2.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (e3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(e3.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (e4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(e4.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (e5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(e5.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (e6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(e6.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (e7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(e7.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (e8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(e8.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (e9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(e9.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (e10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(e10.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (st30 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(st30,String)
            End If
            If (Logo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(Logo,Byte())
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
