' Reads the single ZAusMeseTab row stored for an erogante and derives year and period strings from
' its Dat1 and Dat4 text fields. Each method opens its own context from the connection string
' given at construction. When the row is missing, the methods return an empty string or a blank
' ZAusMeseTab, and errors go to GestisciErrore.
Imports SyriVio.Models
Imports FeniceUCCore.GestioneMessaggi
Imports FeniceUCCore.Utilità

Public Class clsAusiliariaMese

	Private m_ConnString As String
	Public Sub New(ByVal ConnString As String)
		m_ConnString = ConnString
	End Sub
	Public Function CaricaAusMese(ByVal CodErogante As Integer) As ZAusMeseTab
		Dim AusMese As New ZAusMeseTab
		Try

			Using dc As New SyriVio.APWCORRENTEContext(m_ConnString)
				' Find uses CodErogante alone as the key; a missing row keeps the blank instance
				' created above.
				Dim resultAM = dc.ZAusMeseTabs.Find(CodErogante)
				If Not IsNothing(resultAM) Then
					AusMese = resultAM
				End If
			End Using

		Catch ex As Exception
			GestisciErrore(ex, "clsAusiliariaMese.CaricaAusMese")
		End Try
		Return AusMese
	End Function
	Public Function AnnoAusMese(ByVal CodErogante As Integer) As String
		Dim Anno As String = String.Empty
		Try

			Using dc As New SyriVio.APWCORRENTEContext(m_ConnString)
				Dim resultAM = dc.ZAusMeseTabs.Find(CodErogante)
				If Not IsNothing(resultAM) Then
					Anno = Nz(resultAM.Dat1, "").Trim
				End If
			End Using
			' Only a trimmed value of exactly 10 characters is cut: "ab/cd/efgh" gives "efgh", and
			' any other length is returned trimmed and unchanged.
			If Anno.Length = 10 Then
				Anno = Anno.Substring(6, 4)
			End If
		Catch ex As Exception
			GestisciErrore(ex, "clsAusiliariaMese.AnnoAusMese")
		End Try
		Return Anno
	End Function
	Public Function PeriodoPresenzeAM(ByVal CodErogante As Integer) As String
		Dim Periodo As String = String.Empty
		Try

			Using dc As New SyriVio.APWCORRENTEContext(m_ConnString)
				Dim resultAM = dc.ZAusMeseTabs.Find(CodErogante)
				If Not IsNothing(resultAM) Then
					Periodo = Nz(resultAM.Dat4, "").Trim
				End If
			End Using
			If Periodo.Length = 10 Then
				' Drops the first three characters, so "ab/cd/efgh" becomes "cd/efgh".
				Periodo = Periodo.Substring(3) 'lasciamo Mmese anno
			End If
		Catch ex As Exception
			GestisciErrore(ex, "clsAusiliariaMese.AnnoAusMese")
		End Try
		Return Periodo
	End Function
	Public Function PeriodoPresenzeAMReverse(ByVal CodErogante As Integer) As String
		Dim Periodo As String = String.Empty
		Try

			Using dc As New SyriVio.APWCORRENTEContext(m_ConnString)
				Dim resultAM = dc.ZAusMeseTabs.Find(CodErogante)
				If Not IsNothing(resultAM) Then
					Periodo = Nz(resultAM.Dat4, "").Trim
				End If
			End Using
			If Periodo.Length = 10 Then
				' Swaps the last two parts, so "ab/cd/efgh" becomes "efgh/cd".
				Periodo = Periodo.Substring(6, 4) & "/" & Periodo.Substring(3, 2)
			End If
		Catch ex As Exception
			GestisciErrore(ex, "clsAusiliariaMese.AnnoAusMese")
		End Try
		Return Periodo
	End Function
End Class
