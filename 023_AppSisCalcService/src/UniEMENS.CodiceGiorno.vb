' Computes a one-character code for one day of the month from a set of attendance rows, with
' separate rules depending on the Ordinaria and LavoratoreSpettacolo flags. Each row's value for
' the day is read through ValoreCampo, using a field name built from "g" and the two-digit day.
' Rows are selected by TipoCausale or Codi. In the non-ordinary cases, row codes are matched
' against table 107 of the c100Trascodifica list. Any exception is appended to ListaErrori, and
' the code reached so far is returned.
Imports APWUtility.Costanti_Gen
Imports AppSisCalc_Service.Costanti_VarGlob
Imports APWUtility

Partial Module UniEMENS

  Private Function RestituisciCodice(ByVal Ordinaria As Boolean,
                                    ByVal CodErogante As Integer,
                                    ByVal CodDipendente As Integer,
                                    ByVal gg As Integer,
                                    ByVal LavoratoreSpettacolo As Boolean,
                                    ByVal clGesPresenzeLU As cls_P_GesPresenzeLU) As String
    RestituisciCodice = ""
    ' Only entries of table 107 are kept; in the non-ordinary branches a row produces "2" only
    ' when its Codi appears among them.
    Dim Trascodifica107 As List(Of cls_M_100_Trascodifica.T_100_Trascodifica) = c100Trascodifica.L_100_Trascodifica.FindAll(Function(x) x.Tabella.Equals(107))
    Dim d100 As cls_P_GesPresenzeLU.T_GesPresenzeLU
    Dim c100 As List(Of cls_P_GesPresenzeLU.T_GesPresenzeLU)
    Dim lstOrd As List(Of cls_P_GesPresenzeLU.T_GesPresenzeLU)
    Dim dt As List(Of cls_P_GesPresenzeLU.T_GesPresenzeLU)

    Try

      If LavoratoreSpettacolo Then
        If Ordinaria Then
          d100 = clGesPresenzeLU.L_GesPresenzeLU.Find(Function(x) x.Codi.Equals(100))
          If Not IsNothing(d100.Codi) Then
            ' With a positive tvmgg, the code-100 row's own day value is returned as is; for
            ' example, day 5 reads field "g05".
            If d100.tvmgg > 0 Then
              RestituisciCodice = clGesPresenzeLU.ValoreCampo(d100, "g" + Format(gg, "00"))
            Else
              RestituisciCodice = "N"
              c100 = clGesPresenzeLU.L_GesPresenzeLU.FindAll(Function(x) x.TipoCausale.Equals("ORD"))
              For Each f As cls_P_GesPresenzeLU.T_GesPresenzeLU In c100
                ' A day counts here only if its value is neither empty nor "0", and the first such
                ' ORD row turns the default "N" into "S".
                If clGesPresenzeLU.ValoreCampo(f, "g" + Format(gg, "00")) <> "" And clGesPresenzeLU.ValoreCampo(f, "g" + Format(gg, "00")) <> "0" Then
                  RestituisciCodice = "S"
                  Exit For
                End If
              Next
            End If
          Else
            ' When no code-100 row is found, the same ORD scan decides between "N" and "S".
            RestituisciCodice = "N"
            lstOrd = clGesPresenzeLU.L_GesPresenzeLU.FindAll(Function(x) x.TipoCausale.Equals("ORD"))
            For Each rOrd As cls_P_GesPresenzeLU.T_GesPresenzeLU In lstOrd
              If clGesPresenzeLU.ValoreCampo(rOrd, "g" + Format(gg, "00")) <> "" And clGesPresenzeLU.ValoreCampo(rOrd, "g" + Format(gg, "00")) <> "0" Then
                RestituisciCodice = "S"
                Exit For
              End If
            Next
          End If
        Else
          RestituisciCodice = ""
          ' Rows with an empty TipoCausale are skipped; a non-empty day value on a row whose Codi
          ' is in table 107 gives "2", otherwise "" is returned.
          dt = clGesPresenzeLU.L_GesPresenzeLU.FindAll(Function(x) Not x.TipoCausale.Equals(""))
          For Each d As cls_P_GesPresenzeLU.T_GesPresenzeLU In dt
            If clGesPresenzeLU.ValoreCampo(d, "g" + Format(gg, "00")) <> "" Then
              If Not IsNothing(Trascodifica107.Find(Function(x) x.Codice = d.Codi).Codice) Then
                RestituisciCodice = "2" : Exit For
              End If
            End If
          Next
        End If
      Else
        ' These defaults stand unless a later row matches.
        If Ordinaria Then
          RestituisciCodice = "N"
        Else
          RestituisciCodice = ""
        End If
        dt = clGesPresenzeLU.L_GesPresenzeLU.FindAll(Function(x) Not x.TipoCausale.Equals(""))
        For Each d As cls_P_GesPresenzeLU.T_GesPresenzeLU In dt
          If Ordinaria Then
            Select Case d.TipoCausale
              Case "ORD", "DVO", "MA0"
                ' Unlike the LavoratoreSpettacolo branch, any non-empty value, even "0", is enough
                ' to give "S".
                If clGesPresenzeLU.ValoreCampo(d, "g" + Format(gg, "00")) <> "" Then
                  RestituisciCodice = "S" : Exit For
                End If
            End Select
          Else
            If clGesPresenzeLU.ValoreCampo(d, "g" + Format(gg, "00")) <> "" Then
              If Not IsNothing(Trascodifica107.Find(Function(x) x.Codice = d.Codi).Codice) Then
                RestituisciCodice = "2" : Exit For
              End If
            End If
          End If
        Next
      End If

    Catch ex As Exception
      ' The function name is appended to the message so the entry can be traced, and the code set
      ' before the failure is still returned below.
      ListaErrori.Add(ex.Message + " in RestituisciCodice")
    End Try
    Return RestituisciCodice
  End Function


End Module
