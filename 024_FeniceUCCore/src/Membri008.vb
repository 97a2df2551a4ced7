' Members that 008's screens (the newer generation of these controls) call on 024's button, grid, input and CF controls.
Partial Public Class ucPulsante
    ''' <summary>
    ''' Every member of both enums has the value of ucPulsantiera.StatoBottone.AbilitatoVisibile. So
    ''' btnConferma, btnStampa and btnCheck compare equal to each other and to DML.
    ''' </summary>
    Public Enum StileBTN As Byte
        DML = ucPulsantiera.StatoBottone.AbilitatoVisibile
    End Enum
    Public Enum TipoPulsante As Byte
        btnConferma = ucPulsantiera.StatoBottone.AbilitatoVisibile
        btnStampa = ucPulsantiera.StatoBottone.AbilitatoVisibile
        btnCheck = ucPulsantiera.StatoBottone.AbilitatoVisibile
    End Enum
End Class
Partial Public Class ucGriglia
    ''' <summary>
    ''' This is a pass-through to Grid1. Nothing is stored in ucGriglia itself.
    ''' </summary>
    Public Property AllowEditing As Boolean
        Get
            Return Grid1.AllowEditing
        End Get
        Set(value As Boolean)
            Grid1.AllowEditing = value
        End Set
    End Property
    Public Property Allowfiltering As Boolean
        Get
            Return Grid1.AllowFiltering
        End Get
        Set(value As Boolean)
            Grid1.AllowFiltering = value
        End Set
    End Property
End Class
Partial Public Class ucPI
    ''' <summary>
    ''' These are plain auto-properties that only store the values set on them.
    ''' </summary>
    Public Property Avviso As ucCF.EAvviso
    Public Property MinLength As Integer
End Class
Partial Public Class GestioneInput
    ''' <summary>
    ''' Every ucTextBox inside Contenitore gets its default colour back. Only VisMsgBoxStop(0) is
    ''' read, through CBool, so an empty array throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub CancColor(ByVal Contenitore As Control, ByVal VisMsgBoxStop() As Object)
        For Each c In GetAllControlsOfType(Of ucTextBox)(Contenitore)
            c.ImpostaColoreDefault(CBool(VisMsgBoxStop(0)))
        Next
    End Sub
    ''' <summary>
    ''' Controllo is late-bound, so at run time it must expose testo and backcolor members. The
    ''' value is written, then the control is marked with the shared "modified" colour.
    ''' </summary>
    Public Sub ModificaControllo(ByVal Controllo As Object, ByVal Valore As String)
        Controllo.testo = Valore
        Controllo.backcolor = clsControlliInput.GlobBackColorModified
    End Sub
End Class
