' Posts JSON text over HTTP after stripping it down. The string overload of SendRequest runs the
' text through RimuoviNull, encodes it as UTF-8 and passes the bytes to the byte overload, which
' sends them and returns the reply as text. RimuoviNull edits raw text, not parsed JSON: it drops
' null and zero-decimal members, rewrites yyyy-mm-dd values as dd/mm/yyyy and rejoins the rest
' with ", ". PagamentoV2 and PaymentTermsClass are payment records whose strings start empty.
Imports Newtonsoft.Json
Imports System.Net
Imports System.IO
Imports System.Net.Http
Imports System.Reflection

''' <summary>
''' A fresh instance has no null members, and RimuoviNull keeps empty strings, dropping only a
''' literal null.
''' </summary>
Public Class PagamentoV2
    Public Property amount As Decimal
    Public Property due_date As String = String.Empty
    Public Property id As Integer
    Public Property payment_terms As New PaymentTermsClass
    Public Property [status] As String = String.Empty
End Class

Public Class PaymentTermsClass
    Public Property days As Integer
    Public Property type As String = String.Empty
End Class


Module SendData

    ''' <summary>
    ''' GetResponse throws WebException on an error status, so callers get an exception, not the
    ''' error body. The body stream is closed before GetResponse, so the whole body has been written
    ''' first.
    ''' </summary>
    Public Function SendRequest(ByVal uri As System.Uri, ByVal jsonDataBytes As Byte(),
                                ByVal contentType As String, ByVal method As String) As String
        ' Create the request object.
        Dim req As WebRequest = WebRequest.Create(uri)

        ' Set the ContentType property of the WebRequest.
        req.ContentType = contentType

        ' Set the request's method.
        req.Method = method

        ' Set the ContentLength property of the WebRequest.
        req.ContentLength = jsonDataBytes.Length

        ' Get the request stream.
        Using dataStream As System.IO.Stream = req.GetRequestStream()

            ' Write the data to the request stream.
            dataStream.Write(jsonDataBytes, 0, jsonDataBytes.Length)

            ' Close the Stream object.
        End Using

        ' Get the response.
        Using response As WebResponse = req.GetResponse()

            ' Get the stream containing content returned by the server.
            Using dataStream As System.IO.Stream = response.GetResponseStream()

                ' Open the stream using a StreamReader for easy access.
                Using reader As StreamReader = New StreamReader(dataStream)

                    ' Read the content.
                    Return reader.ReadToEnd()
                End Using
            End Using
        End Using
    End Function

    Public Function SendRequest(ByVal uri As System.Uri, ByVal jsonString As String,
                                Optional ByVal contentType As String = "application/json",
                                Optional ByVal method As String = "POST") As String

        ' Nulls and zero decimals are dropped and dates rewritten before encoding, so the length
        ' sent matches the cleaned body.
        jsonString = RimuoviNull(jsonString)
        Dim jsonDataBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(jsonString)

        Return SendRequest(uri, jsonDataBytes, contentType, method)
    End Function

    Public Function RimuoviNull(ByVal jsonString As String) As String

        ' Commas inside string values also split here, so each fragment is usually one member plus
        ' any braces or brackets next to it.
        Dim arrayString() As String = jsonString.Split(","c)
        Dim newString As String = ""
        Dim count, length As Integer
        Dim interString As String = ""
        Dim titleString As String = ""
        Dim valueString As String = ""

        ' Fragments without a colon, such as later items of a plain array, match neither branch
        ' and are left out.
        For count = 0 To arrayString.Count - 1

            length = arrayString(count).Split(":"c).Count

            ' One colon and a non-date value is the simple key:value case; dates go to the next
            ' branch.
            If length = 2 AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(arrayString(count).Split(":"c)(1), "([0-9]{4}\-[0-9]{2}\-[0-9]{2}).*") Then

                titleString = arrayString(count).Split(":"c)(0)
                valueString = arrayString(count).Split(":"c)(1)

                ' And binds tighter than Or, so null and 0.0 are always dropped but 0 only for the
                ' "ordine" key. Only text after the colon is compared, so a value with a brace
                ' attached, like null}, is kept.
                If valueString = "null" Or valueString = "0.0" Or valueString = "0" And titleString = """ordine""" Then
                    ' A dropped fragment such as {"a":null still yields its brace, led by ", "
                    ' when text precedes it, so the object still opens.
                    If arrayString(count).IndexOf("}") <> -1 Then
                        newString += "}"
                    End If
                    If arrayString(count).IndexOf("{") <> -1 Then
                        newString += If(newString = "", "{", ", {")
                    End If
                Else
                    ' The LastIndexOf test is true only when the last character is "{", so a
                    ' member opening an object gets no separator.
                    If newString = "" Or newString.LastIndexOf("{") >= newString.Length - 1 Then
                        newString += arrayString(count)
                    Else
                        If newString.Last() = "{" Then
                            newString += arrayString(count)
                        Else
                            newString += ", " + arrayString(count)
                        End If
                    End If
                End If

            ElseIf length >= 2 Then

                ' A time part adds colons, so date fragments with a time split into more than two pieces. The
                ' value starts with a quote, which puts the year at 1, the month at 6 and the day
                ' at 9.
                If System.Text.RegularExpressions.Regex.IsMatch(arrayString(count).Split(":"c)(1), "([0-9]{4}\-[0-9]{2}\-[0-9]{2}).*") Then
                    interString = arrayString(count).Split(":"c)(1).Substring(9, 2) + "/" + arrayString(count).Split(":"c)(1).Substring(6, 2) + "/" + arrayString(count).Split(":"c)(1).Substring(1, 4)
                    interString = """" + interString + """"

                    titleString = arrayString(count).Split(":"c)(0)

                    ' The minimum date string is dropped; the tail after the last quote is still
                    ' appended below.
                    If interString <> """01/01/0001""" Then
                        If newString = "" Then
                            newString += titleString + ":" + interString
                        Else
                            newString += ", " + titleString + ":" + interString
                        End If
                    End If

                    ' Keeps whatever follows the value's closing quote, such as } or ]}, so object
                    ' and array ends survive.
                    newString += arrayString(count).Substring(arrayString(count).LastIndexOf(""""c) + 1)

                ElseIf System.Text.RegularExpressions.Regex.IsMatch(arrayString(count).Split(":"c)(2), "([0-9]{4}\-[0-9]{2}\-[0-9]{2}).*") Then

                    interString = arrayString(count).Split(":"c)(2).Substring(9, 2) + "/" + arrayString(count).Split(":"c)(2).Substring(6, 2) + "/" + arrayString(count).Split(":"c)(2).Substring(1, 4)
                    interString = """" + interString + """"
                    titleString = arrayString(count).Split(":"c)(0) + ":" + arrayString(count).Split(":"c)(1)

                    If interString <> """01/01/0001""" Then
                        If newString = "" Then
                            newString += titleString + ":" + interString
                        Else
                            newString += ", " + titleString + ":" + interString
                        End If
                    End If

                    newString += arrayString(count).Substring(arrayString(count).LastIndexOf(""""c) + 1)
                Else
                    ' Other multi-colon fragments, such as a string holding a colon, are copied
                    ' unchanged.
                    If newString = "" Then
                        newString += arrayString(count)
                    Else
                        If newString.Last() = "{" Then
                            newString += arrayString(count)
                        Else
                            newString += ", " + arrayString(count)
                        End If
                    End If
                End If

            End If

        Next

        RimuoviNull = newString

    End Function

End Module
