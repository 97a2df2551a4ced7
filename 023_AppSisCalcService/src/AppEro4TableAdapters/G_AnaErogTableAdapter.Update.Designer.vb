Option Strict Off
Option Explicit On

Namespace AppEro4TableAdapters
    
    Partial Public Class G_AnaErogTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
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
                    ByVal O14 As Global.System.Nullable(Of Boolean),  _
                    ByVal CDP18 As Global.System.Nullable(Of Short),  _
                    ByVal s67 As String,  _
                    ByVal Original_CodErogante As Short,  _
                    ByVal Original_UtBl As String,  _
                    ByVal Original_PiCf As String,  _
                    ByVal Original_Rags As String,  _
                    ByVal Original_Debr As String,  _
                    ByVal Original_Ragn As String,  _
                    ByVal Original_Reno As String,  _
                    ByVal Original_Sess As String,  _
                    ByVal Original_Dnas As String,  _
                    ByVal Original_Cona As String,  _
                    ByVal Original_Prna As String,  _
                    ByVal Original_Ntel As String,  _
                    ByVal Original_Nfax As String,  _
                    ByVal Original_Emai As String,  _
                    ByVal Original_Indi As String,  _
                    ByVal Original_Coap As String,  _
                    ByVal Original_Comu As String,  _
                    ByVal Original_Prov As String,  _
                    ByVal Original_Indl As String,  _
                    ByVal Original_Capl As String,  _
                    ByVal Original_Coml As String,  _
                    ByVal Original_Prol As String,  _
                    ByVal Original_Indf As String,  _
                    ByVal Original_Capf As String,  _
                    ByVal Original_Comf As String,  _
                    ByVal Original_Prof As String,  _
                    ByVal Original_Cofr As String,  _
                    ByVal Original_Cclr As String,  _
                    ByVal Original_Colr As String,  _
                    ByVal Original_Nolr As String,  _
                    ByVal Original_Selr As String,  _
                    ByVal Original_Dnlr As String,  _
                    ByVal Original_Cnlr As String,  _
                    ByVal Original_Pnlr As String,  _
                    ByVal Original_Inlr As String,  _
                    ByVal Original_Crlr As String,  _
                    ByVal Original_Cplr As String,  _
                    ByVal Original_Prlr As String,  _
                    ByVal Original_Telr As String,  _
                    ByVal Original_Nagi As String,  _
                    ByVal Original_Tiat As String,  _
                    ByVal Original_Main As String,  _
                    ByVal Original_Csc1 As String,  _
                    ByVal Original_Coau As String,  _
                    ByVal Original_Dmqi As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Sein As String,  _
                    ByVal Original_Csap As String,  _
                    ByVal Original_Cois As String,  _
                    ByVal Original_Stdm As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Fila As String,  _
                    ByVal Original_Csin As String,  _
                    ByVal Original_Mail As String,  _
                    ByVal Original_Piva As String,  _
                    ByVal Original_Dces As String,  _
                    ByVal Original_Rara As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Rcts As String,  _
                    ByVal Original_Scoi As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Boll As String,  _
                    ByVal Original_Ct15 As Global.System.Nullable(Of Double),  _
                    ByVal Original_Crim As Global.System.Nullable(Of Double),  _
                    ByVal Original_Inas As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Iacc As Global.System.Nullable(Of Double),  _
                    ByVal Original_Iacp As Global.System.Nullable(Of Double),  _
                    ByVal Original_Maen As String,  _
                    ByVal Original_Caim As String,  _
                    ByVal Original_Foso As String,  _
                    ByVal Original_Csen As String,  _
                    ByVal Original_Nudi As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP1 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP2 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP3 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP4 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP5 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP6 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP7 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP8 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP9 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP10 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP11 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP12 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP13 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP14 As Global.System.Nullable(Of Short),  _
                    ByVal Original_CDP15 As String,  _
                    ByVal Original_CDP16 As String,  _
                    ByVal Original_CDP17 As String,  _
                    ByVal Original_Fiel As String,  _
                    ByVal Original_Cfsi As String,  _
                    ByVal Original_Vasl As String,  _
                    ByVal Original_Atti As String,  _
                    ByVal Original_Stat As String,  _
                    ByVal Original_Cong As String,  _
                    ByVal Original_Situ As String,  _
                    ByVal Original_Crut As Global.System.Nullable(Of Double),  _
                    ByVal Original_Imcr As Global.System.Nullable(Of Double),  _
                    ByVal Original_Expr As String,  _
                    ByVal Original_M7701 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_M7702 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Cfit As String,  _
                    ByVal Original_Niac As String,  _
                    ByVal Original_Nupr As String,  _
                    ByVal Original_Dapr As String,  _
                    ByVal Original_Atqc As String,  _
                    ByVal Original_Cfir As String,  _
                    ByVal Original_Chac As String,  _
                    ByVal Original_Chpe As String,  _
                    ByVal Original_Fpda As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Fpal As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Rida As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Rial As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Nout As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Flse As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Euro As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Inpd As String,  _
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
                    ByVal Original_s31 As String,  _
                    ByVal Original_s32 As String,  _
                    ByVal Original_s33 As String,  _
                    ByVal Original_s34 As String,  _
                    ByVal Original_s35 As String,  _
                    ByVal Original_s36 As String,  _
                    ByVal Original_s37 As String,  _
                    ByVal Original_s38 As String,  _
                    ByVal Original_s39 As String,  _
                    ByVal Original_s40 As String,  _
                    ByVal Original_s41 As String,  _
                    ByVal Original_s42 As String,  _
                    ByVal Original_s43 As String,  _
                    ByVal Original_s44 As String,  _
                    ByVal Original_s45 As String,  _
                    ByVal Original_s46 As String,  _
                    ByVal Original_s47 As String,  _
                    ByVal Original_s48 As String,  _
                    ByVal Original_s49 As String,  _
                    ByVal Original_s50 As String,  _
                    ByVal Original_s51 As String,  _
                    ByVal Original_s52 As String,  _
                    ByVal Original_s53 As String,  _
                    ByVal Original_s54 As String,  _
                    ByVal Original_s55 As String,  _
                    ByVal Original_s56 As String,  _
                    ByVal Original_s57 As String,  _
                    ByVal Original_s58 As String,  _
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
                    ByVal Original_O1 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O2 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O3 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O4 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O5 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O6 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O7 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O8 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O9 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O10 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Boll1 As String,  _
                    ByVal Original_P01 As String,  _
                    ByVal Original_P02 As String,  _
                    ByVal Original_P03 As String,  _
                    ByVal Original_P04 As String,  _
                    ByVal Original_P05 As String,  _
                    ByVal Original_P06 As String,  _
                    ByVal Original_P07 As String,  _
                    ByVal Original_P08 As String,  _
                    ByVal Original_P09 As String,  _
                    ByVal Original_P10 As String,  _
                    ByVal Original_Cods As String,  _
                    ByVal Original_Atfr As Global.System.Nullable(Of Double),  _
                    ByVal Original_Rieu As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Tidi As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Fipc As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Fidi As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Itdc As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Itds As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Rqtc As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_Vadf As String,  _
                    ByVal Original_s59 As String,  _
                    ByVal Original_s60 As String,  _
                    ByVal Original_s61 As String,  _
                    ByVal Original_s62 As String,  _
                    ByVal Original_s63 As String,  _
                    ByVal Original_s64 As String,  _
                    ByVal Original_s65 As String,  _
                    ByVal Original_O11 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_sfsr As Global.System.Nullable(Of Integer),  _
                    ByVal Original_n21 As Global.System.Nullable(Of Double),  _
                    ByVal Original_PEC As String,  _
                    ByVal Original_emai1 As String,  _
                    ByVal Original_O12 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_O13 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_SCEspanso As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_s66 As String,  _
                    ByVal Original_O14 As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_CDP18 As Global.System.Nullable(Of Short),  _
                    ByVal Original_s67 As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(CodErogante,Short)
            If (UtBl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(UtBl,String)
            End If
            If (PiCf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(PiCf,String)
            End If
            If (Rags Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Rags,String)
            End If
            If (Debr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Debr,String)
            End If
            If (Ragn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Ragn,String)
            End If
            If (Reno Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Reno,String)
            End If
            If (Sess Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Sess,String)
            End If
            If (Dnas Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Dnas,String)
            End If
            If (Cona Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Cona,String)
            End If
            If (Prna Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Prna,String)
            End If
            If (Ntel Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Ntel,String)
            End If
            If (Nfax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Nfax,String)
            End If
            If (Emai Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Emai,String)
            End If
            If (Indi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Indi,String)
            End If
            If (Coap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Coap,String)
            End If
            If (Comu Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Comu,String)
            End If
            If (Prov Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Prov,String)
            End If
            If (Indl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Indl,String)
            End If
            If (Capl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Capl,String)
            End If
            If (Coml Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Coml,String)
            End If
            If (Prol Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Prol,String)
            End If
            If (Indf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Indf,String)
            End If
            If (Capf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Capf,String)
            End If
            If (Comf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Comf,String)
            End If
            If (Prof Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Prof,String)
            End If
            If (Cofr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Cofr,String)
            End If
            If (Cclr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Cclr,String)
            End If
            If (Colr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Colr,String)
            End If
            If (Nolr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Nolr,String)
            End If
            If (Selr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Selr,String)
            End If
            If (Dnlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Dnlr,String)
            End If
            If (Cnlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Cnlr,String)
            End If
            If (Pnlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Pnlr,String)
            End If
            If (Inlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Inlr,String)
            End If
            If (Crlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Crlr,String)
            End If
            If (Cplr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Cplr,String)
            End If
            If (Prlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Prlr,String)
            End If
            If (Telr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Telr,String)
            End If
            If (Nagi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Nagi,String)
            End If
            If (Tiat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Tiat,String)
            End If
            If (Main Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Main,String)
            End If
            If (Csc1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Csc1,String)
            End If
            If (Coau Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Coau,String)
            End If
            If (Dmqi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Dmqi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Sein Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Sein,String)
            End If
            If (Csap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Csap,String)
            End If
            If (Cois Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Cois,String)
            End If
            If (Stdm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Stdm.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Fila Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Fila,String)
            End If
            If (Csin Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Csin,String)
            End If
            If (Mail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Mail,String)
            End If
            If (Piva Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Piva,String)
            End If
            If (Dces Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Dces,String)
            End If
            If (Rara.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Rara.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Rcts Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Rcts,String)
            End If
            If (Scoi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Scoi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Boll Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Boll,String)
            End If
            If (Ct15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Ct15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Crim.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Crim.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Inas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Inas.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Iacc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Iacc.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Iacp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Iacp.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Maen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Maen,String)
            End If
            If (Caim Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Caim,String)
            End If
            If (Foso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Foso,String)
            End If
            If (Csen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Csen,String)
            End If
            If (Nudi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Nudi.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (CDP1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(CDP1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (CDP2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(CDP2.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (CDP3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(CDP3.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (CDP4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(CDP4.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (CDP5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(CDP5.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (CDP6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(CDP6.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (CDP7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(CDP7.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (CDP8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(CDP8.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (CDP9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(CDP9.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (CDP10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(CDP10.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (CDP11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(CDP11.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (CDP12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(CDP12.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (CDP13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(CDP13.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (CDP14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(CDP14.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (CDP15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(CDP15,String)
            End If
            If (CDP16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(CDP16,String)
            End If
            If (CDP17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(CDP17,String)
            End If
            If (Fiel Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Fiel,String)
            End If
            If (Cfsi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Cfsi,String)
            End If
            If (Vasl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Vasl,String)
            End If
            If (Atti Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Atti,String)
            End If
            If (Stat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Stat,String)
            End If
            If (Cong Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Cong,String)
            End If
            If (Situ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Situ,String)
            End If
            If (Crut.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Crut.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Imcr.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Imcr.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Expr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Expr,String)
            End If
            If (M7701.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(M7701.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (M7702.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(M7702.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Cfit Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Cfit,String)
            End If
            If (Niac Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Niac,String)
            End If
            If (Nupr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Nupr,String)
            End If
            If (Dapr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Dapr,String)
            End If
            If (Atqc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Atqc,String)
            End If
            If (Cfir Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Cfir,String)
            End If
            If (Chac Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Chac,String)
            End If
            If (Chpe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Chpe,String)
            End If
            If (Fpda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Fpda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (Fpal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Fpal.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Rida.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Rida.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Rial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Rial.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Nout.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Nout.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (Flse.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Flse.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Euro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Euro.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Inpd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Inpd,String)
            End If
            If (s01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(s01,String)
            End If
            If (s02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(s02,String)
            End If
            If (s03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(s03,String)
            End If
            If (s04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(s04,String)
            End If
            If (s05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(s05,String)
            End If
            If (s06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(s06,String)
            End If
            If (s07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(s07,String)
            End If
            If (s08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(s08,String)
            End If
            If (s09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(s09,String)
            End If
            If (s10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(s10,String)
            End If
            If (s11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(s11,String)
            End If
            If (s12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(s12,String)
            End If
            If (s13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(s13,String)
            End If
            If (s14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(s14,String)
            End If
            If (s15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(s15,String)
            End If
            If (s16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(s16,String)
            End If
            If (s17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(s17,String)
            End If
            If (s18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(s18,String)
            End If
            If (s19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(s19,String)
            End If
            If (s20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(s20,String)
            End If
            If (s21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(s21,String)
            End If
            If (s22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(s22,String)
            End If
            If (s23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(s23,String)
            End If
            If (s24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(s24,String)
            End If
            If (s25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(s25,String)
            End If
            If (s26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(s26,String)
            End If
            If (s27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(s27,String)
            End If
            If (s28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(s28,String)
            End If
            If (s29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(s29,String)
            End If
            If (s30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(s30,String)
            End If
            If (s31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(s31,String)
            End If
            If (s32 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(s32,String)
            End If
            If (s33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(s33,String)
            End If
            If (s34 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(s34,String)
            End If
            If (s35 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(s35,String)
            End If
            If (s36 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(s36,String)
            End If
            If (s37 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(s37,String)
            End If
            If (s38 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(s38,String)
            End If
            If (s39 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(s39,String)
            End If
            If (s40 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(s40,String)
            End If
            If (s41 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(s41,String)
            End If
            If (s42 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(s42,String)
            End If
            If (s43 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(s43,String)
            End If
            If (s44 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(s44,String)
            End If
            If (s45 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(s45,String)
            End If
            If (s46 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(s46,String)
            End If
            If (s47 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(s47,String)
            End If
            If (s48 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(s48,String)
            End If
            If (s49 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(s49,String)
            End If
            If (s50 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(s50,String)
            End If
            If (s51 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(s51,String)
            End If
            If (s52 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(s52,String)
            End If
            If (s53 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(s53,String)
            End If
            If (s54 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(s54,String)
            End If
            If (s55 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(s55,String)
            End If
            If (s56 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(s56,String)
            End If
            If (s57 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(s57,String)
            End If
            If (s58 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(s58,String)
            End If
            If (d01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(d01.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (d02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(d02.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (d03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(d03.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (d04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(d04.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (d05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(d05.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (d06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(d06.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (d07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(d07.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (d08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(d08.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (d09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(d09.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (d10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(d10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (n01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(n01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (n02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(n02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (n03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(n03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (n04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(n04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (n05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(n05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (n06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(n06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (n07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(n07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (n08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(n08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (n09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(n09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (n10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(n10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (n11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(n11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (n12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(n12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (n13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(n13.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (n14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(n14.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (n15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(n15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (n16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(n16.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (n17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(n17.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (n18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(n18.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (n19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(n19.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (n20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(n20.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (O1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(O1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (O2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(O2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (O3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(O3.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (O4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(O4.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (O5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(O5.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (O6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(O6.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (O7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(O7.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (O8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(O8.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (O9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(O9.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (O10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(O10.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Boll1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Boll1,String)
            End If
            If (P01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(P01,String)
            End If
            If (P02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(P02,String)
            End If
            If (P03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(P03,String)
            End If
            If (P04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(P04,String)
            End If
            If (P05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(P05,String)
            End If
            If (P06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(P06,String)
            End If
            If (P07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(P07,String)
            End If
            If (P08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(P08,String)
            End If
            If (P09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(P09,String)
            End If
            If (P10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(P10,String)
            End If
            If (Cods Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Cods,String)
            End If
            If (Atfr.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Atfr.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (Rieu.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Rieu.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            End If
            If (Tidi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Tidi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            End If
            If (Fipc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Fipc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            End If
            If (Fidi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Fidi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (Itdc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Itdc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (Itds.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Itds.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Rqtc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Rqtc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (Vadf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Vadf,String)
            End If
            If (s59 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(s59,String)
            End If
            If (s60 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(s60,String)
            End If
            If (s61 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(s61,String)
            End If
            If (s62 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(s62,String)
            End If
            If (s63 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(s63,String)
            End If
            If (s64 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(s64,String)
            End If
            If (s65 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(s65,String)
            End If
            If (Logo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Logo,Byte())
            End If
            If (O11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(O11.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = Global.System.DBNull.Value
            End If
            If (sfsr.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(sfsr.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            End If
            If (n21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(n21.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = Global.System.DBNull.Value
            End If
            If (PEC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(PEC,String)
            End If
            If (emai1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(emai1,String)
            End If
            If (O12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(O12.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (O13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(O13.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = Global.System.DBNull.Value
            End If
            If (SCEspanso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(SCEspanso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (s66 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(s66,String)
            End If
            If (O14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(O14.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (CDP18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(CDP18.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = Global.System.DBNull.Value
            End If
            If (s67 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(s67,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(252).Value = CType(Original_CodErogante,Short)
            If (Original_UtBl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(Original_UtBl,String)
            End If
            If (Original_PiCf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(Original_PiCf,String)
            End If
            If (Original_Rags Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(Original_Rags,String)
            End If
            If (Original_Debr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(260).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(Original_Debr,String)
            End If
            If (Original_Ragn Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(262).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(Original_Ragn,String)
            End If
            If (Original_Reno Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(264).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(Original_Reno,String)
            End If
            If (Original_Sess Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(266).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(Original_Sess,String)
            End If
            If (Original_Dnas Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(268).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(Original_Dnas,String)
            End If
            If (Original_Cona Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(270).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(Original_Cona,String)
            End If
            If (Original_Prna Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(272).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(Original_Prna,String)
            End If
            If (Original_Ntel Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(274).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(Original_Ntel,String)
            End If
            If (Original_Nfax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(276).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(Original_Nfax,String)
            End If
            If (Original_Emai Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(278).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(Original_Emai,String)
            End If
            If (Original_Indi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(280).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(Original_Indi,String)
            End If
            If (Original_Coap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(282).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(Original_Coap,String)
            End If
            If (Original_Comu Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(284).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(Original_Comu,String)
            End If
            If (Original_Prov Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(286).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(Original_Prov,String)
            End If
            If (Original_Indl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(288).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(Original_Indl,String)
            End If
            If (Original_Capl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(290).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(Original_Capl,String)
            End If
            If (Original_Coml Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(292).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(Original_Coml,String)
            End If
            If (Original_Prol Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(294).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(Original_Prol,String)
            End If
            If (Original_Indf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(296).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(Original_Indf,String)
            End If
            If (Original_Capf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(298).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(Original_Capf,String)
            End If
            If (Original_Comf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(300).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(Original_Comf,String)
            End If
            If (Original_Prof Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(302).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(Original_Prof,String)
            End If
            If (Original_Cofr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(304).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(Original_Cofr,String)
            End If
            If (Original_Cclr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(306).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(Original_Cclr,String)
            End If
            If (Original_Colr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(308).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(Original_Colr,String)
            End If
            If (Original_Nolr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(310).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(Original_Nolr,String)
            End If
            If (Original_Selr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(312).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(Original_Selr,String)
            End If
            If (Original_Dnlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(314).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(Original_Dnlr,String)
            End If
            If (Original_Cnlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(316).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(Original_Cnlr,String)
            End If
            If (Original_Pnlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(318).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(Original_Pnlr,String)
            End If
            If (Original_Inlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(320).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(Original_Inlr,String)
            End If
            If (Original_Crlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(322).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(Original_Crlr,String)
            End If
            If (Original_Cplr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(324).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(Original_Cplr,String)
            End If
            If (Original_Prlr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(326).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(Original_Prlr,String)
            End If
            If (Original_Telr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(328).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(328).Value = CType(Original_Telr,String)
            End If
            If (Original_Nagi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(330).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(329).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(Original_Nagi,String)
            End If
            If (Original_Tiat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(332).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(Original_Tiat,String)
            End If
            If (Original_Main Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(334).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(Original_Main,String)
            End If
            If (Original_Csc1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(336).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(Original_Csc1,String)
            End If
            If (Original_Coau Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(338).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(Original_Coau,String)
            End If
            If (Original_Dmqi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(Original_Dmqi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(340).Value = Global.System.DBNull.Value
            End If
            If (Original_Sein Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(342).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(Original_Sein,String)
            End If
            If (Original_Csap Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(344).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(Original_Csap,String)
            End If
            If (Original_Cois Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(346).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(Original_Cois,String)
            End If
            If (Original_Stdm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(348).Value = CType(Original_Stdm.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(348).Value = Global.System.DBNull.Value
            End If
            If (Original_Fila Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(349).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(350).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(349).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(Original_Fila,String)
            End If
            If (Original_Csin Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(352).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(Original_Csin,String)
            End If
            If (Original_Mail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(354).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(Original_Mail,String)
            End If
            If (Original_Piva Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(356).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(Original_Piva,String)
            End If
            If (Original_Dces Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(358).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(Original_Dces,String)
            End If
            If (Original_Rara.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(Original_Rara.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(360).Value = Global.System.DBNull.Value
            End If
            If (Original_Rcts Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(362).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(362).Value = CType(Original_Rcts,String)
            End If
            If (Original_Scoi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(Original_Scoi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(364).Value = Global.System.DBNull.Value
            End If
            If (Original_Boll Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(366).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(Original_Boll,String)
            End If
            If (Original_Ct15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(Original_Ct15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(368).Value = Global.System.DBNull.Value
            End If
            If (Original_Crim.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(Original_Crim.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(370).Value = Global.System.DBNull.Value
            End If
            If (Original_Inas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(Original_Inas.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(372).Value = Global.System.DBNull.Value
            End If
            If (Original_Iacc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(Original_Iacc.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(374).Value = Global.System.DBNull.Value
            End If
            If (Original_Iacp.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(Original_Iacp.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(376).Value = Global.System.DBNull.Value
            End If
            If (Original_Maen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(378).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(Original_Maen,String)
            End If
            If (Original_Caim Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(380).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(Original_Caim,String)
            End If
            If (Original_Foso Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(382).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(Original_Foso,String)
            End If
            If (Original_Csen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(383).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(384).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(383).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(384).Value = CType(Original_Csen,String)
            End If
            If (Original_Nudi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(385).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(Original_Nudi.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(385).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(386).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(387).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(Original_CDP1.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(387).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(388).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(389).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(Original_CDP2.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(389).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(390).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(391).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(Original_CDP3.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(391).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(392).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(393).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(Original_CDP4.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(393).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(394).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(395).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(396).Value = CType(Original_CDP5.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(395).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(396).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(397).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(398).Value = CType(Original_CDP6.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(397).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(398).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(399).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(Original_CDP7.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(399).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(400).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(401).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(Original_CDP8.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(401).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(402).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(403).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(Original_CDP9.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(403).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(404).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(Original_CDP10.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(406).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(407).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(Original_CDP11.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(407).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(408).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(409).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(Original_CDP12.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(409).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(410).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(411).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(Original_CDP13.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(411).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(412).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(413).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(Original_CDP14.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(413).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(414).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(415).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(416).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(415).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(Original_CDP15,String)
            End If
            If (Original_CDP16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(417).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(418).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(417).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(Original_CDP16,String)
            End If
            If (Original_CDP17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(419).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(420).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(419).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(Original_CDP17,String)
            End If
            If (Original_Fiel Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(421).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(422).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(421).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(Original_Fiel,String)
            End If
            If (Original_Cfsi Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(423).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(424).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(423).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(Original_Cfsi,String)
            End If
            If (Original_Vasl Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(425).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(426).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(425).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(Original_Vasl,String)
            End If
            If (Original_Atti Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(427).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(428).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(427).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(Original_Atti,String)
            End If
            If (Original_Stat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(429).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(430).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(429).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(Original_Stat,String)
            End If
            If (Original_Cong Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(431).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(432).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(431).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(432).Value = CType(Original_Cong,String)
            End If
            If (Original_Situ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(433).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(434).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(433).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(434).Value = CType(Original_Situ,String)
            End If
            If (Original_Crut.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(435).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(436).Value = CType(Original_Crut.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(435).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(436).Value = Global.System.DBNull.Value
            End If
            If (Original_Imcr.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(437).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(Original_Imcr.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(437).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(438).Value = Global.System.DBNull.Value
            End If
            If (Original_Expr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(439).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(440).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(439).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(440).Value = CType(Original_Expr,String)
            End If
            If (Original_M7701.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(441).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(Original_M7701.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(441).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(442).Value = Global.System.DBNull.Value
            End If
            If (Original_M7702.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(443).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(Original_M7702.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(443).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(444).Value = Global.System.DBNull.Value
            End If
            If (Original_Cfit Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(445).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(446).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(445).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(Original_Cfit,String)
            End If
            If (Original_Niac Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(447).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(448).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(447).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(Original_Niac,String)
            End If
            If (Original_Nupr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(449).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(450).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(449).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(Original_Nupr,String)
            End If
            If (Original_Dapr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(451).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(452).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(451).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(Original_Dapr,String)
            End If
            If (Original_Atqc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(453).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(454).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(453).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(Original_Atqc,String)
            End If
            If (Original_Cfir Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(455).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(456).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(455).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(Original_Cfir,String)
            End If
            If (Original_Chac Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(457).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(458).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(457).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(458).Value = CType(Original_Chac,String)
            End If
            If (Original_Chpe Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(459).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(460).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(459).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(460).Value = CType(Original_Chpe,String)
            End If
            If (Original_Fpda.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(461).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(462).Value = CType(Original_Fpda.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(461).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(462).Value = Global.System.DBNull.Value
            End If
            If (Original_Fpal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(463).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(464).Value = CType(Original_Fpal.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(463).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(464).Value = Global.System.DBNull.Value
            End If
            If (Original_Rida.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(465).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(466).Value = CType(Original_Rida.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(465).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(466).Value = Global.System.DBNull.Value
            End If
            If (Original_Rial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(467).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(468).Value = CType(Original_Rial.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(467).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(468).Value = Global.System.DBNull.Value
            End If
            If (Original_Nout.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(469).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(470).Value = CType(Original_Nout.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(469).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(470).Value = Global.System.DBNull.Value
            End If
            If (Original_Flse.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(471).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(472).Value = CType(Original_Flse.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(471).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(472).Value = Global.System.DBNull.Value
            End If
            If (Original_Euro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(473).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(474).Value = CType(Original_Euro.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(473).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(474).Value = Global.System.DBNull.Value
            End If
            If (Original_Inpd Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(475).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(476).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(475).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(476).Value = CType(Original_Inpd,String)
            End If
            If (Original_s01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(477).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(478).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(477).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(478).Value = CType(Original_s01,String)
            End If
            If (Original_s02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(479).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(480).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(479).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(480).Value = CType(Original_s02,String)
            End If
            If (Original_s03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(481).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(482).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(481).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(482).Value = CType(Original_s03,String)
            End If
            If (Original_s04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(483).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(484).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(483).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(484).Value = CType(Original_s04,String)
            End If
            If (Original_s05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(485).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(486).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(485).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(486).Value = CType(Original_s05,String)
            End If
            If (Original_s06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(487).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(488).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(487).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(488).Value = CType(Original_s06,String)
            End If
            If (Original_s07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(489).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(490).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(489).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(490).Value = CType(Original_s07,String)
            End If
            If (Original_s08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(491).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(492).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(491).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(492).Value = CType(Original_s08,String)
            End If
            If (Original_s09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(493).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(494).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(493).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(494).Value = CType(Original_s09,String)
            End If
            If (Original_s10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(495).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(496).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(495).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(496).Value = CType(Original_s10,String)
            End If
            If (Original_s11 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(497).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(498).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(497).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(498).Value = CType(Original_s11,String)
            End If
            If (Original_s12 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(499).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(500).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(499).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(500).Value = CType(Original_s12,String)
            End If
            If (Original_s13 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(501).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(502).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(501).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(502).Value = CType(Original_s13,String)
            End If
            If (Original_s14 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(503).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(504).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(503).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(504).Value = CType(Original_s14,String)
            End If
            If (Original_s15 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(505).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(506).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(505).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(506).Value = CType(Original_s15,String)
            End If
            If (Original_s16 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(507).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(508).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(507).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(508).Value = CType(Original_s16,String)
            End If
            If (Original_s17 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(509).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(510).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(509).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(510).Value = CType(Original_s17,String)
            End If
            If (Original_s18 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(511).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(512).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(511).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(512).Value = CType(Original_s18,String)
            End If
            If (Original_s19 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(513).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(514).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(513).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(514).Value = CType(Original_s19,String)
            End If
            If (Original_s20 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(515).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(516).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(515).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(516).Value = CType(Original_s20,String)
            End If
            If (Original_s21 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(517).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(518).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(517).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(518).Value = CType(Original_s21,String)
            End If
            If (Original_s22 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(519).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(520).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(519).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(520).Value = CType(Original_s22,String)
            End If
            If (Original_s23 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(521).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(522).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(521).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(522).Value = CType(Original_s23,String)
            End If
            If (Original_s24 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(523).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(524).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(523).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(524).Value = CType(Original_s24,String)
            End If
            If (Original_s25 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(525).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(526).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(525).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(526).Value = CType(Original_s25,String)
            End If
            If (Original_s26 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(527).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(528).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(527).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(528).Value = CType(Original_s26,String)
            End If
            If (Original_s27 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(529).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(530).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(529).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(530).Value = CType(Original_s27,String)
            End If
            If (Original_s28 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(531).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(532).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(531).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(532).Value = CType(Original_s28,String)
            End If
            If (Original_s29 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(533).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(534).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(533).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(534).Value = CType(Original_s29,String)
            End If
            If (Original_s30 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(535).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(536).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(535).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(536).Value = CType(Original_s30,String)
            End If
            If (Original_s31 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(537).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(538).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(537).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(538).Value = CType(Original_s31,String)
            End If
            If (Original_s32 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(539).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(540).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(539).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(540).Value = CType(Original_s32,String)
            End If
            If (Original_s33 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(541).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(542).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(541).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(542).Value = CType(Original_s33,String)
            End If
            If (Original_s34 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(543).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(544).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(543).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(544).Value = CType(Original_s34,String)
            End If
            If (Original_s35 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(545).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(546).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(545).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(546).Value = CType(Original_s35,String)
            End If
            If (Original_s36 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(547).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(548).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(547).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(548).Value = CType(Original_s36,String)
            End If
            If (Original_s37 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(549).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(550).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(549).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(550).Value = CType(Original_s37,String)
            End If
            If (Original_s38 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(551).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(552).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(551).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(552).Value = CType(Original_s38,String)
            End If
            If (Original_s39 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(553).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(554).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(553).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(554).Value = CType(Original_s39,String)
            End If
            If (Original_s40 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(555).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(556).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(555).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(556).Value = CType(Original_s40,String)
            End If
            If (Original_s41 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(557).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(558).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(557).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(558).Value = CType(Original_s41,String)
            End If
            If (Original_s42 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(559).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(560).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(559).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(560).Value = CType(Original_s42,String)
            End If
            If (Original_s43 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(561).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(562).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(561).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(562).Value = CType(Original_s43,String)
            End If
            If (Original_s44 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(563).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(564).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(563).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(564).Value = CType(Original_s44,String)
            End If
            If (Original_s45 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(565).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(566).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(565).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(566).Value = CType(Original_s45,String)
            End If
            If (Original_s46 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(567).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(568).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(567).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(568).Value = CType(Original_s46,String)
            End If
            If (Original_s47 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(569).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(570).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(569).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(570).Value = CType(Original_s47,String)
            End If
            If (Original_s48 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(571).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(572).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(571).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(572).Value = CType(Original_s48,String)
            End If
            If (Original_s49 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(573).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(574).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(573).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(574).Value = CType(Original_s49,String)
            End If
            If (Original_s50 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(575).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(576).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(575).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(576).Value = CType(Original_s50,String)
            End If
            If (Original_s51 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(577).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(578).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(577).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(578).Value = CType(Original_s51,String)
            End If
            If (Original_s52 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(579).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(580).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(579).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(580).Value = CType(Original_s52,String)
            End If
            If (Original_s53 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(581).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(582).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(581).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(582).Value = CType(Original_s53,String)
            End If
            If (Original_s54 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(583).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(584).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(583).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(584).Value = CType(Original_s54,String)
            End If
            If (Original_s55 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(585).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(586).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(585).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(586).Value = CType(Original_s55,String)
            End If
            If (Original_s56 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(587).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(588).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(587).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(588).Value = CType(Original_s56,String)
            End If
            If (Original_s57 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(589).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(590).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(589).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(590).Value = CType(Original_s57,String)
            End If
            If (Original_s58 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(591).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(592).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(591).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(592).Value = CType(Original_s58,String)
            End If
            If (Original_d01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(593).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(594).Value = CType(Original_d01.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(593).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(594).Value = Global.System.DBNull.Value
            End If
            If (Original_d02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(595).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(596).Value = CType(Original_d02.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(595).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(596).Value = Global.System.DBNull.Value
            End If
            If (Original_d03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(597).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(598).Value = CType(Original_d03.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(597).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(598).Value = Global.System.DBNull.Value
            End If
            If (Original_d04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(599).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(600).Value = CType(Original_d04.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(599).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(600).Value = Global.System.DBNull.Value
            End If
            If (Original_d05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(601).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(602).Value = CType(Original_d05.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(601).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(602).Value = Global.System.DBNull.Value
            End If
            If (Original_d06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(603).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(604).Value = CType(Original_d06.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(603).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(604).Value = Global.System.DBNull.Value
            End If
            If (Original_d07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(605).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(606).Value = CType(Original_d07.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(605).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(606).Value = Global.System.DBNull.Value
            End If
            If (Original_d08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(607).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(608).Value = CType(Original_d08.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(607).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(608).Value = Global.System.DBNull.Value
            End If
            If (Original_d09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(609).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(610).Value = CType(Original_d09.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(609).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(610).Value = Global.System.DBNull.Value
            End If
            If (Original_d10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(611).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(612).Value = CType(Original_d10.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(611).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(612).Value = Global.System.DBNull.Value
            End If
            If (Original_n01.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(613).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(614).Value = CType(Original_n01.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(613).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(614).Value = Global.System.DBNull.Value
            End If
            If (Original_n02.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(615).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(616).Value = CType(Original_n02.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(615).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(616).Value = Global.System.DBNull.Value
            End If
            If (Original_n03.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(617).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(618).Value = CType(Original_n03.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(617).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(618).Value = Global.System.DBNull.Value
            End If
            If (Original_n04.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(619).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(620).Value = CType(Original_n04.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(619).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(620).Value = Global.System.DBNull.Value
            End If
            If (Original_n05.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(621).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(622).Value = CType(Original_n05.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(621).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(622).Value = Global.System.DBNull.Value
            End If
            If (Original_n06.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(623).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(624).Value = CType(Original_n06.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(623).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(624).Value = Global.System.DBNull.Value
            End If
            If (Original_n07.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(625).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(626).Value = CType(Original_n07.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(625).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(626).Value = Global.System.DBNull.Value
            End If
            If (Original_n08.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(627).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(628).Value = CType(Original_n08.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(627).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(628).Value = Global.System.DBNull.Value
            End If
            If (Original_n09.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(629).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(630).Value = CType(Original_n09.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(629).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(630).Value = Global.System.DBNull.Value
            End If
            If (Original_n10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(631).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(632).Value = CType(Original_n10.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(631).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(632).Value = Global.System.DBNull.Value
            End If
            If (Original_n11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(633).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(634).Value = CType(Original_n11.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(633).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(634).Value = Global.System.DBNull.Value
            End If
            If (Original_n12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(635).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(636).Value = CType(Original_n12.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(635).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(636).Value = Global.System.DBNull.Value
            End If
            If (Original_n13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(637).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(638).Value = CType(Original_n13.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(637).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(638).Value = Global.System.DBNull.Value
            End If
            If (Original_n14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(639).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(640).Value = CType(Original_n14.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(639).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(640).Value = Global.System.DBNull.Value
            End If
            If (Original_n15.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(641).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(642).Value = CType(Original_n15.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(641).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(642).Value = Global.System.DBNull.Value
            End If
            If (Original_n16.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(643).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(644).Value = CType(Original_n16.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(643).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(644).Value = Global.System.DBNull.Value
            End If
            If (Original_n17.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(645).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(646).Value = CType(Original_n17.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(645).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(646).Value = Global.System.DBNull.Value
            End If
            If (Original_n18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(647).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(648).Value = CType(Original_n18.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(647).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(648).Value = Global.System.DBNull.Value
            End If
            If (Original_n19.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(649).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(650).Value = CType(Original_n19.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(649).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(650).Value = Global.System.DBNull.Value
            End If
            If (Original_n20.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(651).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(652).Value = CType(Original_n20.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(651).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(652).Value = Global.System.DBNull.Value
            End If
            If (Original_O1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(653).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(654).Value = CType(Original_O1.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(653).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(654).Value = Global.System.DBNull.Value
            End If
            If (Original_O2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(655).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(656).Value = CType(Original_O2.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(655).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(656).Value = Global.System.DBNull.Value
            End If
            If (Original_O3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(657).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(658).Value = CType(Original_O3.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(657).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(658).Value = Global.System.DBNull.Value
            End If
            If (Original_O4.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(659).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(660).Value = CType(Original_O4.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(659).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(660).Value = Global.System.DBNull.Value
            End If
            If (Original_O5.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(661).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(662).Value = CType(Original_O5.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(661).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(662).Value = Global.System.DBNull.Value
            End If
            If (Original_O6.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(663).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(664).Value = CType(Original_O6.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(663).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(664).Value = Global.System.DBNull.Value
            End If
            If (Original_O7.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(665).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(666).Value = CType(Original_O7.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(665).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(666).Value = Global.System.DBNull.Value
            End If
            If (Original_O8.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(667).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(668).Value = CType(Original_O8.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(667).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(668).Value = Global.System.DBNull.Value
            End If
            If (Original_O9.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(669).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(670).Value = CType(Original_O9.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(669).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(670).Value = Global.System.DBNull.Value
            End If
            If (Original_O10.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(671).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(672).Value = CType(Original_O10.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(671).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(672).Value = Global.System.DBNull.Value
            End If
            If (Original_Boll1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(673).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(674).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(673).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(674).Value = CType(Original_Boll1,String)
            End If
            If (Original_P01 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(675).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(676).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(675).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(676).Value = CType(Original_P01,String)
            End If
            If (Original_P02 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(677).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(678).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(677).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(678).Value = CType(Original_P02,String)
            End If
            If (Original_P03 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(679).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(680).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(679).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(680).Value = CType(Original_P03,String)
            End If
            If (Original_P04 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(681).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(682).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(681).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(682).Value = CType(Original_P04,String)
            End If
            If (Original_P05 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(683).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(684).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(683).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(684).Value = CType(Original_P05,String)
            End If
            If (Original_P06 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(685).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(686).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(685).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(686).Value = CType(Original_P06,String)
            End If
            If (Original_P07 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(687).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(688).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(687).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(688).Value = CType(Original_P07,String)
            End If
            If (Original_P08 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(689).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(690).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(689).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(690).Value = CType(Original_P08,String)
            End If
            If (Original_P09 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(691).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(692).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(691).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(692).Value = CType(Original_P09,String)
            End If
            If (Original_P10 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(693).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(694).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(693).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(694).Value = CType(Original_P10,String)
            End If
            If (Original_Cods Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(695).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(696).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(695).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(696).Value = CType(Original_Cods,String)
            End If
            If (Original_Atfr.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(697).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(698).Value = CType(Original_Atfr.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(697).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(698).Value = Global.System.DBNull.Value
            End If
            If (Original_Rieu.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(699).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(700).Value = CType(Original_Rieu.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(699).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(700).Value = Global.System.DBNull.Value
            End If
            If (Original_Tidi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(701).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(702).Value = CType(Original_Tidi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(701).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(702).Value = Global.System.DBNull.Value
            End If
            If (Original_Fipc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(703).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(704).Value = CType(Original_Fipc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(703).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(704).Value = Global.System.DBNull.Value
            End If
            If (Original_Fidi.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(705).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(706).Value = CType(Original_Fidi.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(705).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(706).Value = Global.System.DBNull.Value
            End If
            If (Original_Itdc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(707).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(708).Value = CType(Original_Itdc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(707).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(708).Value = Global.System.DBNull.Value
            End If
            If (Original_Itds.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(709).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(710).Value = CType(Original_Itds.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(709).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(710).Value = Global.System.DBNull.Value
            End If
            If (Original_Rqtc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(711).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(712).Value = CType(Original_Rqtc.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(711).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(712).Value = Global.System.DBNull.Value
            End If
            If (Original_Vadf Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(713).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(714).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(713).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(714).Value = CType(Original_Vadf,String)
            End If
            If (Original_s59 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(715).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(716).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(715).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(716).Value = CType(Original_s59,String)
            End If
            If (Original_s60 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(717).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(718).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(717).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(718).Value = CType(Original_s60,String)
            End If
            If (Original_s61 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(719).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(720).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(719).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(720).Value = CType(Original_s61,String)
            End If
            If (Original_s62 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(721).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(722).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(721).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(722).Value = CType(Original_s62,String)
            End If
            If (Original_s63 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(723).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(724).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(723).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(724).Value = CType(Original_s63,String)
            End If
            If (Original_s64 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(725).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(726).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(725).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(726).Value = CType(Original_s64,String)
            End If
            If (Original_s65 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(727).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(728).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(727).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(728).Value = CType(Original_s65,String)
            End If
            If (Original_O11.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(729).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(730).Value = CType(Original_O11.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(729).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(730).Value = Global.System.DBNull.Value
            End If
            If (Original_sfsr.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(731).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(732).Value = CType(Original_sfsr.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(731).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(732).Value = Global.System.DBNull.Value
            End If
            If (Original_n21.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(733).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(734).Value = CType(Original_n21.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(733).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(734).Value = Global.System.DBNull.Value
            End If
            If (Original_PEC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(735).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(736).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(735).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(736).Value = CType(Original_PEC,String)
            End If
            If (Original_emai1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(737).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(738).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(737).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(738).Value = CType(Original_emai1,String)
            End If
            If (Original_O12.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(739).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(740).Value = CType(Original_O12.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(739).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(740).Value = Global.System.DBNull.Value
            End If
            If (Original_O13.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(741).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(742).Value = CType(Original_O13.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(741).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(742).Value = Global.System.DBNull.Value
            End If
            If (Original_SCEspanso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(743).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(744).Value = CType(Original_SCEspanso.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(743).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(744).Value = Global.System.DBNull.Value
            End If
            If (Original_s66 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(745).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(746).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(745).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(746).Value = CType(Original_s66,String)
            End If
            If (Original_O14.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(747).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(748).Value = CType(Original_O14.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(747).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(748).Value = Global.System.DBNull.Value
            End If
            If (Original_CDP18.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(749).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(750).Value = CType(Original_CDP18.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(749).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(750).Value = Global.System.DBNull.Value
            End If
            If (Original_s67 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(751).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(752).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(751).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(752).Value = CType(Original_s67,String)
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
