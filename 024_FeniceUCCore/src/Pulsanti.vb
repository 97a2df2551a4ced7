''' <summary>
''' Buttons of the export toolbars, by place on the ucPulsantiera.
''' </summary>
Public Enum Pulsanti
    Esporta = 1
    Chiudi = 2
End Enum
