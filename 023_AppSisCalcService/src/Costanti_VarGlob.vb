''' <summary>
''' Shared process-wide state for the service: a mutable error list, an enablement object and owner
''' name, widths and zero-padded formats for two code fields, a temp file folder, and contiguous
''' numeric bands of DP identifiers.
''' </summary>
Module Costanti_VarGlob
    Public ListaErrori As New List(Of String)
    Public cAbilitazioni As New cls_Abilitazioni

    Public Proprietario As String

    Public MaxDP As Integer = 4000

    Public Const dimensioneErog = 3 'dimensione campo erogante
    Public Const dimensionePerc = 5 'dimensione campo percipiente
    Public Const dimensioneTabu = 4 'dimensione campo tabella da usare in Alternative

    Public Const destinazioneFileServer As String = "C:\alapagwin\TempFile"

    Public Const ProductName As String = "ALAPAGPLUS"

    'costanti DP
    Public Const MinAnaDP = 0
    Public Const MaxAnaDP = 100
    Public Const MinCodDP = 101
    Public Const MaxCodDP = 250
    Public Const MinDatDP = 251
    Public Const MaxDatDP = 300
    Public Const MinNumDP = 301
    Public Const MaxNumDP = 2000
    Public Const MinPerDP = 2001
    Public Const MaxPerDP = 4000

    ''' <summary>
    ''' The pattern widths match dimensioneErog and dimensionePerc, so 7 formats as 007 and 42 as
    ''' 00042.
    ''' </summary>
    Public FormatErog As Object = "000"
    Public FormatPerc As Object = "00000"
End Module
