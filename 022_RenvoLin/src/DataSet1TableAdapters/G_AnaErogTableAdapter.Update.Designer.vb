Option Strict Off
Option Explicit On

Namespace DataSet1TableAdapters
    
    Partial Public Class G_AnaErogTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overridable Overloads Function Update( _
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
                    ByVal O14 As Global.System.Nullable(Of Boolean),  _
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
                    ByVal Original_Azcr As String,  _
                    ByVal Original_Azdi As String,  _
                    ByVal Original_Azpr As String,  _
                    ByVal Original_Azco As String,  _
                    ByVal Original_Azca As String,  _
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
                    ByVal Original_O14 As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_CodErogante, UtBl, PiCf, Rags, Debr, Ragn, Reno, Sess, Dnas, Cona, Prna, Ntel, Nfax, Emai, Indi, Coap, Comu, Prov, Indl, Capl, Coml, Prol, Indf, Capf, Comf, Prof, Cofr, Cclr, Colr, Nolr, Selr, Dnlr, Cnlr, Pnlr, Inlr, Crlr, Cplr, Prlr, Telr, Nagi, Tiat, Main, Csc1, Coau, Dmqi, Sein, Csap, Cois, Stdm, Fila, Csin, Mail, Piva, Dces, Rara, Rcts, Scoi, Boll, Azcr, Azdi, Azpr, Azco, Azca, Ct15, Crim, Inas, Iacc, Iacp, Maen, Caim, Foso, Csen, Nudi, CDP1, CDP2, CDP3, CDP4, CDP5, CDP6, CDP7, CDP8, CDP9, CDP10, CDP11, CDP12, CDP13, CDP14, CDP15, CDP16, CDP17, Fiel, Cfsi, Vasl, Atti, Stat, Cong, Situ, Crut, Imcr, Expr, M7701, M7702, Cfit, Niac, Nupr, Dapr, Atqc, Cfir, Chac, Chpe, Fpda, Fpal, Rida, Rial, Nout, Flse, Euro, Inpd, s01, s02, s03, s04, s05, s06, s07, s08, s09, s10, s11, s12, s13, s14, s15, s16, s17, s18, s19, s20, s21, s22, s23, s24, s25, s26, s27, s28, s29, s30, s31, s32, s33, s34, s35, s36, s37, s38, s39, s40, s41, s42, s43, s44, s45, s46, s47, s48, s49, s50, s51, s52, s53, s54, s55, s56, s57, s58, d01, d02, d03, d04, d05, d06, d07, d08, d09, d10, n01, n02, n03, n04, n05, n06, n07, n08, n09, n10, n11, n12, n13, n14, n15, n16, n17, n18, n19, n20, O1, O2, O3, O4, O5, O6, O7, O8, O9, O10, Boll1, P01, P02, P03, P04, P05, P06, P07, P08, P09, P10, Cods, Atfr, Rieu, Tidi, Fipc, Fidi, Itdc, Itds, Rqtc, Vadf, s59, s60, s61, s62, s63, s64, s65, Logo, O11, sfsr, n21, PEC, emai1, O12, O13, SCEspanso, s66, O14, Original_CodErogante, Original_UtBl, Original_PiCf, Original_Rags, Original_Debr, Original_Ragn, Original_Reno, Original_Sess, Original_Dnas, Original_Cona, Original_Prna, Original_Ntel, Original_Nfax, Original_Emai, Original_Indi, Original_Coap, Original_Comu, Original_Prov, Original_Indl, Original_Capl, Original_Coml, Original_Prol, Original_Indf, Original_Capf, Original_Comf, Original_Prof, Original_Cofr, Original_Cclr, Original_Colr, Original_Nolr, Original_Selr, Original_Dnlr, Original_Cnlr, Original_Pnlr, Original_Inlr, Original_Crlr, Original_Cplr, Original_Prlr, Original_Telr, Original_Nagi, Original_Tiat, Original_Main, Original_Csc1, Original_Coau, Original_Dmqi, Original_Sein, Original_Csap, Original_Cois, Original_Stdm, Original_Fila, Original_Csin, Original_Mail, Original_Piva, Original_Dces, Original_Rara, Original_Rcts, Original_Scoi, Original_Boll, Original_Azcr, Original_Azdi, Original_Azpr, Original_Azco, Original_Azca, Original_Ct15, Original_Crim, Original_Inas, Original_Iacc, Original_Iacp, Original_Maen, Original_Caim, Original_Foso, Original_Csen, Original_Nudi, Original_CDP1, Original_CDP2, Original_CDP3, Original_CDP4, Original_CDP5, Original_CDP6, Original_CDP7, Original_CDP8, Original_CDP9, Original_CDP10, Original_CDP11, Original_CDP12, Original_CDP13, Original_CDP14, Original_CDP15, Original_CDP16, Original_CDP17, Original_Fiel, Original_Cfsi, Original_Vasl, Original_Atti, Original_Stat, Original_Cong, Original_Situ, Original_Crut, Original_Imcr, Original_Expr, Original_M7701, Original_M7702, Original_Cfit, Original_Niac, Original_Nupr, Original_Dapr, Original_Atqc, Original_Cfir, Original_Chac, Original_Chpe, Original_Fpda, Original_Fpal, Original_Rida, Original_Rial, Original_Nout, Original_Flse, Original_Euro, Original_Inpd, Original_s01, Original_s02, Original_s03, Original_s04, Original_s05, Original_s06, Original_s07, Original_s08, Original_s09, Original_s10, Original_s11, Original_s12, Original_s13, Original_s14, Original_s15, Original_s16, Original_s17, Original_s18, Original_s19, Original_s20, Original_s21, Original_s22, Original_s23, Original_s24, Original_s25, Original_s26, Original_s27, Original_s28, Original_s29, Original_s30, Original_s31, Original_s32, Original_s33, Original_s34, Original_s35, Original_s36, Original_s37, Original_s38, Original_s39, Original_s40, Original_s41, Original_s42, Original_s43, Original_s44, Original_s45, Original_s46, Original_s47, Original_s48, Original_s49, Original_s50, Original_s51, Original_s52, Original_s53, Original_s54, Original_s55, Original_s56, Original_s57, Original_s58, Original_d01, Original_d02, Original_d03, Original_d04, Original_d05, Original_d06, Original_d07, Original_d08, Original_d09, Original_d10, Original_n01, Original_n02, Original_n03, Original_n04, Original_n05, Original_n06, Original_n07, Original_n08, Original_n09, Original_n10, Original_n11, Original_n12, Original_n13, Original_n14, Original_n15, Original_n16, Original_n17, Original_n18, Original_n19, Original_n20, Original_O1, Original_O2, Original_O3, Original_O4, Original_O5, Original_O6, Original_O7, Original_O8, Original_O9, Original_O10, Original_Boll1, Original_P01, Original_P02, Original_P03, Original_P04, Original_P05, Original_P06, Original_P07, Original_P08, Original_P09, Original_P10, Original_Cods, Original_Atfr, Original_Rieu, Original_Tidi, Original_Fipc, Original_Fidi, Original_Itdc, Original_Itds, Original_Rqtc, Original_Vadf, Original_s59, Original_s60, Original_s61, Original_s62, Original_s63, Original_s64, Original_s65, Original_O11, Original_sfsr, Original_n21, Original_PEC, Original_emai1, Original_O12, Original_O13, Original_SCEspanso, Original_s66, Original_O14)
        End Function
        
    End Class
    
End Namespace
