Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Ribbon
Imports C1.Win.C1Input


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SistemaElaborazione
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'splash
    Dim fSplash As FeniceUC.frmSplash
    'dichiaro qui la data/ora per controllo solo 1 avvio Sistema elaborazione
    Dim tim As DateTime
    ''' <summary>
    ''' An Integer field starts at 0, so nothing is suggested until a nonzero value is assigned.
    ''' </summary>
    Dim Covo As Integer 'se 0 non lo suggerisce

End Class
