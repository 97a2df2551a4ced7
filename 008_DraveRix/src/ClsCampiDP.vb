' Builds an in-memory dictionary of DP fields for one erogante and turns DP values into INSERT
' statements. The constructor fills ListaDP in three passes: rows from the general TCampiDps
' table, then generated entries 101–4000 with a default type, then per-erogante ZCampiDps rows
' that overwrite matching entries in place. CercaDP and CaricaDescrizioni only read that list, so
' they see what the constructor loaded.
Imports SyriVio.Models
Imports System.Windows.Forms
Imports EvmeLin.Models
Imports System.Collections.Generic
Imports FeniceUCCore

Public Class ClsCampiDP
	Public ListaDP As List(Of TCampiDP)
	''' <summary>
	''' Because this is a value type, CercaDP returns a copy, and a changed copy must be written
	''' back by index to reach ListaDP.
	''' </summary>
	Public Structure TCampiDP
		Public IDDP As Integer
		Public Deco As String
		Public Campo As String
		Public Tipo As String
		Public Lung As Integer
	End Structure
	Public Sub New(ByVal CodErogante As Integer, ByVal ConnString As String, ByVal ConnStringGEN As String)
		ListaDP = New List(Of TCampiDP)
		Dim TDP As New TCampiDP
		Try
			Using dx As New EvmeLin.APWGENContext(ConnStringGEN)
				Dim dtbC = dx.TCampiDps
				For Each dtx In dtbC
					TDP.IDDP = dtx.Iddp
					TDP.Deco = Utilità.Nz(dtx.Deco, "")
					TDP.Campo = Utilità.Nz(dtx.Campo, "")
					TDP.Tipo = Utilità.Nz(dtx.Tipo, "")
					TDP.Lung = Utilità.Nz(dtx.Lung, 0)
					ListaDP.Add(TDP)
				Next
			End Using
			' Default type by range: 101–249 gives "C", 250–299 gives "D", 300–4000 gives "N"; for
			' example DP 260 fails "< 250", passes "< 300" and becomes "D".
			For DP As Integer = 101 To 4000
				Dim ValDef As String
				TDP = New TCampiDP With {.Deco = "", .Campo = ""}
				TDP.IDDP = DP
				Select Case TDP.IDDP
					Case < 250
						ValDef = "C"
					Case < 300
						ValDef = "D"
					Case Else
						ValDef = "N"
				End Select
				TDP.Tipo = ValDef
				ListaDP.Add(TDP)
			Next
			Using d2 As New SyriVio.APWCORRENTEContext(ConnString)
				Dim lista = (From dt2 In d2.ZCampiDps Where dt2.CodErogante = CodErogante)
				For Each dtx In lista
					' Find and FindIndex return the first match, so an IDDP loaded from the
					' general table shadows the generated one; with no match Find returns an empty
					' struct, and the Indice check below drops it.
					TDP = ListaDP.Find(Function(x) x.IDDP.Equals(dtx.Iddp))
					TDP.Deco = Utilità.Nz(dtx.Deco, "")
					' Only DPs above 2000 take their type from the per-erogante row, falling back
					' to "N" when it is null.
					If TDP.IDDP > 2000 Then
                        TDP.Tipo = Utilità.Nz(dtx.Tipo, "N")
					End If
					Dim Indice As Integer = ListaDP.FindIndex(Function(x) x.IDDP.Equals(dtx.Iddp))
					If Indice >= 0 Then
						ListaDP(Indice) = TDP
					End If
				Next
			End Using
		Catch ex As Exception
			Utilità.StampaErr(0, ex.Message & vbCrLf & "in CaricaTCampiDP of clsCampiDP")
		End Try
	End Sub
	Public Function CercaDP(ByVal DP As Integer) As TCampiDP
		Return ListaDP.Find(Function(x) x.IDDP.Equals(DP))
	End Function
	Public Function CaricaDescrizioni(ByVal DP As Integer) As String
		Dim TDP As TCampiDP
		Dim strDP As String = ""
		Try
			TDP = CercaDP(DP)
			' An IDDP of 0 is treated as the not-found result of CercaDP, giving an empty
			' description.
			If TDP.IDDP <> 0 Then
				strDP = TDP.Deco
			End If
		Catch ex As Exception
			Utilità.StampaErr(0, ex.Message & vbCrLf & "in CaricaDescrizioni of clsCampiDP")
		End Try
		Return strDP
	End Function

	Public Function InserisciDPStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal DP As Integer, ByVal valore As String) As String
		Dim sql As String = ""
		Try
			sql = "INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ("
			' Single quotes are doubled to stay inside the SQL literal, so l'anno becomes
			' 'l''anno'.
			sql = sql & CodErogante & ", " & CodPercipiente & ", " & DP & ", '" & Replace(valore, "'", "''") & "')"
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & "in procedure InserisciDPStringa of clsCampiDP", MsgBoxStyle.Exclamation)
		End Try
		Return sql
	End Function
	Public Function InserisciDPStringa(ByVal CodErogante As Integer, ByVal CodPercipiente As Integer, ByVal DP As Integer, ByVal valore As Double) As String
		Dim sql As String = ""
		Try
			sql = "INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ("
			sql = sql & CodErogante & ", " & CodPercipiente & ", " & DP & ", " & Utilità.PuntoToVirgola(CStr(valore), True) & ")"
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & "in procedure InserisciDPStringa of clsCampiDP", MsgBoxStyle.Exclamation)
		End Try
		Return sql
	End Function
End Class
