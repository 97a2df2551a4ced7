Imports SyriVio.Models
Imports FeniceUCCore
Imports APWUtilityCore

''' <summary>
''' Reads the single ZAusMeseTab row stored for an erogante, opening a new context for each call.
''' Each method returns a default value and reports errors through GestisciErrore.
''' </summary>
Public Class clsAusiliariaMese

    Private m_ConnString As String


    Public Sub New(ConnString As String)
        m_ConnString = ConnString
    End Sub
    ''' <summary>
    ''' A missing row yields an empty ZAusMeseTab, never Nothing, so callers cannot detect absence
    ''' by testing for Nothing.
    ''' </summary>
    Public Function CaricaAusMese(CodErogante As Integer) As ZAusMeseTab
        Dim oAusMese As New ZAusMeseTab()
        Try
            Using dc = New SyriVio.APWCORRENTEContext(m_ConnString)
                Dim AusMese = dc.ZAusMeseTabs.Find(CodErogante)
                If Not IsNothing(AusMese) Then
                    oAusMese = AusMese
                End If
            End Using
        Catch ex As Exception
            GestisciErrore(ex, "clsAusiliariaMese.CaricaAusMese")
        End Try
        Return oAusMese
    End Function

    Public Function AnnoAusMese(CodErogante As Integer) As String
        Dim Anno As String = String.Empty

        Try
            Using dc = New SyriVio.APWCORRENTEContext(m_ConnString)
                Dim AusMese = dc.ZAusMeseTabs.Find(CodErogante)
                If Not IsNothing(AusMese) Then
                    Anno = Nz(AusMese.Dat1, "", True).Trim()
                End If
            End Using
            ' Only a 10-character value is cut down, taking characters 7 to 10: a value shaped
            ' like "dd/MM/yyyy" yields "yyyy". Values of any other length are returned trimmed but
            ' otherwise unchanged.
            If Anno.Length() = 10 Then
                Anno = Anno.Substring(6, 4)
            End If
        Catch ex As Exception
            GestisciErrore(ex, "clsAusiliariaMese.AnnoAusMese")
        End Try
        Return Anno
    End Function

    Public Function PeriodoPresenzeAM(CodErogante As Integer) As String
        Dim Periodo As String = String.Empty

        Try
            Using dc = New SyriVio.APWCORRENTEContext(m_ConnString)
                Dim AusMese = dc.ZAusMeseTabs.Find(CodErogante)
                If Not IsNothing(AusMese) Then
                    Periodo = Nz(AusMese.Dat4, "", True).Trim()
                End If
            End Using
            If Periodo.Length() = 10 Then
                ' For a 10-character value, this drops the first three characters, so "dd/MM/yyyy"
                ' becomes "MM/yyyy".
                Periodo = Periodo.Substring(3)
            End If
        Catch ex As Exception
            GestisciErrore(ex, "clsAusiliariaMese.AnnoAusMese")
        End Try
        Return Periodo
    End Function

    ''' <summary>
    ''' Carica il periodo delle presenze nel formato "AAAA/MM"
    ''' </summary>
    Public Function PeriodoPresenzeAMReverse(CodErogante As Integer) As String
        Dim Periodo As String = String.Empty

        Try
            Using dc = New SyriVio.APWCORRENTEContext(m_ConnString)
                Dim AusMese = dc.ZAusMeseTabs.Find(CodErogante)
                If Not IsNothing(AusMese) Then
                    Periodo = Nz(AusMese.Dat4, "", True).Trim()
                End If
            End Using
            If Periodo.Length() = 10 Then
                ' Rebuilds the value from the year at positions 6–9 and the month at positions
                ' 3–4. For example, "dd/MM/yyyy" becomes "yyyy/MM". Values of any other length are
                ' returned unchanged.
                Periodo = Periodo.Substring(6, 4) & "/" & Periodo.Substring(3, 2)
            End If
        Catch ex As Exception
            GestisciErrore(ex, "clsAusiliariaMese.AnnoAusMese")
        End Try

        Return Periodo
    End Function

End Class
