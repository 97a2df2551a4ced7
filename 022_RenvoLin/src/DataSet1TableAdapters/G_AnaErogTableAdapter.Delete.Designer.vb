Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class G_AnaErogTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_CodErogante As Short, ByVal Original_UtBl As String, ByVal Original_PiCf As String, ByVal Original_Rags As String, ByVal Original_Debr As String, ByVal Original_Ragn As String, ByVal Original_Reno As String, ByVal Original_Sess As String, ByVal Original_Dnas As String, ByVal Original_Cona As String, ByVal Original_Prna As String, ByVal Original_Ntel As String, ByVal Original_Nfax As String, ByVal Original_Emai As String, ByVal Original_Indi As String, ByVal Original_Coap As String, ByVal Original_Comu As String, ByVal Original_Prov As String, ByVal Original_Indl As String, ByVal Original_Capl As String, ByVal Original_Coml As String, ByVal Original_Prol As String, ByVal Original_Indf As String, ByVal Original_Capf As String, ByVal Original_Comf As String, ByVal Original_Prof As String, ByVal Original_Cofr As String, ByVal Original_Cclr As String, ByVal Original_Colr As String, ByVal Original_Nolr As String, ByVal Original_Selr As String, ByVal Original_Dnlr As String, ByVal Original_Cnlr As String, ByVal Original_Pnlr As String, ByVal Original_Inlr As String, ByVal Original_Crlr As String, ByVal Original_Cplr As String, ByVal Original_Prlr As String, ByVal Original_Telr As String, ByVal Original_Nagi As String, ByVal Original_Tiat As String, ByVal Original_Main As String, ByVal Original_Csc1 As String, ByVal Original_Coau As String, ByVal Original_Dmqi As System.Nullable(Of Boolean), ByVal Original_Sein As String, ByVal Original_Csap As String, ByVal Original_Cois As String, ByVal Original_Stdm As System.Nullable(Of Boolean), ByVal Original_Fila As String, ByVal Original_Csin As String, ByVal Original_Mail As String, ByVal Original_Piva As String, ByVal Original_Dces As String, ByVal Original_Rara As System.Nullable(Of Boolean), ByVal Original_Rcts As String, ByVal Original_Scoi As System.Nullable(Of Boolean), ByVal Original_Boll As String, ByVal Original_Azcr As String, ByVal Original_Azdi As String, ByVal Original_Azpr As String, ByVal Original_Azco As String, ByVal Original_Azca As String, ByVal Original_Ct15 As System.Nullable(Of Double), ByVal Original_Crim As System.Nullable(Of Double), ByVal Original_Inas As System.Nullable(Of Boolean), ByVal Original_Iacc As System.Nullable(Of Double), ByVal Original_Iacp As System.Nullable(Of Double), ByVal Original_Maen As String, ByVal Original_Caim As String, ByVal Original_Foso As String, ByVal Original_Csen As String, ByVal Original_Nudi As System.Nullable(Of Short), ByVal Original_CDP1 As System.Nullable(Of Short), ByVal Original_CDP2 As System.Nullable(Of Short), ByVal Original_CDP3 As System.Nullable(Of Short), ByVal Original_CDP4 As System.Nullable(Of Short), ByVal Original_CDP5 As System.Nullable(Of Short), ByVal Original_CDP6 As System.Nullable(Of Short), ByVal Original_CDP7 As System.Nullable(Of Short), ByVal Original_CDP8 As System.Nullable(Of Short), ByVal Original_CDP9 As System.Nullable(Of Short), ByVal Original_CDP10 As System.Nullable(Of Short), ByVal Original_CDP11 As System.Nullable(Of Short), ByVal Original_CDP12 As System.Nullable(Of Short), ByVal Original_CDP13 As System.Nullable(Of Short), ByVal Original_CDP14 As System.Nullable(Of Short), ByVal Original_CDP15 As String, ByVal Original_CDP16 As String, ByVal Original_CDP17 As String, ByVal Original_Fiel As String, ByVal Original_Cfsi As String, ByVal Original_Vasl As String, ByVal Original_Atti As String, ByVal Original_Stat As String, ByVal Original_Cong As String, ByVal Original_Situ As String, ByVal Original_Crut As System.Nullable(Of Double), ByVal Original_Imcr As System.Nullable(Of Double), ByVal Original_Expr As String, ByVal Original_M7701 As System.Nullable(Of Integer), ByVal Original_M7702 As System.Nullable(Of Integer), ByVal Original_Cfit As String, ByVal Original_Niac As String, ByVal Original_Nupr As String, ByVal Original_Dapr As String, ByVal Original_Atqc As String, ByVal Original_Cfir As String, ByVal Original_Chac As String, ByVal Original_Chpe As String, ByVal Original_Fpda As System.Nullable(Of Integer), ByVal Original_Fpal As System.Nullable(Of Integer), ByVal Original_Rida As System.Nullable(Of Integer), ByVal Original_Rial As System.Nullable(Of Integer), ByVal Original_Nout As System.Nullable(Of Integer), ByVal Original_Flse As System.Nullable(Of Boolean), ByVal Original_Euro As System.Nullable(Of Boolean), ByVal Original_Inpd As String, ByVal Original_s01 As String, ByVal Original_s02 As String, ByVal Original_s03 As String, ByVal Original_s04 As String, ByVal Original_s05 As String, ByVal Original_s06 As String, ByVal Original_s07 As String, ByVal Original_s08 As String, ByVal Original_s09 As String, ByVal Original_s10 As String, ByVal Original_s11 As String, ByVal Original_s12 As String, ByVal Original_s13 As String, ByVal Original_s14 As String, ByVal Original_s15 As String, ByVal Original_s16 As String, ByVal Original_s17 As String, ByVal Original_s18 As String, ByVal Original_s19 As String, ByVal Original_s20 As String, ByVal Original_s21 As String, ByVal Original_s22 As String, ByVal Original_s23 As String, ByVal Original_s24 As String, ByVal Original_s25 As String, ByVal Original_s26 As String, ByVal Original_s27 As String, ByVal Original_s28 As String, ByVal Original_s29 As String, ByVal Original_s30 As String, ByVal Original_s31 As String, ByVal Original_s32 As String, ByVal Original_s33 As String, ByVal Original_s34 As String, ByVal Original_s35 As String, ByVal Original_s36 As String, ByVal Original_s37 As String, ByVal Original_s38 As String, ByVal Original_s39 As String, ByVal Original_s40 As String, ByVal Original_s41 As String, ByVal Original_s42 As String, ByVal Original_s43 As String, ByVal Original_s44 As String, ByVal Original_s45 As String, ByVal Original_s46 As String, ByVal Original_s47 As String, ByVal Original_s48 As String, ByVal Original_s49 As String, ByVal Original_s50 As String, ByVal Original_s51 As String, ByVal Original_s52 As String, ByVal Original_s53 As String, ByVal Original_s54 As String, ByVal Original_s55 As String, ByVal Original_s56 As String, ByVal Original_s57 As String, ByVal Original_s58 As String, ByVal Original_d01 As System.Nullable(Of Date), ByVal Original_d02 As System.Nullable(Of Date), ByVal Original_d03 As System.Nullable(Of Date), ByVal Original_d04 As System.Nullable(Of Date), ByVal Original_d05 As System.Nullable(Of Date), ByVal Original_d06 As System.Nullable(Of Date), ByVal Original_d07 As System.Nullable(Of Date), ByVal Original_d08 As System.Nullable(Of Date), ByVal Original_d09 As System.Nullable(Of Date), ByVal Original_d10 As System.Nullable(Of Date), ByVal Original_n01 As System.Nullable(Of Double), ByVal Original_n02 As System.Nullable(Of Double), ByVal Original_n03 As System.Nullable(Of Double), ByVal Original_n04 As System.Nullable(Of Double), ByVal Original_n05 As System.Nullable(Of Double), ByVal Original_n06 As System.Nullable(Of Double), ByVal Original_n07 As System.Nullable(Of Double), ByVal Original_n08 As System.Nullable(Of Double), ByVal Original_n09 As System.Nullable(Of Double), ByVal Original_n10 As System.Nullable(Of Double), ByVal Original_n11 As System.Nullable(Of Double), ByVal Original_n12 As System.Nullable(Of Double), ByVal Original_n13 As System.Nullable(Of Double), ByVal Original_n14 As System.Nullable(Of Double), ByVal Original_n15 As System.Nullable(Of Double), ByVal Original_n16 As System.Nullable(Of Double), ByVal Original_n17 As System.Nullable(Of Double), ByVal Original_n18 As System.Nullable(Of Double), ByVal Original_n19 As System.Nullable(Of Double), ByVal Original_n20 As System.Nullable(Of Double), ByVal Original_O1 As System.Nullable(Of Boolean), ByVal Original_O2 As System.Nullable(Of Boolean), ByVal Original_O3 As System.Nullable(Of Boolean), ByVal Original_O4 As System.Nullable(Of Boolean), ByVal Original_O5 As System.Nullable(Of Boolean), ByVal Original_O6 As System.Nullable(Of Boolean), ByVal Original_O7 As System.Nullable(Of Boolean), ByVal Original_O8 As System.Nullable(Of Boolean), ByVal Original_O9 As System.Nullable(Of Boolean), ByVal Original_O10 As System.Nullable(Of Boolean), ByVal Original_Boll1 As String, ByVal Original_P01 As String, ByVal Original_P02 As String, ByVal Original_P03 As String, ByVal Original_P04 As String, ByVal Original_P05 As String, ByVal Original_P06 As String, ByVal Original_P07 As String, ByVal Original_P08 As String, ByVal Original_P09 As String, ByVal Original_P10 As String, ByVal Original_Cods As String, ByVal Original_Atfr As System.Nullable(Of Double), ByVal Original_Rieu As System.Nullable(Of Boolean), ByVal Original_Tidi As System.Nullable(Of Boolean), ByVal Original_Fipc As System.Nullable(Of Boolean), ByVal Original_Fidi As System.Nullable(Of Boolean), ByVal Original_Itdc As System.Nullable(Of Boolean), ByVal Original_Itds As System.Nullable(Of Boolean), ByVal Original_Rqtc As System.Nullable(Of Boolean), ByVal Original_Vadf As String, ByVal Original_s59 As String, ByVal Original_s60 As String, ByVal Original_s61 As String, ByVal Original_s62 As String, ByVal Original_s63 As String, ByVal Original_s64 As String, ByVal Original_s65 As String, ByVal Original_O11 As System.Nullable(Of Boolean), ByVal Original_sfsr As System.Nullable(Of Integer), ByVal Original_n21 As System.Nullable(Of Double), ByVal Original_PEC As String, ByVal Original_emai1 As String, ByVal Original_O12 As System.Nullable(Of Boolean), ByVal Original_O13 As System.Nullable(Of Boolean), ByVal Original_SCEspanso As System.Nullable(Of Boolean), ByVal Original_s66 As String, ByVal Original_O14 As System.Nullable(Of Boolean)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_CodErogante,Short)
            If (Original_UtBl Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_UtBl,String)
            End If
            If (Original_PiCf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_PiCf,String)
            End If
            If (Original_Rags Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Rags,String)
            End If
            If (Original_Debr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_Debr,String)
            End If
            If (Original_Ragn Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_Ragn,String)
            End If
            If (Original_Reno Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_Reno,String)
            End If
            If (Original_Sess Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_Sess,String)
            End If
            If (Original_Dnas Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_Dnas,String)
            End If
            If (Original_Cona Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_Cona,String)
            End If
            If (Original_Prna Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_Prna,String)
            End If
            If (Original_Ntel Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_Ntel,String)
            End If
            If (Original_Nfax Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Nfax,String)
            End If
            If (Original_Emai Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_Emai,String)
            End If
            If (Original_Indi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_Indi,String)
            End If
            If (Original_Coap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_Coap,String)
            End If
            If (Original_Comu Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_Comu,String)
            End If
            If (Original_Prov Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_Prov,String)
            End If
            If (Original_Indl Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_Indl,String)
            End If
            If (Original_Capl Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_Capl,String)
            End If
            If (Original_Coml Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_Coml,String)
            End If
            If (Original_Prol Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_Prol,String)
            End If
            If (Original_Indf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_Indf,String)
            End If
            If (Original_Capf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_Capf,String)
            End If
            If (Original_Comf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_Comf,String)
            End If
            If (Original_Prof Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_Prof,String)
            End If
            If (Original_Cofr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(Original_Cofr,String)
            End If
            If (Original_Cclr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(Original_Cclr,String)
            End If
            If (Original_Colr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(Original_Colr,String)
            End If
            If (Original_Nolr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(Original_Nolr,String)
            End If
            If (Original_Selr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(Original_Selr,String)
            End If
            If (Original_Dnlr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(Original_Dnlr,String)
            End If
            If (Original_Cnlr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(Original_Cnlr,String)
            End If
            If (Original_Pnlr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(Original_Pnlr,String)
            End If
            If (Original_Inlr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(Original_Inlr,String)
            End If
            If (Original_Crlr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(Original_Crlr,String)
            End If
            If (Original_Cplr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(Original_Cplr,String)
            End If
            If (Original_Prlr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(Original_Prlr,String)
            End If
            If (Original_Telr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(Original_Telr,String)
            End If
            If (Original_Nagi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(Original_Nagi,String)
            End If
            If (Original_Tiat Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(Original_Tiat,String)
            End If
            If (Original_Main Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(Original_Main,String)
            End If
            If (Original_Csc1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(Original_Csc1,String)
            End If
            If (Original_Coau Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(Original_Coau,String)
            End If
            If (Original_Dmqi.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(Original_Dmqi.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_Sein Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(Original_Sein,String)
            End If
            If (Original_Csap Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(Original_Csap,String)
            End If
            If (Original_Cois Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(Original_Cois,String)
            End If
            If (Original_Stdm.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(Original_Stdm.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_Fila Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(Original_Fila,String)
            End If
            If (Original_Csin Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(Original_Csin,String)
            End If
            If (Original_Mail Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(Original_Mail,String)
            End If
            If (Original_Piva Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(Original_Piva,String)
            End If
            If (Original_Dces Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(Original_Dces,String)
            End If
            If (Original_Rara.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(Original_Rara.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_Rcts Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(Original_Rcts,String)
            End If
            If (Original_Scoi.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(Original_Scoi.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_Boll Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(Original_Boll,String)
            End If
            If (Original_Azcr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(Original_Azcr,String)
            End If
            If (Original_Azdi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(Original_Azdi,String)
            End If
            If (Original_Azpr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(Original_Azpr,String)
            End If
            If (Original_Azco Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(Original_Azco,String)
            End If
            If (Original_Azca Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(Original_Azca,String)
            End If
            If (Original_Ct15.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(Original_Ct15.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_Crim.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(Original_Crim.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_Inas.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(Original_Inas.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_Iacc.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(Original_Iacc.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_Iacp.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(Original_Iacp.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_Maen Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(Original_Maen,String)
            End If
            If (Original_Caim Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(Original_Caim,String)
            End If
            If (Original_Foso Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(Original_Foso,String)
            End If
            If (Original_Csen Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(Original_Csen,String)
            End If
            If (Original_Nudi.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(Original_Nudi.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(Original_CDP1.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(Original_CDP2.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(Original_CDP3.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP4.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(Original_CDP4.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP5.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(Original_CDP5.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP6.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(Original_CDP6.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP7.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(Original_CDP7.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP8.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(Original_CDP8.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP9.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(Original_CDP9.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(Original_CDP10.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP11.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(Original_CDP11.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP12.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(Original_CDP12.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP13.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(Original_CDP13.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP14.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(Original_CDP14.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP15 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(Original_CDP15,String)
            End If
            If (Original_CDP16 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(Original_CDP16,String)
            End If
            If (Original_CDP17 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(Original_CDP17,String)
            End If
            If (Original_Fiel Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(180).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(Original_Fiel,String)
            End If
            If (Original_Cfsi Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(Original_Cfsi,String)
            End If
            If (Original_Vasl Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(Original_Vasl,String)
            End If
            If (Original_Atti Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(186).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(Original_Atti,String)
            End If
            If (Original_Stat Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(188).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(Original_Stat,String)
            End If
            If (Original_Cong Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(190).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(Original_Cong,String)
            End If
            If (Original_Situ Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(192).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(Original_Situ,String)
            End If
            If (Original_Crut.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(Original_Crut.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_Imcr.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(Original_Imcr.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_Expr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(198).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(Original_Expr,String)
            End If
            If (Original_M7701.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(Original_M7701.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_M7702.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(Original_M7702.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Original_Cfit Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(204).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(Original_Cfit,String)
            End If
            If (Original_Niac Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(206).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(Original_Niac,String)
            End If
            If (Original_Nupr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(208).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(Original_Nupr,String)
            End If
            If (Original_Dapr Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(210).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(Original_Dapr,String)
            End If
            If (Original_Atqc Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(Original_Atqc,String)
            End If
            If (Original_Cfir Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(Original_Cfir,String)
            End If
            If (Original_Chac Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(Original_Chac,String)
            End If
            If (Original_Chpe Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(Original_Chpe,String)
            End If
            If (Original_Fpda.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(Original_Fpda.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(220).Value = Global.System.DBNull.Value
            End If
            If (Original_Fpal.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(Original_Fpal.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(222).Value = Global.System.DBNull.Value
            End If
            If (Original_Rida.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(Original_Rida.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(224).Value = Global.System.DBNull.Value
            End If
            If (Original_Rial.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(Original_Rial.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(226).Value = Global.System.DBNull.Value
            End If
            If (Original_Nout.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(Original_Nout.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (Original_Flse.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(Original_Flse.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (Original_Euro.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(Original_Euro.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(232).Value = Global.System.DBNull.Value
            End If
            If (Original_Inpd Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(234).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(Original_Inpd,String)
            End If
            If (Original_s01 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(236).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(Original_s01,String)
            End If
            If (Original_s02 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(238).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(Original_s02,String)
            End If
            If (Original_s03 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(240).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(Original_s03,String)
            End If
            If (Original_s04 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(242).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(Original_s04,String)
            End If
            If (Original_s05 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(244).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(Original_s05,String)
            End If
            If (Original_s06 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(246).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(Original_s06,String)
            End If
            If (Original_s07 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(248).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(Original_s07,String)
            End If
            If (Original_s08 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(250).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(Original_s08,String)
            End If
            If (Original_s09 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(252).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(Original_s09,String)
            End If
            If (Original_s10 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(254).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(Original_s10,String)
            End If
            If (Original_s11 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(256).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(Original_s11,String)
            End If
            If (Original_s12 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(258).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(Original_s12,String)
            End If
            If (Original_s13 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(260).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(Original_s13,String)
            End If
            If (Original_s14 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(262).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(Original_s14,String)
            End If
            If (Original_s15 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(264).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(Original_s15,String)
            End If
            If (Original_s16 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(266).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(Original_s16,String)
            End If
            If (Original_s17 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(268).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(Original_s17,String)
            End If
            If (Original_s18 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(270).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(Original_s18,String)
            End If
            If (Original_s19 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(272).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(Original_s19,String)
            End If
            If (Original_s20 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(274).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(Original_s20,String)
            End If
            If (Original_s21 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(276).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(Original_s21,String)
            End If
            If (Original_s22 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(278).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(Original_s22,String)
            End If
            If (Original_s23 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(280).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(Original_s23,String)
            End If
            If (Original_s24 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(282).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(Original_s24,String)
            End If
            If (Original_s25 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(284).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(Original_s25,String)
            End If
            If (Original_s26 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(286).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(Original_s26,String)
            End If
            If (Original_s27 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(288).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(Original_s27,String)
            End If
            If (Original_s28 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(290).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(Original_s28,String)
            End If
            If (Original_s29 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(292).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(Original_s29,String)
            End If
            If (Original_s30 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(294).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(Original_s30,String)
            End If
            If (Original_s31 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(296).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(Original_s31,String)
            End If
            If (Original_s32 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(298).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(Original_s32,String)
            End If
            If (Original_s33 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(300).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(Original_s33,String)
            End If
            If (Original_s34 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(302).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(Original_s34,String)
            End If
            If (Original_s35 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(304).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(Original_s35,String)
            End If
            If (Original_s36 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(306).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(Original_s36,String)
            End If
            If (Original_s37 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(308).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(Original_s37,String)
            End If
            If (Original_s38 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(310).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(Original_s38,String)
            End If
            If (Original_s39 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(312).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(Original_s39,String)
            End If
            If (Original_s40 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(314).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(Original_s40,String)
            End If
            If (Original_s41 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(316).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(Original_s41,String)
            End If
            If (Original_s42 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(318).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(Original_s42,String)
            End If
            If (Original_s43 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(320).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(Original_s43,String)
            End If
            If (Original_s44 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(322).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(Original_s44,String)
            End If
            If (Original_s45 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(324).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(324).Value = CType(Original_s45,String)
            End If
            If (Original_s46 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(325).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(326).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(325).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(326).Value = CType(Original_s46,String)
            End If
            If (Original_s47 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(327).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(328).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(327).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(328).Value = CType(Original_s47,String)
            End If
            If (Original_s48 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(329).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(330).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(329).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(330).Value = CType(Original_s48,String)
            End If
            If (Original_s49 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(331).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(332).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(331).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(332).Value = CType(Original_s49,String)
            End If
            If (Original_s50 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(333).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(334).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(333).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(334).Value = CType(Original_s50,String)
            End If
            If (Original_s51 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(335).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(336).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(335).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(336).Value = CType(Original_s51,String)
            End If
            If (Original_s52 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(337).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(338).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(337).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(338).Value = CType(Original_s52,String)
            End If
            If (Original_s53 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(339).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(340).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(339).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(340).Value = CType(Original_s53,String)
            End If
            If (Original_s54 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(341).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(342).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(341).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(342).Value = CType(Original_s54,String)
            End If
            If (Original_s55 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(343).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(344).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(343).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(344).Value = CType(Original_s55,String)
            End If
            If (Original_s56 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(345).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(346).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(345).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(346).Value = CType(Original_s56,String)
            End If
            If (Original_s57 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(347).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(348).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(347).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(348).Value = CType(Original_s57,String)
            End If
            If (Original_s58 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(349).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(350).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(349).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(350).Value = CType(Original_s58,String)
            End If
            If (Original_d01.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(351).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(352).Value = CType(Original_d01.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(351).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(352).Value = Global.System.DBNull.Value
            End If
            If (Original_d02.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(353).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(354).Value = CType(Original_d02.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(353).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(354).Value = Global.System.DBNull.Value
            End If
            If (Original_d03.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(355).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(356).Value = CType(Original_d03.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(355).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(356).Value = Global.System.DBNull.Value
            End If
            If (Original_d04.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(357).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(358).Value = CType(Original_d04.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(357).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(358).Value = Global.System.DBNull.Value
            End If
            If (Original_d05.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(359).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(360).Value = CType(Original_d05.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(359).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(360).Value = Global.System.DBNull.Value
            End If
            If (Original_d06.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(361).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(362).Value = CType(Original_d06.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(361).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(362).Value = Global.System.DBNull.Value
            End If
            If (Original_d07.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(363).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(364).Value = CType(Original_d07.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(363).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(364).Value = Global.System.DBNull.Value
            End If
            If (Original_d08.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(365).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(366).Value = CType(Original_d08.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(365).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(366).Value = Global.System.DBNull.Value
            End If
            If (Original_d09.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(367).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(368).Value = CType(Original_d09.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(367).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(368).Value = Global.System.DBNull.Value
            End If
            If (Original_d10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(369).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(370).Value = CType(Original_d10.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(369).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(370).Value = Global.System.DBNull.Value
            End If
            If (Original_n01.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(371).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(372).Value = CType(Original_n01.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(371).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(372).Value = Global.System.DBNull.Value
            End If
            If (Original_n02.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(373).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(374).Value = CType(Original_n02.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(373).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(374).Value = Global.System.DBNull.Value
            End If
            If (Original_n03.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(375).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(376).Value = CType(Original_n03.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(375).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(376).Value = Global.System.DBNull.Value
            End If
            If (Original_n04.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(377).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(378).Value = CType(Original_n04.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(377).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(378).Value = Global.System.DBNull.Value
            End If
            If (Original_n05.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(379).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(380).Value = CType(Original_n05.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(379).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(380).Value = Global.System.DBNull.Value
            End If
            If (Original_n06.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(381).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(382).Value = CType(Original_n06.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(381).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(382).Value = Global.System.DBNull.Value
            End If
            If (Original_n07.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(383).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(384).Value = CType(Original_n07.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(383).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(384).Value = Global.System.DBNull.Value
            End If
            If (Original_n08.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(385).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(386).Value = CType(Original_n08.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(385).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(386).Value = Global.System.DBNull.Value
            End If
            If (Original_n09.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(387).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(388).Value = CType(Original_n09.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(387).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(388).Value = Global.System.DBNull.Value
            End If
            If (Original_n10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(389).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(390).Value = CType(Original_n10.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(389).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(390).Value = Global.System.DBNull.Value
            End If
            If (Original_n11.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(391).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(392).Value = CType(Original_n11.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(391).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(392).Value = Global.System.DBNull.Value
            End If
            If (Original_n12.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(393).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(394).Value = CType(Original_n12.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(393).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(394).Value = Global.System.DBNull.Value
            End If
            If (Original_n13.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(395).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(396).Value = CType(Original_n13.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(395).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(396).Value = Global.System.DBNull.Value
            End If
            If (Original_n14.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(397).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(398).Value = CType(Original_n14.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(397).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(398).Value = Global.System.DBNull.Value
            End If
            If (Original_n15.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(399).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(400).Value = CType(Original_n15.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(399).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(400).Value = Global.System.DBNull.Value
            End If
            If (Original_n16.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(401).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(402).Value = CType(Original_n16.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(401).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(402).Value = Global.System.DBNull.Value
            End If
            If (Original_n17.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(403).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(404).Value = CType(Original_n17.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(403).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(404).Value = Global.System.DBNull.Value
            End If
            If (Original_n18.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(405).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(406).Value = CType(Original_n18.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(405).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(406).Value = Global.System.DBNull.Value
            End If
            If (Original_n19.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(407).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(408).Value = CType(Original_n19.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(407).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(408).Value = Global.System.DBNull.Value
            End If
            If (Original_n20.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(409).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(410).Value = CType(Original_n20.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(409).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(410).Value = Global.System.DBNull.Value
            End If
            If (Original_O1.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(411).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(412).Value = CType(Original_O1.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(411).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(412).Value = Global.System.DBNull.Value
            End If
            If (Original_O2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(413).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(414).Value = CType(Original_O2.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(413).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(414).Value = Global.System.DBNull.Value
            End If
            If (Original_O3.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(415).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(416).Value = CType(Original_O3.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(415).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(416).Value = Global.System.DBNull.Value
            End If
            If (Original_O4.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(417).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(418).Value = CType(Original_O4.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(417).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(418).Value = Global.System.DBNull.Value
            End If
            If (Original_O5.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(419).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(420).Value = CType(Original_O5.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(419).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(420).Value = Global.System.DBNull.Value
            End If
            If (Original_O6.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(421).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(422).Value = CType(Original_O6.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(421).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(422).Value = Global.System.DBNull.Value
            End If
            If (Original_O7.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(423).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(424).Value = CType(Original_O7.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(423).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(424).Value = Global.System.DBNull.Value
            End If
            If (Original_O8.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(425).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(426).Value = CType(Original_O8.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(425).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(426).Value = Global.System.DBNull.Value
            End If
            If (Original_O9.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(427).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(428).Value = CType(Original_O9.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(427).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(428).Value = Global.System.DBNull.Value
            End If
            If (Original_O10.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(429).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(430).Value = CType(Original_O10.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(429).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(430).Value = Global.System.DBNull.Value
            End If
            If (Original_Boll1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(431).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(432).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(431).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(432).Value = CType(Original_Boll1,String)
            End If
            If (Original_P01 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(433).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(434).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(433).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(434).Value = CType(Original_P01,String)
            End If
            If (Original_P02 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(435).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(436).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(435).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(436).Value = CType(Original_P02,String)
            End If
            If (Original_P03 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(437).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(438).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(437).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(438).Value = CType(Original_P03,String)
            End If
            If (Original_P04 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(439).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(440).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(439).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(440).Value = CType(Original_P04,String)
            End If
            If (Original_P05 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(441).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(442).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(441).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(442).Value = CType(Original_P05,String)
            End If
            If (Original_P06 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(443).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(444).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(443).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(444).Value = CType(Original_P06,String)
            End If
            If (Original_P07 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(445).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(446).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(445).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(446).Value = CType(Original_P07,String)
            End If
            If (Original_P08 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(447).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(448).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(447).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(448).Value = CType(Original_P08,String)
            End If
            If (Original_P09 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(449).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(450).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(449).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(450).Value = CType(Original_P09,String)
            End If
            If (Original_P10 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(451).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(452).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(451).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(452).Value = CType(Original_P10,String)
            End If
            If (Original_Cods Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(453).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(454).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(453).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(454).Value = CType(Original_Cods,String)
            End If
            If (Original_Atfr.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(455).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(456).Value = CType(Original_Atfr.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(455).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(456).Value = Global.System.DBNull.Value
            End If
            If (Original_Rieu.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(457).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(458).Value = CType(Original_Rieu.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(457).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(458).Value = Global.System.DBNull.Value
            End If
            If (Original_Tidi.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(459).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(460).Value = CType(Original_Tidi.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(459).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(460).Value = Global.System.DBNull.Value
            End If
            If (Original_Fipc.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(461).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(462).Value = CType(Original_Fipc.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(461).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(462).Value = Global.System.DBNull.Value
            End If
            If (Original_Fidi.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(463).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(464).Value = CType(Original_Fidi.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(463).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(464).Value = Global.System.DBNull.Value
            End If
            If (Original_Itdc.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(465).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(466).Value = CType(Original_Itdc.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(465).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(466).Value = Global.System.DBNull.Value
            End If
            If (Original_Itds.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(467).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(468).Value = CType(Original_Itds.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(467).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(468).Value = Global.System.DBNull.Value
            End If
            If (Original_Rqtc.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(469).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(470).Value = CType(Original_Rqtc.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(469).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(470).Value = Global.System.DBNull.Value
            End If
            If (Original_Vadf Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(471).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(472).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(471).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(472).Value = CType(Original_Vadf,String)
            End If
            If (Original_s59 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(473).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(474).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(473).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(474).Value = CType(Original_s59,String)
            End If
            If (Original_s60 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(475).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(476).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(475).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(476).Value = CType(Original_s60,String)
            End If
            If (Original_s61 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(477).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(478).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(477).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(478).Value = CType(Original_s61,String)
            End If
            If (Original_s62 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(479).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(480).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(479).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(480).Value = CType(Original_s62,String)
            End If
            If (Original_s63 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(481).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(482).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(481).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(482).Value = CType(Original_s63,String)
            End If
            If (Original_s64 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(483).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(484).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(483).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(484).Value = CType(Original_s64,String)
            End If
            If (Original_s65 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(485).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(486).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(485).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(486).Value = CType(Original_s65,String)
            End If
            If (Original_O11.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(487).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(488).Value = CType(Original_O11.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(487).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(488).Value = Global.System.DBNull.Value
            End If
            If (Original_sfsr.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(489).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(490).Value = CType(Original_sfsr.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(489).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(490).Value = Global.System.DBNull.Value
            End If
            If (Original_n21.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(491).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(492).Value = CType(Original_n21.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(491).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(492).Value = Global.System.DBNull.Value
            End If
            If (Original_PEC Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(493).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(494).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(493).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(494).Value = CType(Original_PEC,String)
            End If
            If (Original_emai1 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(495).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(496).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(495).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(496).Value = CType(Original_emai1,String)
            End If
            If (Original_O12.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(497).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(498).Value = CType(Original_O12.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(497).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(498).Value = Global.System.DBNull.Value
            End If
            If (Original_O13.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(499).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(500).Value = CType(Original_O13.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(499).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(500).Value = Global.System.DBNull.Value
            End If
            If (Original_SCEspanso.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(501).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(502).Value = CType(Original_SCEspanso.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(501).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(502).Value = Global.System.DBNull.Value
            End If
            If (Original_s66 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(503).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(504).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(503).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(504).Value = CType(Original_s66,String)
            End If
            If (Original_O14.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(505).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(506).Value = CType(Original_O14.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(505).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(506).Value = Global.System.DBNull.Value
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
