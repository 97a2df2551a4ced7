Imports FeniceUCCore

''' <summary>
''' Values the forms pass to the button bar: where clsButtonProperty and ucPulsantiera.Configura take a
''' button's state (a plain button is enabled and visible) and the spacing between the buttons.
''' </summary>
Namespace Enums
    Public Enum ButtonType As Byte
        Conferma = ucPulsantiera.StatoBottone.AbilitatoVisibile
    End Enum
End Namespace

Public Enum BordoPulsante As Byte
    ExtraLarge = ucPulsantiera.StatoBottone.AbilitatoVisibile
End Enum

Public Enum E_ButtonProperties As Byte
    TESTO = ucPulsantiera.StatoBottone.AbilitatoVisibile
End Enum

Public Enum BordoPulsantiera
    Normale = 0
End Enum
