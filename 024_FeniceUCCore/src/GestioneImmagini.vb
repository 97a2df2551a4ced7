Imports System.IO

Public Class GestioneImmagini

    Public Function ByteArrayToImage(ByVal byteArray() As Byte) As Image

        Dim returnImage As Image

        Using ms As New MemoryStream(byteArray)
            ' A null array makes the MemoryStream constructor throw.
            returnImage = Image.FromStream(ms)
        End Using

        Return returnImage

    End Function

End Class
