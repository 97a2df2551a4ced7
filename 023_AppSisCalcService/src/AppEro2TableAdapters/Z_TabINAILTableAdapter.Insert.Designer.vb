Option Strict Off
Option Explicit On

Namespace AppEro2TableAdapters
    
    Partial Public Class Z_TabINAILTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal CodErogante As Integer, ByVal Codice As Integer, ByVal DT00 As String, ByVal DT01 As String, ByVal ND00 As Global.System.Nullable(Of Decimal), ByVal ND01 As Global.System.Nullable(Of Decimal), ByVal ND02 As Global.System.Nullable(Of Decimal), ByVal ND03 As Global.System.Nullable(Of Decimal), ByVal ND04 As Global.System.Nullable(Of Decimal), ByVal ND05 As Global.System.Nullable(Of Decimal), ByVal ND06 As Global.System.Nullable(Of Decimal), ByVal ND07 As Global.System.Nullable(Of Decimal), ByVal ND08 As Global.System.Nullable(Of Decimal), ByVal ND09 As Global.System.Nullable(Of Decimal), ByVal ND10 As Global.System.Nullable(Of Decimal), ByVal ND11 As Global.System.Nullable(Of Decimal), ByVal ND12 As Global.System.Nullable(Of Decimal), ByVal ND13 As Global.System.Nullable(Of Decimal), ByVal ND14 As Global.System.Nullable(Of Decimal), ByVal ND15 As Global.System.Nullable(Of Decimal), ByVal ND16 As Global.System.Nullable(Of Decimal), ByVal ND17 As Global.System.Nullable(Of Decimal), ByVal ND18 As Global.System.Nullable(Of Decimal), ByVal ND19 As Global.System.Nullable(Of Decimal), ByVal ND20 As Global.System.Nullable(Of Decimal), ByVal ND21 As Global.System.Nullable(Of Decimal), ByVal ND22 As Global.System.Nullable(Of Decimal), ByVal ND23 As Global.System.Nullable(Of Decimal), ByVal ND24 As Global.System.Nullable(Of Decimal), ByVal ND25 As Global.System.Nullable(Of Decimal), ByVal ND26 As Global.System.Nullable(Of Decimal), ByVal ND27 As Global.System.Nullable(Of Decimal), ByVal ND28 As Global.System.Nullable(Of Decimal), ByVal ND29 As Global.System.Nullable(Of Decimal), ByVal ND30 As Global.System.Nullable(Of Decimal), ByVal ND31 As Global.System.Nullable(Of Decimal), ByVal ND32 As Global.System.Nullable(Of Decimal), ByVal ND33 As Global.System.Nullable(Of Decimal), ByVal ND34 As Global.System.Nullable(Of Decimal), ByVal ND35 As Global.System.Nullable(Of Decimal), ByVal ND36 As Global.System.Nullable(Of Decimal), ByVal ND37 As Global.System.Nullable(Of Decimal), ByVal ND38 As Global.System.Nullable(Of Decimal), ByVal ND39 As Global.System.Nullable(Of Decimal), ByVal ND40 As Global.System.Nullable(Of Decimal), ByVal ND41 As Global.System.Nullable(Of Decimal), ByVal ND42 As Global.System.Nullable(Of Decimal), ByVal ND43 As Global.System.Nullable(Of Decimal), ByVal ND44 As Global.System.Nullable(Of Decimal), ByVal ND45 As Global.System.Nullable(Of Decimal), ByVal ND46 As Global.System.Nullable(Of Decimal), ByVal ND47 As Global.System.Nullable(Of Decimal), ByVal ND48 As Global.System.Nullable(Of Decimal), ByVal ND49 As Global.System.Nullable(Of Decimal), ByVal ND50 As Global.System.Nullable(Of Decimal), ByVal ND51 As Global.System.Nullable(Of Decimal), ByVal ND52 As Global.System.Nullable(Of Decimal), ByVal ND53 As Global.System.Nullable(Of Decimal), ByVal ND54 As Global.System.Nullable(Of Decimal), ByVal ND55 As Global.System.Nullable(Of Decimal), ByVal ND56 As Global.System.Nullable(Of Decimal), ByVal ND57 As Global.System.Nullable(Of Decimal), ByVal ND58 As Global.System.Nullable(Of Decimal), ByVal ND59 As Global.System.Nullable(Of Decimal), ByVal ND60 As Global.System.Nullable(Of Decimal), ByVal ND61 As Global.System.Nullable(Of Decimal), ByVal ND62 As Global.System.Nullable(Of Decimal), ByVal ND63 As Global.System.Nullable(Of Decimal), ByVal ND64 As Global.System.Nullable(Of Decimal), ByVal ND65 As Global.System.Nullable(Of Decimal), ByVal ND66 As Global.System.Nullable(Of Decimal), ByVal ND67 As Global.System.Nullable(Of Decimal), ByVal ND68 As Global.System.Nullable(Of Decimal), ByVal ND69 As Global.System.Nullable(Of Decimal), ByVal ND70 As Global.System.Nullable(Of Decimal), ByVal AL00 As Global.System.Nullable(Of Single), ByVal AL01 As Global.System.Nullable(Of Single), ByVal AL02 As Global.System.Nullable(Of Single), ByVal AL03 As Global.System.Nullable(Of Single), ByVal AL04 As Global.System.Nullable(Of Single), ByVal AL05 As Global.System.Nullable(Of Single), ByVal AL06 As Global.System.Nullable(Of Single), ByVal AL07 As Global.System.Nullable(Of Single), ByVal AL08 As Global.System.Nullable(Of Single), ByVal AL09 As Global.System.Nullable(Of Single), ByVal AL10 As Global.System.Nullable(Of Single), ByVal AL11 As Global.System.Nullable(Of Single), ByVal AL12 As Global.System.Nullable(Of Single), ByVal AL13 As Global.System.Nullable(Of Single), ByVal AL14 As Global.System.Nullable(Of Single), ByVal AL15 As Global.System.Nullable(Of Single), ByVal TX03 As String, ByVal TX04 As String, ByVal TX05 As String, ByVal TX06 As String, ByVal TX07 As String, ByVal TX08 As String, ByVal TX09 As String, ByVal TX10 As String, ByVal TX11 As String, ByVal TX12 As String, ByVal TX13 As String, ByVal TX14 As String, ByVal TX15 As String, ByVal TX16 As String, ByVal TX17 As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(Codice,Integer)
            If (DT00 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(DT00,String)
            End If
            If (DT01 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DT01,String)
            End If
            If (ND00.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(ND00.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (ND01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ND01.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (ND02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ND02.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (ND03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(ND03.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (ND04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ND04.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (ND05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(ND05.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (ND06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(ND06.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (ND07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ND07.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ND08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ND08.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ND09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(ND09.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (ND10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ND10.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (ND11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ND11.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ND12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ND12.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (ND13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ND13.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ND14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ND14.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (ND15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ND15.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ND16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ND16.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ND17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ND17.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (ND18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ND18.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (ND19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(ND19.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (ND20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(ND20.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (ND21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(ND21.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ND22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ND22.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ND23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ND23.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (ND24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ND24.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ND25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ND25.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (ND26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(ND26.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ND27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ND27.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (ND28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ND28.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ND29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ND29.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (ND30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(ND30.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (ND31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ND31.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (ND32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ND32.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (ND33.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(ND33.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (ND34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(ND34.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (ND35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(ND35.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (ND36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(ND36.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (ND37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ND37.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (ND38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ND38.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (ND39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(ND39.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (ND40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(ND40.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ND41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ND41.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ND42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ND42.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (ND43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(ND43.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (ND44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(ND44.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (ND45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(ND45.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (ND46.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(ND46.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (ND47.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ND47.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (ND48.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(ND48.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (ND49.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(ND49.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (ND50.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ND50.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (ND51.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(ND51.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (ND52.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ND52.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (ND53.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(ND53.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (ND54.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(ND54.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (ND55.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ND55.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (ND56.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(ND56.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (ND57.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(ND57.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ND58.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ND58.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ND59.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(ND59.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (ND60.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ND60.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (ND61.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(ND61.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (ND62.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(ND62.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (ND63.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(ND63.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (ND64.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(ND64.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (ND65.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(ND65.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (ND66.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(ND66.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (ND67.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(ND67.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (ND68.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(ND68.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (ND69.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(ND69.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (ND70.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(ND70.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (AL00.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(AL00.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (AL01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(AL01.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (AL02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(AL02.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (AL03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(AL03.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (AL04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(AL04.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (AL05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(AL05.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (AL06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(AL06.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (AL07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(AL07.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (AL08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(AL08.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (AL09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(AL09.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (AL10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(AL10.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (AL11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(AL11.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (AL12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(AL12.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (AL13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(AL13.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (AL14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(AL14.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (AL15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(AL15.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (TX03 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(TX03,String)
            End If
            If (TX04 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(TX04,String)
            End If
            If (TX05 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(TX05,String)
            End If
            If (TX06 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(TX06,String)
            End If
            If (TX07 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(TX07,String)
            End If
            If (TX08 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(TX08,String)
            End If
            If (TX09 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(TX09,String)
            End If
            If (TX10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(TX10,String)
            End If
            If (TX11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(TX11,String)
            End If
            If (TX12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(TX12,String)
            End If
            If (TX13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(TX13,String)
            End If
            If (TX14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(TX14,String)
            End If
            If (TX15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(TX15,String)
            End If
            If (TX16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(TX16,String)
            End If
            If (TX17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(TX17,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
    End Class
    
End Namespace
