Imports System.IO

Public Class GestioneImmagini

    Public Function ByteArrayToImage(ByVal byteArray() As Byte) As Image

        Dim returnImage As Image

        ' The stream stays open: the image reads from it for its whole life.
        Dim ms As New MemoryStream(byteArray)
        ' A null array makes the MemoryStream constructor throw.
        returnImage = Image.FromStream(ms)

        Return returnImage

    End Function

End Class
