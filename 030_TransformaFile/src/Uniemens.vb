' Keeps an ordered list of entries, each pairing a sender string, an XML document and an address
' string, reachable by position or looked up by sender. Indexed properties read and replace single
' fields of one entry, while add appends and removeAt or remove delete entries, shifting later
' positions down.
Imports System.Xml
Imports APWUtility

Public Class Uniemens
    ''' <summary>
    ''' A value type, so List.Item hands back a copy and a field can't be changed in place inside
    ''' the list; this is why each setter rebuilds a whole entry and writes it back.
    ''' </summary>
    Public Structure Uniemen
        Public mittente As String
        Public documento As XmlDocument
        Public indirizzo As String
    End Structure
    Private ListaUniemens As New List(Of Uniemen)
    Public Property mittente(Index As Integer) As String
        Get
            Return ListaUniemens.Item(Index).mittente
        End Get
        Set(value As String)
            ' The changed entry stays at its index, so the caller's index keeps pointing at it.
            Dim temp As Uniemen
            temp.mittente = mittente(Index)
            temp.documento = documento(Index)
            temp.indirizzo = indirizzo(Index)
            temp.mittente = value
            ListaUniemens(Index) = temp
        End Set
    End Property
    Public Property documento(Index As Integer) As XmlDocument
        Get
            Return ListaUniemens.Item(Index).documento
        End Get
        Set(value As XmlDocument)
            ' Same copy-then-replace pattern as the sender setter: the other two fields are
            ' carried over so that only the document changes.
            Dim temp As Uniemen
            temp.mittente = mittente(Index)
            temp.documento = documento(Index)
            temp.indirizzo = indirizzo(Index)
            temp.documento = value
            ListaUniemens(Index) = temp
        End Set
    End Property
    ''' <summary>
    ''' Scans from position 0 and returns the first entry whose sender matches.
    ''' </summary>
    Public ReadOnly Property index(mittente As String) As Integer
        Get
            For i = 0 To ListaUniemens.Count - 1
                If ListaUniemens.Item(i).mittente = mittente Then
                    Return i
                End If
            Next
        End Get
    End Property
    Public Property indirizzo(Index As Integer) As String
        Get
            Return ListaUniemens.Item(Index).indirizzo
        End Get
        Set(value As String)
            Dim temp As Uniemen
            temp.mittente = mittente(Index)
            temp.documento = documento(Index)
            temp.indirizzo = indirizzo(Index)
            temp.indirizzo = value
            ListaUniemens(Index) = temp

        End Set
    End Property
    ''' <summary>
    ''' No duplicate check is made, so several entries can share a sender, and lookups by sender
    ''' then find the earliest one.
    ''' </summary>
    Public Sub add(mittente As String, document As XmlDocument, indirizzo As String)
        Dim temp As New Uniemen
        temp.mittente = mittente
        temp.documento = document
        temp.indirizzo = indirizzo
        ListaUniemens.Add(temp)
    End Sub
    ''' <summary>
    ''' Later entries shift down by one, so positions a caller held beyond this one now point at
    ''' different entries.
    ''' </summary>
    Public Sub removeAt(index As Integer)
        ListaUniemens.RemoveAt(index)
    End Sub
    ''' <summary>
    ''' Scans the whole list and returns True if any sender matches; an empty list gives False.
    ''' </summary>
    Public Function contains(mittente As String) As Boolean
        contains = False
        For i = 0 To ListaUniemens.Count - 1
            If ListaUniemens.Item(i).mittente = mittente Then
                contains = True
            End If
        Next
    End Function
    ''' <summary>
    ''' Only the first match is removed, because the flag ends the loop. With senders A, B, A,
    ''' remove("A") leaves B, A. If no sender matches, the list is unchanged.
    ''' </summary>
    Public Sub remove(mittente As String)
        Dim Rimosso As Boolean = False
        Dim index As Integer = 0
        While Not Rimosso And index < ListaUniemens.Count
            If ListaUniemens.Item(index).mittente = mittente Then
                Rimosso = True
                ListaUniemens.RemoveAt(index)
            End If
            index += 1
        End While
    End Sub
    Public Function count() As Integer
        Return ListaUniemens.Count
    End Function
End Class
