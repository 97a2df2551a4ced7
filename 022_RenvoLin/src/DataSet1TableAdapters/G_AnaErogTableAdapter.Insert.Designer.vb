Namespace DataSet1TableAdapters
    
    Partial Public Class G_AnaErogTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal CodErogante As Short,  _
                    ByVal UtBl As String,  _
                    ByVal PiCf As String,  _
                    ByVal Rags As String,  _
                    ByVal Debr As String,  _
                    ByVal Ragn As String,  _
                    ByVal Reno As String,  _
                    ByVal Sess As String,  _
                    ByVal Dnas As String,  _
                    ByVal Cona As String,  _
                    ByVal Prna As String,  _
                    ByVal Ntel As String,  _
                    ByVal Nfax As String,  _
                    ByVal Emai As String,  _
                    ByVal Indi As String,  _
                    ByVal Coap As String,  _
                    ByVal Comu As String,  _
                    ByVal Prov As String,  _
                    ByVal Indl As String,  _
                    ByVal Capl As String,  _
                    ByVal Coml As String,  _
                    ByVal Prol As String,  _
                    ByVal Indf As String,  _
                    ByVal Capf As String,  _
                    ByVal Comf As String,  _
                    ByVal Prof As String,  _
                    ByVal Cofr As String,  _
                    ByVal Cclr As String,  _
                    ByVal Colr As String,  _
                    ByVal Nolr As String,  _
                    ByVal Selr As String,  _
                    ByVal Dnlr As String,  _
                    ByVal Cnlr As String,  _
                    ByVal Pnlr As String,  _
                    ByVal Inlr As String,  _
                    ByVal Crlr As String,  _
                    ByVal Cplr As String,  _
                    ByVal Prlr As String,  _
                    ByVal Telr As String,  _
                    ByVal Nagi As String,  _
                    ByVal Tiat As String,  _
                    ByVal Main As String,  _
                    ByVal Csc1 As String,  _
                    ByVal Coau As String,  _
                    ByVal Dmqi As Global.System.Nullable(Of Boolean),  _
                    ByVal Sein As String,  _
                    ByVal Csap As String,  _
                    ByVal Cois As String,  _
                    ByVal Stdm As Global.System.Nullable(Of Boolean),  _
                    ByVal Fila As String,  _
                    ByVal Csin As String,  _
                    ByVal Mail As String,  _
                    ByVal Piva As String,  _
                    ByVal Dces As String,  _
                    ByVal Rara As Global.System.Nullable(Of Boolean),  _
                    ByVal Rcts As String,  _
                    ByVal Scoi As Global.System.Nullable(Of Boolean),  _
                    ByVal Boll As String,  _
                    ByVal Azcr As String,  _
                    ByVal Azdi As String,  _
                    ByVal Azpr As String,  _
                    ByVal Azco As String,  _
                    ByVal Azca As String,  _
                    ByVal Ct15 As Global.System.Nullable(Of Double),  _
                    ByVal Crim As Global.System.Nullable(Of Double),  _
                    ByVal Inas As Global.System.Nullable(Of Boolean),  _
                    ByVal Iacc As Global.System.Nullable(Of Double),  _
                    ByVal Iacp As Global.System.Nullable(Of Double),  _
                    ByVal Maen As String,  _
                    ByVal Caim As String,  _
                    ByVal Foso As String,  _
                    ByVal Csen As String,  _
                    ByVal Nudi As Global.System.Nullable(Of Short),  _
                    ByVal CDP1 As Global.System.Nullable(Of Short),  _
                    ByVal CDP2 As Global.System.Nullable(Of Short),  _
                    ByVal CDP3 As Global.System.Nullable(Of Short),  _
                    ByVal CDP4 As Global.System.Nullable(Of Short),  _
                    ByVal CDP5 As Global.System.Nullable(Of Short),  _
                    ByVal CDP6 As Global.System.Nullable(Of Short),  _
                    ByVal CDP7 As Global.System.Nullable(Of Short),  _
                    ByVal CDP8 As Global.System.Nullable(Of Short),  _
                    ByVal CDP9 As Global.System.Nullable(Of Short),  _
                    ByVal CDP10 As Global.System.Nullable(Of Short),  _
                    ByVal CDP11 As Global.System.Nullable(Of Short),  _
                    ByVal CDP12 As Global.System.Nullable(Of Short),  _
                    ByVal CDP13 As Global.System.Nullable(Of Short),  _
                    ByVal CDP14 As Global.System.Nullable(Of Short),  _
                    ByVal CDP15 As String,  _
                    ByVal CDP16 As String,  _
                    ByVal CDP17 As String,  _
                    ByVal Fiel As String,  _
                    ByVal Cfsi As String,  _
                    ByVal Vasl As String,  _
                    ByVal Atti As String,  _
                    ByVal Stat As String,  _
                    ByVal Cong As String,  _
                    ByVal Situ As String,  _
                    ByVal Crut As Global.System.Nullable(Of Double),  _
                    ByVal Imcr As Global.System.Nullable(Of Double),  _
                    ByVal Expr As String,  _
                    ByVal M7701 As Global.System.Nullable(Of Integer),  _
                    ByVal M7702 As Global.System.Nullable(Of Integer),  _
                    ByVal Cfit As String,  _
                    ByVal Niac As String,  _
                    ByVal Nupr As String,  _
                    ByVal Dapr As String,  _
                    ByVal Atqc As String,  _
                    ByVal Cfir As String,  _
                    ByVal Chac As String,  _
                    ByVal Chpe As String,  _
                    ByVal Fpda As Global.System.Nullable(Of Integer),  _
                    ByVal Fpal As Global.System.Nullable(Of Integer),  _
                    ByVal Rida As Global.System.Nullable(Of Integer),  _
                    ByVal Rial As Global.System.Nullable(Of Integer),  _
                    ByVal Nout As Global.System.Nullable(Of Integer),  _
                    ByVal Flse As Global.System.Nullable(Of Boolean),  _
                    ByVal Euro As Global.System.Nullable(Of Boolean),  _
                    ByVal Inpd As String,  _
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
                    ByVal s31 As String,  _
                    ByVal s32 As String,  _
                    ByVal s33 As String,  _
                    ByVal s34 As String,  _
                    ByVal s35 As String,  _
                    ByVal s36 As String,  _
                    ByVal s37 As String,  _
                    ByVal s38 As String,  _
                    ByVal s39 As String,  _
                    ByVal s40 As String,  _
                    ByVal s41 As String,  _
                    ByVal s42 As String,  _
                    ByVal s43 As String,  _
                    ByVal s44 As String,  _
                    ByVal s45 As String,  _
                    ByVal s46 As String,  _
                    ByVal s47 As String,  _
                    ByVal s48 As String,  _
                    ByVal s49 As String,  _
                    ByVal s50 As String,  _
                    ByVal s51 As String,  _
                    ByVal s52 As String,  _
                    ByVal s53 As String,  _
                    ByVal s54 As String,  _
                    ByVal s55 As String,  _
                    ByVal s56 As String,  _
                    ByVal s57 As String,  _
                    ByVal s58 As String,  _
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
                    ByVal O1 As Global.System.Nullable(Of Boolean),  _
                    ByVal O2 As Global.System.Nullable(Of Boolean),  _
                    ByVal O3 As Global.System.Nullable(Of Boolean),  _
                    ByVal O4 As Global.System.Nullable(Of Boolean),  _
                    ByVal O5 As Global.System.Nullable(Of Boolean),  _
                    ByVal O6 As Global.System.Nullable(Of Boolean),  _
                    ByVal O7 As Global.System.Nullable(Of Boolean),  _
                    ByVal O8 As Global.System.Nullable(Of Boolean),  _
                    ByVal O9 As Global.System.Nullable(Of Boolean),  _
                    ByVal O10 As Global.System.Nullable(Of Boolean),  _
                    ByVal Boll1 As String,  _
                    ByVal P01 As String,  _
                    ByVal P02 As String,  _
                    ByVal P03 As String,  _
                    ByVal P04 As String,  _
                    ByVal P05 As String,  _
                    ByVal P06 As String,  _
                    ByVal P07 As String,  _
                    ByVal P08 As String,  _
                    ByVal P09 As String,  _
                    ByVal P10 As String,  _
                    ByVal Cods As String,  _
                    ByVal Atfr As Global.System.Nullable(Of Double),  _
                    ByVal Rieu As Global.System.Nullable(Of Boolean),  _
                    ByVal Tidi As Global.System.Nullable(Of Boolean),  _
                    ByVal Fipc As Global.System.Nullable(Of Boolean),  _
                    ByVal Fidi As Global.System.Nullable(Of Boolean),  _
                    ByVal Itdc As Global.System.Nullable(Of Boolean),  _
                    ByVal Itds As Global.System.Nullable(Of Boolean),  _
                    ByVal Rqtc As Global.System.Nullable(Of Boolean),  _
                    ByVal Vadf As String,  _
                    ByVal s59 As String,  _
                    ByVal s60 As String,  _
                    ByVal s61 As String,  _
                    ByVal s62 As String,  _
                    ByVal s63 As String,  _
                    ByVal s64 As String,  _
                    ByVal s65 As String,  _
                    ByVal Logo() As Byte,  _
                    ByVal O11 As Global.System.Nullable(Of Boolean),  _
                    ByVal sfsr As Global.System.Nullable(Of Integer),  _
                    ByVal n21 As Global.System.Nullable(Of Double),  _
                    ByVal PEC As String,  _
                    ByVal emai1 As String,  _
                    ByVal O12 As Global.System.Nullable(Of Boolean),  _
                    ByVal O13 As Global.System.Nullable(Of Boolean),  _
                    ByVal SCEspanso As Global.System.Nullable(Of Boolean),  _
                    ByVal s66 As String,  _
                    ByVal O14 As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodErogante,Short)
            If (UtBl Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(UtBl,String)
            End If
            If (PiCf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(PiCf,String)
            End If
            If (Rags Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Rags,String)
            End If
            If (Debr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Debr,String)
            End If
            If (Ragn Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Ragn,String)
            End If
            If (Reno Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Reno,String)
            End If
            If (Sess Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Sess,String)
            End If
            If (Dnas Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Dnas,String)
            End If
            If (Cona Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Cona,String)
            End If
            If (Prna Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Prna,String)
            End If
            If (Ntel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Ntel,String)
            End If
            If (Nfax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Nfax,String)
            End If
            If (Emai Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Emai,String)
            End If
            If (Indi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Indi,String)
            End If
            If (Coap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Coap,String)
            End If
            If (Comu Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Comu,String)
            End If
            If (Prov Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Prov,String)
            End If
            If (Indl Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Indl,String)
            End If
            If (Capl Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Capl,String)
            End If
            If (Coml Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Coml,String)
            End If
            If (Prol Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Prol,String)
            End If
            If (Indf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Indf,String)
            End If
            If (Capf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Capf,String)
            End If
            If (Comf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Comf,String)
            End If
            If (Prof Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Prof,String)
            End If
            If (Cofr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Cofr,String)
            End If
            If (Cclr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Cclr,String)
            End If
            If (Colr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Colr,String)
            End If
            If (Nolr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Nolr,String)
            End If
            If (Selr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Selr,String)
            End If
            If (Dnlr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Dnlr,String)
            End If
            If (Cnlr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Cnlr,String)
            End If
            If (Pnlr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Pnlr,String)
            End If
            If (Inlr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Inlr,String)
            End If
            If (Crlr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Crlr,String)
            End If
            If (Cplr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Cplr,String)
            End If
            If (Prlr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Prlr,String)
            End If
            If (Telr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Telr,String)
            End If
            If (Nagi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Nagi,String)
            End If
            If (Tiat Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Tiat,String)
            End If
            If (Main Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Main,String)
            End If
            If (Csc1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Csc1,String)
            End If
            If (Coau Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Coau,String)
            End If
            If (Dmqi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Dmqi.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Sein Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Sein,String)
            End If
            If (Csap Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Csap,String)
            End If
            If (Cois Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Cois,String)
            End If
            If (Stdm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Stdm.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Fila Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Fila,String)
            End If
            If (Csin Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Csin,String)
            End If
            If (Mail Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Mail,String)
            End If
            If (Piva Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Piva,String)
            End If
            If (Dces Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Dces,String)
            End If
            If (Rara.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Rara.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Rcts Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Rcts,String)
            End If
            If (Scoi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Scoi.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Boll Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Boll,String)
            End If
            If (Azcr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Azcr,String)
            End If
            If (Azdi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Azdi,String)
            End If
            If (Azpr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Azpr,String)
            End If
            If (Azco Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Azco,String)
            End If
            If (Azca Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Azca,String)
            End If
            If (Ct15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Ct15.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Crim.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Crim.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Inas.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Inas.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Iacc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Iacc.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Iacp.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Iacp.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Maen Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Maen,String)
            End If
            If (Caim Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Caim,String)
            End If
            If (Foso Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Foso,String)
            End If
            If (Csen Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Csen,String)
            End If
            If (Nudi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Nudi.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (CDP1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(CDP1.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (CDP2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(CDP2.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (CDP3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(CDP3.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (CDP4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(CDP4.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (CDP5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(CDP5.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (CDP6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(CDP6.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (CDP7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(CDP7.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (CDP8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(CDP8.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (CDP9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(CDP9.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (CDP10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(CDP10.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (CDP11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(CDP11.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (CDP12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(CDP12.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (CDP13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(CDP13.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (CDP14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(CDP14.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (CDP15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(CDP15,String)
            End If
            If (CDP16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(CDP16,String)
            End If
            If (CDP17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(CDP17,String)
            End If
            If (Fiel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(Fiel,String)
            End If
            If (Cfsi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(Cfsi,String)
            End If
            If (Vasl Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Vasl,String)
            End If
            If (Atti Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(Atti,String)
            End If
            If (Stat Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Stat,String)
            End If
            If (Cong Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(Cong,String)
            End If
            If (Situ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(Situ,String)
            End If
            If (Crut.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(Crut.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Imcr.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(Imcr.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Expr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(Expr,String)
            End If
            If (M7701.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(M7701.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (M7702.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(M7702.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Cfit Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(Cfit,String)
            End If
            If (Niac Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(Niac,String)
            End If
            If (Nupr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(Nupr,String)
            End If
            If (Dapr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(Dapr,String)
            End If
            If (Atqc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(Atqc,String)
            End If
            If (Cfir Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(Cfir,String)
            End If
            If (Chac Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(Chac,String)
            End If
            If (Chpe Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(Chpe,String)
            End If
            If (Fpda.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(Fpda.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Fpal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(Fpal.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Rida.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(Rida.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Rial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(Rial.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (Nout.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(Nout.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Flse.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(Flse.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (Euro.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(Euro.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Inpd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(Inpd,String)
            End If
            If (s01 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(s01,String)
            End If
            If (s02 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(s02,String)
            End If
            If (s03 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(s03,String)
            End If
            If (s04 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(s04,String)
            End If
            If (s05 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(s05,String)
            End If
            If (s06 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(s06,String)
            End If
            If (s07 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(s07,String)
            End If
            If (s08 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(s08,String)
            End If
            If (s09 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(s09,String)
            End If
            If (s10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(s10,String)
            End If
            If (s11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(s11,String)
            End If
            If (s12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(s12,String)
            End If
            If (s13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(s13,String)
            End If
            If (s14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(s14,String)
            End If
            If (s15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(s15,String)
            End If
            If (s16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(s16,String)
            End If
            If (s17 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(s17,String)
            End If
            If (s18 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(s18,String)
            End If
            If (s19 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(s19,String)
            End If
            If (s20 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(s20,String)
            End If
            If (s21 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(s21,String)
            End If
            If (s22 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(s22,String)
            End If
            If (s23 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(s23,String)
            End If
            If (s24 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(s24,String)
            End If
            If (s25 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(142).Value = CType(s25,String)
            End If
            If (s26 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(s26,String)
            End If
            If (s27 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(s27,String)
            End If
            If (s28 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(s28,String)
            End If
            If (s29 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(s29,String)
            End If
            If (s30 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(s30,String)
            End If
            If (s31 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(s31,String)
            End If
            If (s32 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(s32,String)
            End If
            If (s33 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(s33,String)
            End If
            If (s34 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(s34,String)
            End If
            If (s35 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(s35,String)
            End If
            If (s36 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(s36,String)
            End If
            If (s37 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(s37,String)
            End If
            If (s38 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(155).Value = CType(s38,String)
            End If
            If (s39 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(156).Value = CType(s39,String)
            End If
            If (s40 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(157).Value = CType(s40,String)
            End If
            If (s41 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(158).Value = CType(s41,String)
            End If
            If (s42 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(159).Value = CType(s42,String)
            End If
            If (s43 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(160).Value = CType(s43,String)
            End If
            If (s44 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(161).Value = CType(s44,String)
            End If
            If (s45 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(162).Value = CType(s45,String)
            End If
            If (s46 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(163).Value = CType(s46,String)
            End If
            If (s47 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(164).Value = CType(s47,String)
            End If
            If (s48 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(165).Value = CType(s48,String)
            End If
            If (s49 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(166).Value = CType(s49,String)
            End If
            If (s50 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(167).Value = CType(s50,String)
            End If
            If (s51 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(168).Value = CType(s51,String)
            End If
            If (s52 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(169).Value = CType(s52,String)
            End If
            If (s53 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(170).Value = CType(s53,String)
            End If
            If (s54 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(171).Value = CType(s54,String)
            End If
            If (s55 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(172).Value = CType(s55,String)
            End If
            If (s56 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(173).Value = CType(s56,String)
            End If
            If (s57 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(174).Value = CType(s57,String)
            End If
            If (s58 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(175).Value = CType(s58,String)
            End If
            If (d01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(176).Value = CType(d01.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (d02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(177).Value = CType(d02.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (d03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(178).Value = CType(d03.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (d04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(179).Value = CType(d04.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (d05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(180).Value = CType(d05.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (d06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(181).Value = CType(d06.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (d07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(182).Value = CType(d07.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (d08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(183).Value = CType(d08.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (d09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(184).Value = CType(d09.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (d10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(185).Value = CType(d10.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (n01.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(186).Value = CType(n01.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (n02.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(187).Value = CType(n02.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (n03.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(188).Value = CType(n03.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (n04.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(189).Value = CType(n04.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (n05.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(190).Value = CType(n05.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (n06.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(191).Value = CType(n06.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (n07.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(192).Value = CType(n07.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (n08.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(193).Value = CType(n08.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (n09.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(194).Value = CType(n09.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(195).Value = CType(n10.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (n11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(196).Value = CType(n11.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (n12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(197).Value = CType(n12.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (n13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(198).Value = CType(n13.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (n14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(199).Value = CType(n14.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (n15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(200).Value = CType(n15.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (n16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(201).Value = CType(n16.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (n17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(202).Value = CType(n17.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (n18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(203).Value = CType(n18.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (n19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(204).Value = CType(n19.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (n20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(205).Value = CType(n20.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (O1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(206).Value = CType(O1.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (O2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(207).Value = CType(O2.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (O3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(208).Value = CType(O3.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (O4.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(209).Value = CType(O4.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (O5.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(210).Value = CType(O5.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (O6.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(211).Value = CType(O6.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (O7.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(212).Value = CType(O7.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (O8.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(213).Value = CType(O8.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (O9.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(214).Value = CType(O9.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(214).Value = Global.System.DBNull.Value
            End If
            If (O10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(215).Value = CType(O10.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (Boll1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(216).Value = CType(Boll1,String)
            End If
            If (P01 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(217).Value = CType(P01,String)
            End If
            If (P02 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(218).Value = CType(P02,String)
            End If
            If (P03 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(219).Value = CType(P03,String)
            End If
            If (P04 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(220).Value = CType(P04,String)
            End If
            If (P05 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(221).Value = CType(P05,String)
            End If
            If (P06 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(222).Value = CType(P06,String)
            End If
            If (P07 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(223).Value = CType(P07,String)
            End If
            If (P08 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(224).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(224).Value = CType(P08,String)
            End If
            If (P09 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(225).Value = CType(P09,String)
            End If
            If (P10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(226).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(226).Value = CType(P10,String)
            End If
            If (Cods Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(227).Value = CType(Cods,String)
            End If
            If (Atfr.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(228).Value = CType(Atfr.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (Rieu.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(229).Value = CType(Rieu.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Tidi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(230).Value = CType(Tidi.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (Fipc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(231).Value = CType(Fipc.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (Fidi.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(232).Value = CType(Fidi.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(232).Value = Global.System.DBNull.Value
            End If
            If (Itdc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(233).Value = CType(Itdc.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (Itds.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(234).Value = CType(Itds.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(234).Value = Global.System.DBNull.Value
            End If
            If (Rqtc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(235).Value = CType(Rqtc.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (Vadf Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(236).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(236).Value = CType(Vadf,String)
            End If
            If (s59 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(237).Value = CType(s59,String)
            End If
            If (s60 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(238).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(238).Value = CType(s60,String)
            End If
            If (s61 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(239).Value = CType(s61,String)
            End If
            If (s62 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(240).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(240).Value = CType(s62,String)
            End If
            If (s63 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(241).Value = CType(s63,String)
            End If
            If (s64 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(242).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(242).Value = CType(s64,String)
            End If
            If (s65 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(243).Value = CType(s65,String)
            End If
            If (Logo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(244).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(244).Value = CType(Logo,Byte())
            End If
            If (O11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(245).Value = CType(O11.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (sfsr.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(246).Value = CType(sfsr.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(246).Value = Global.System.DBNull.Value
            End If
            If (n21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(247).Value = CType(n21.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (PEC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(248).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(248).Value = CType(PEC,String)
            End If
            If (emai1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(249).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(249).Value = CType(emai1,String)
            End If
            If (O12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(250).Value = CType(O12.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(250).Value = Global.System.DBNull.Value
            End If
            If (O13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(251).Value = CType(O13.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (SCEspanso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(252).Value = CType(SCEspanso.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(252).Value = Global.System.DBNull.Value
            End If
            If (s66 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(253).Value = CType(s66,String)
            End If
            If (O14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(254).Value = CType(O14.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(254).Value = Global.System.DBNull.Value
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
