' Loads the regions from the general database as TRegioni items ordered by Idreg, preceded by a
' blank entry.
Imports EvmeLin
Public Class clsRegioni

    ''' <summary>
    ''' CaricaRegioni fills only IDReg, Cod, ImpAC and ImpAP, so the other amounts stay 0.
    ''' </summary>
    Public Class TRegioni
        Public IDReg As Integer
        Public Cod As String
        Public ImpAC As Double
        Public ImpAP As Double
        Public Imp1115 As Double
        Public Imp1167 As Double
        Public Imp886 As Double
        Public Imp1211 As Double
        Public Imp885 As Double
        Public Imp2051 As Double
        Public Imp2055 As Double


        Public Function Clone() As TRegioni
            ' This is a shallow copy. All fields are numbers or strings, so changing the copy
            ' leaves the original unchanged.
            Return Me.MemberwiseClone()
        End Function

    End Class

    ''' <summary>
    ''' Carica i dati delle regioni
    ''' </summary>
    ''' <returns></returns>
    Public Function CaricaRegioni(ConnStringGen As String) As List(Of TRegioni)
        CaricaRegioni = New List(Of TRegioni)
        Try
            Dim lst As List(Of EvmeLin.Models.CoRegioni)
            lst = New List(Of EvmeLin.Models.CoRegioni)
            Using dbGen As New EvmeLin.APWGENContext(ConnStringGen)
                lst = dbGen.CoRegionis.OrderBy(Function(x) x.Idreg).ToList
                ' The placeholder at index 0 has IDReg 0, an empty code and zero amounts. Real
                ' regions therefore start at index 1.
                Dim elem As New clsRegioni.TRegioni
                elem.IDReg = 0
                elem.Cod = String.Empty
                elem.ImpAC = 0
                elem.ImpAP = 0
                CaricaRegioni.Add(elem)
                For Each ris As EvmeLin.Models.CoRegioni In lst
                    Dim elem1 As New clsRegioni.TRegioni
                    elem1.IDReg = ris.Idreg
                    elem1.Cod = APWUtility.Utilità.Nz(ris.Core, String.Empty)
                    elem1.ImpAC = APWUtility.Utilità.Nz(ris.Imac, 0)
                    elem1.ImpAP = APWUtility.Utilità.Nz(ris.Imap, 0)
                    CaricaRegioni.Add(elem1)
                Next
            End Using
        Catch ex As Exception
            ' Errors go to ListaErrori. The list holds whatever was added before the failure, and
            ' it is empty if the query itself threw.
            ListaErrori.Add(ex.Message & " in " & "CaricaRegioni" & " of class " & "clsRegioni")
        End Try

    End Function

End Class
