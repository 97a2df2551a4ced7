' Holds the display settings of one grid column: index, header labels, editing, format,
' visibility, width, font, alignment, length, combo list and dictionary. The constructor sets all
' of them.
Imports C1.Win.FlexGrid

Public Class cColonna
  ' - colonna = indice colonna
  ' - intestazione = lista di etichette per le intestazioni
  ' - allowEditing = true se modificabile
  Public Colonna As Integer
  Public Intestazione As List(Of String)
  Public Autosize As Boolean = False
  Public AllowEditing As Boolean = True
  Public Formato As String = String.Empty
  Public Visibile As Boolean = True
  Public Larghezza As Integer = -1

  Public Carattere As String = String.Empty
  Public Allineamento As TextAlignEnum = TextAlignEnum.RightCenter
  Public MaxLength As Integer = 0
  Public ComboList As String
  Public Dict As New Dictionary(Of Integer, String)

  ''' <summary>
  ''' Every field is overwritten here, so the initialisers above never survive. With defaults,
  ''' AllowEditing ends up False, not True. Dict ends up Nothing unless a dictionary is passed, and
  ''' ComboList ends up "".
  ''' </summary>
  Public Sub New(pColonna As Integer, pIntestazione As List(Of String), Optional pAutoSize As Boolean = False, Optional pAllowEditing As Boolean = False,
                 Optional pFormato As String = "", Optional pVisibile As Boolean = True, Optional pLarghezza As Integer = -1,
                 Optional pCarattere As String = "", Optional pAllineamento As TextAlignEnum = TextAlignEnum.RightCenter,
                 Optional pMaxLength As Integer = 0, Optional pComboList As String = "", Optional pDictionary As Dictionary(Of Integer, String) = Nothing)
    Colonna = pColonna
    Intestazione = pIntestazione
    Autosize = pAutoSize
    AllowEditing = pAllowEditing
    Formato = pFormato
    Visibile = pVisibile
    Larghezza = pLarghezza

    Carattere = pCarattere
    Allineamento = pAllineamento
    MaxLength = pMaxLength
    ComboList = pComboList
    Dict = pDictionary
  End Sub

End Class
