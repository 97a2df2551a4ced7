Imports System.Drawing

''' <summary>
''' Classe di TOP per la gestione dinamica dell'abilitazione dei tasti inseriti nella finestra.
''' </summary>
Public Class clsButtonProperty
  ''' <summary>
  ''' Indice del tasto
  ''' </summary>
  Public Index As Integer = 0
  ''' <summary>
  ''' Testo del tasto
  ''' </summary>
  Public Testo As String = String.Empty
  ''' <summary>
  ''' Livello di abilitazione del tasto
  ''' </summary>
  Public Abilitazione As Byte = ucPulsantiera.StatoBottone.NonVisibile
  ''' <summary>
  ''' Immagine inserita sul tasto
  ''' </summary>
  Public Image As Image = Nothing

  ''' <summary>
  ''' Titolo principale del ToolTip
  ''' </summary>
  Public TitoloTooltip As String = String.Empty
  ''' <summary>
  ''' Testo del ToolTip ( # = a capo)
  ''' </summary>
  Public Tooltip As String = String.Empty

  ''' <summary>
  ''' Kind of entry, passed where the button's state goes: a plain button is enabled and visible.
  ''' </summary>
  Public Enum Tipo As Byte
    Bottone = ucPulsantiera.StatoBottone.AbilitatoVisibile
  End Enum
  ''' <summary>
  ''' Text placement, passed where the button's state goes: the centred button is enabled and
  ''' visible (the button's text is centred by Configura when it has no image).
  ''' </summary>
  Public Enum E_Allineamento As Byte
    MiddleCenter = ucPulsantiera.StatoBottone.AbilitatoVisibile
  End Enum

  ''' <summary>
  ''' Crea un nuovo elemento
  ''' </summary>
  Public Sub New()
  End Sub
  ''' <summary>
  ''' Crea un nuovo elemento
  ''' </summary>
  ''' <param name="pIndex">Indice del tasto</param>
  ''' <param name="pTesto">Testo del tasto</param>
  ''' <param name="pAbilitazione">Livello di abilitazione del tasto</param>
  ''' <param name="pImmagine">Immagine del tasto</param>
  ''' <param name="pTitoloTooltip">Titolo principale del ToolTip</param>
  ''' <param name="pToolTip">Testo del ToolTip del tasto...# serve per andare a capo</param>
  Public Sub New(pIndex As Integer, pTesto As String, pAbilitazione As Byte, pImmagine As Image, pTitoloTooltip As String, pToolTip As String)
    ' Plain field copy with no checks; a Nothing image or empty texts are stored as given.
    Index = pIndex
    Testo = pTesto
    ' This replaces the default level of 8 that the parameterless constructor keeps.
    Abilitazione = pAbilitazione
    Image = pImmagine
    TitoloTooltip = pTitoloTooltip
    ' Stored unchanged. Any "#" separators stay in the text for whatever builds the tooltip from
    ' it.
    Tooltip = pToolTip
  End Sub

End Class
