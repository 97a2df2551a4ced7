' The constructor builds one descriptor list for DP codes in three layers. It loads the standard
' rows from the general database, appends a blank entry for each code from 101 to 4000, then
' overlays the erogante's own descriptions. CercaDP and CaricaDescrizioni read that list. The
' InserisciDPStringa overloads only build INSERT text, for Z_TestiDP_Per or Z_NumDP_Per.
Imports SyriVio.Models
Imports SyriVio
Imports APWUtilityCore

Public Class ClsCampiDP
  Structure TCampiDP
    Dim IDDP As Integer
    Dim Deco As String
    Dim Campo As String
    Dim Tipo As String
    Dim Lung As Integer
  End Structure

  Public ListaDP As List(Of TCampiDP)

  Public Sub New(CodErogante As Integer, ConnString As String, ConnStringGEN As String)

    Try
      ListaDP = New List(Of TCampiDP)
      ' TCampiDP is a structure, so each Add stores a copy and one variable can be reused across
      ' the loop.
      Dim DatoDP As New TCampiDP
      'Carica descrizioni dei campi Standard
      Using ctx As New EvmeLin.APWGENContext(ConnStringGEN)
        Dim TDP As Microsoft.EntityFrameworkCore.DbSet(Of EvmeLin.Models.TCampiDp) = ctx.TCampiDps
        For Each rowDP In TDP
          DatoDP.IDDP = rowDP.Iddp
          DatoDP.Deco = Nz(rowDP.Deco)
          DatoDP.Campo = Nz(rowDP.Campo)
          DatoDP.Tipo = Nz(rowDP.Tipo)
          DatoDP.Lung = Nz(rowDP.Lung, 0)
          ListaDP.Add(DatoDP)
        Next
      End Using

      ' Types by code: below 250 is "C", 250 to 299 is "D", the rest "N"; for example 249 gives
      ' "C", 250 "D", 300 "N". A code already loaded from the standard rows appears twice, and
      ' Find returns the standard one.
      For i As Integer = 101 To 4000 'valori standard
        DatoDP = New TCampiDP With {.Deco = "", .Campo = ""}
        DatoDP.IDDP = i
        Select Case DatoDP.IDDP
          Case Is < 250
            DatoDP.Tipo = "C"
          Case Is < 300
            DatoDP.Tipo = "D"
          Case Else
            DatoDP.Tipo = "N"
        End Select
        ListaDP.Add(DatoDP)
      Next
      'carica descrizioni personalizzate
      Using ctx As New SyriVio.APWCORRENTEContext(ConnString)
        Dim TDP_Ero As Microsoft.EntityFrameworkCore.DbSet(Of ZCampiDp) = ctx.ZCampiDps
        For Each rowDP In From x In TDP_Ero Where x.CodErogante.Equals(CodErogante)
          ' Find returns a copy, so the entry is changed and then written back by index. With no
          ' match idx is -1 and nothing is stored. The type is taken from the row only above
          ' MaxDPNum (2000), defaulting to "N".
          Dim idx As Integer = ListaDP.FindIndex(Function(x) x.IDDP.Equals(rowDP.Iddp))
          DatoDP = ListaDP.Find(Function(x) x.IDDP.Equals(rowDP.Iddp))
          DatoDP.Deco = Nz(rowDP.Deco)
          If DatoDP.IDDP > clsVariabili.MaxDPNum Then DatoDP.Tipo = Nz(rowDP.Tipo, "N")
          If idx >= 0 Then ListaDP(idx) = DatoDP
        Next
      End Using

    Catch ex As Exception
      StampaErr(, $"{ex.Message}
in CaricaTCampiDP of clsCampiDP")
    End Try

  End Sub

  Public Function CercaDP(DP As Integer) As TCampiDP
    Return ListaDP.Find(Function(x) x.IDDP.Equals(DP))
  End Function
  Public Function CaricaDescrizioni(DP As Integer) As String
    Dim DescrDp As String = ""
    Try
      Dim tDP As TCampiDP = CercaDP(DP)
      ' A code not in the list yields the default structure with IDDP 0, which is False here, so
      ' the result stays "".
      If tDP.IDDP Then DescrDp = tDP.Deco
    Catch ex As Exception
      StampaErr(Descrizione:=ex.Message & vbCrLf & "in CaricaDescrizioni of clsCampiDP")
    End Try
    Return DescrDp
  End Function

  Public Function InserisciDPStringa(CodErogante As Integer, CodPercipiente As Integer, DP As Integer, valore As String) As String
    Dim Sql As String = ""
    Try
      'valore DP
      Sql = "INSERT INTO Z_TestiDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ("
      ' Quotes are doubled to keep the value in one SQL literal: l'uno becomes 'l''uno'.
      Sql &= CodErogante & ", " & CodPercipiente & ", " & DP & ", '" & Replace(valore, "'", "''") & "')"
    Catch ex As Exception
      MsgBox(ex.Message & vbCrLf & "in procedure InserisciDPStringa of clsCampiDP", MsgBoxStyle.Exclamation)
    End Try
    Return Sql
  End Function

  ''' <summary>
  ''' The overload taking a Double targets the numeric table. CStr formats the value with the
  ''' current culture; PuntoToVirgola with VirgolaInPunto gives it the decimal point that SQL reads.
  ''' </summary>
  Public Function InserisciDPStringa(CodErogante As Integer, CodPercipiente As Integer, DP As Integer, valore As Double) As String
    Dim Sql As String = ""
    Try
      'valore DP
      Sql = "INSERT INTO Z_NumDP_Per (CodErogante, CodDipendente, CodDP, ValoreDP) VALUES ("
      Sql &= CodErogante & ", " & CodPercipiente & ", " & DP & ", " & PuntoToVirgola(CStr(valore), True) & ")"
    Catch ex As Exception
      MsgBox(ex.Message & vbCrLf & "in procedure InserisciDPStringa of clsCampiDP", MsgBoxStyle.Exclamation)
    End Try
    Return Sql
  End Function

End Class
