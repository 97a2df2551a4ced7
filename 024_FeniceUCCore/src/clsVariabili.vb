''' <summary>
''' Holds numeric limits as constants: the highest standard erogante and percipiente codes, and the
''' DP code ranges by kind (registry, codes, dates, numbers, residence, family). ClsCampiDP reads
''' MaxDPNum to decide when a custom DP row may set its own type.
''' </summary>
Public Class clsVariabili
  Public Const MaxErogantiSTD As Integer = 999
  Public Const MaxPercipientiSTD As Integer = 99999
  'maschere Fenice con estensioni Utente [serve per ckeckMaschera]
#Region "estensioni Utente"
  Public Const MinDPAnagrafici As Integer = 1
  Public Const MaxDPAnagrafici As Integer = 100
  Public Const MinDPCodici As Integer = 101
  Public Const MaxDPCodici As Integer = 250
  Public Const MinDPDate As Integer = 251
  Public Const MaxDPDate As Integer = 300
  Public Const MinDPNum As Integer = 301
  Public Const MaxDPNum As Integer = 2000
  Public Const MinDP As Integer = 301
  Public Const MaxDP As Integer = 4000
  Public Const MinDPAnagrafici1 As Integer = 10001
  Public Const MaxDPAnagrafici1 As Integer = 10099
  Public Const MinDPResidenza As Integer = 10201
  Public Const MaxDPResidenza As Integer = 10299
  Public Const MinDPFamiliari As Integer = 10301
  Public Const MaxDPFamiliari As Integer = 10399
  'maschere Fenice con estensioni Utente [serve per ckeckMaschera]

#End Region
  Sub New()

  End Sub

End Class
