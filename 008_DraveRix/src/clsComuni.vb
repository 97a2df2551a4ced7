' Copies the rows of the general TF24ComuniParametris table into plain TF24ComuniParametri
' objects, and defines TComuni as a value holder that can be duplicated with Clone.
Imports EvmeLin
Imports EvmeLin.Models
Imports FeniceUCCore

Public Class clsComuni
	Public Class TComuni
		Public DP As Integer
		Public Valore As Double
		Public CodComune As String
		Public CodTributo As String
		Public Function Clone() As TComuni
			' MemberwiseClone copies all four fields; the two strings are shared, but strings are
			' immutable, so the clone can be changed independently.
			Return MemberwiseClone()
		End Function
	End Class
	Public Class TF24ComuniParametri
		Public IDDP As Integer
		Public DP As Integer
		Public CodComune As String
		Public CodComuneDefault As String
		Public CodTributo As String
	End Class
	Public Function CaricaF24ComuniParametri(ConnStringGen As String) As List(Of TF24ComuniParametri)
		Dim F24ComuniParametri As New List(Of TF24ComuniParametri)
		Try

			Using dx As New EvmeLin.APWGENContext(ConnStringGen)
				' ToList reads every row before the loop; if it fails, the empty list is returned
				' and the message is added to Variabili.ListaErrori.
				Dim lista = dx.TF24ComuniParametris.ToList
				For Each item In lista
					Dim f24param As New TF24ComuniParametri
					f24param.IDDP = item.IDDP
					f24param.DP = item.DP
					f24param.CodComune = item.CodComune
					f24param.CodComuneDefault = item.CodComuneDefault
					f24param.CodTributo = item.CodTributo
					F24ComuniParametri.Add(f24param)
				Next
			End Using

		Catch ex As Exception
			Variabili.ListaErrori.Add(ex.Message & " in CaricaF24ComuniParametri of class clsComuni")
		End Try
		Return F24ComuniParametri
	End Function

End Class
