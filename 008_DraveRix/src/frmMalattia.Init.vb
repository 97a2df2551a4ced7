' Copies the caller's codes, connection strings and user id into Parametri, then opens the form
' modally or modelessly.
Imports FeniceUCCore.ucGriglia
Imports FeniceUCCore

Imports SyriVio
Imports Microsoft.EntityFrameworkCore
Imports ClosedXML.Excel
Imports FENRegistroEventiCore

Partial Public Class frmMalattia
    Inherits System.Windows.Forms.Form

#Region "ATTRIBUTI"
#End Region

#Region "METODI PUBBLICI"

    ''' <summary>
    ''' Dialog only chooses how the form opens and is not stored, unlike APPEsterna.
    ''' </summary>
    Public Sub Init(ByVal CodErogante As Integer, ByVal ConnStringLav As String, ByVal ConnStringGen As String, ByVal IDUtente As Integer, Optional ByVal APPEsterna As Boolean = False, Optional ByVal Dialog As Boolean = False)
        With Parametri
            .CodErogante = CodErogante
            .ConnStringLav = ConnStringLav
            .ConnStringGen = ConnStringGen
            .IDUtente = IDUtente
            .APPEsterna = APPEsterna
        End With
        ' ShowDialog blocks the caller until the form closes, while Show returns at once; either
        ' way Parametri is already filled.
        If Dialog = True Then
            Me.ShowDialog()
        Else
            Me.Show()
        End If

    End Sub

#End Region

End Class
