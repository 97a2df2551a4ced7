' Turns one entry of CodiciCausali into an amount string for that position, choosing the source by
' the code and, for some codes, by the position itself. Most codes read a slot of lGenDP through
' one of three paths. Some read the slot's valore directly with CDbl. Some pass it to
' TotalizzaDPCedoliniDoppi along with Erogante from m_Erog_perc and slots 10, 1026 and 2200. Some
' first ask CreaImportoArretrati and fall back to one of those reads only when it returns "". Code
' "0058" instead calls RestituisciIndennitaMalattia with data from AP and sc_SisCalc. Every read
' value goes through Arrotonda with 2. CodiciCausali, m_Erog_perc, AP and sc_SisCalc must be
' filled before the call.
Imports APWUtility
Imports AppSisCalc_Service.Utilità
Imports AppSisCalc_Service.UtilitàAUT
Imports RenvoLin
Imports AppSisCalc_Service.Costanti

Partial Module UniEMENS

  ''' <summary>
  ''' The same index picks the code from CodiciCausali and, inside several codes, the exact slot. A
  ''' caller gets an amount only when the code and the index agree with one of the pairs listed
  ''' below. For a code not listed here, and for a listed code whose inner Select has no branch for
  ''' the index, the result is "".
  ''' </summary>
  Private Function CreaFogliaImportoAnnoMeseRif(index As Integer, lGenDP() As UtilDatabaseGen.T_GenDP) As String
    ' Starting at "" is what makes unmatched codes and unmatched inner indices come back empty.
    ' Any branch that assigns rv replaces it.
    Dim rv As String = ""
    ' Each code string appears in only one Case list below, so the order of the Case clauses does
    ' not change which branch runs.
    Select Case CodiciCausali(index)
      ' In this group each code reads its slot's valore directly. The slot values are not combined
      ' with the Erogante or context slots used by the TotalizzaDPCedoliniDoppi branches. CDbl
      ' raises an exception when valore cannot be converted to Double, and nothing here catches
      ' it.
      Case "0035" : rv = Arrotonda(CDbl(lGenDP(737).valore), 2)
      Case "0036" : rv = Arrotonda(CDbl(lGenDP(772).valore), 2)
      Case "H301" : rv = Arrotonda(CDbl(lGenDP(811).valore), 2)
      Case "L072" : rv = Arrotonda(CDbl(lGenDP(756).valore), 2)
      Case "L073" : rv = Arrotonda(CDbl(lGenDP(758).valore), 2)
      Case "L074" : rv = Arrotonda(CDbl(lGenDP(764).valore), 2)
      Case "L075" : rv = Arrotonda(CDbl(lGenDP(1869).valore), 2)
      Case "L537" : rv = Arrotonda(CDbl(lGenDP(2207).valore), 2)
      Case "L539" : rv = Arrotonda(CDbl(lGenDP(2209).valore), 2)
      Case "S116" : rv = Arrotonda(CDbl(lGenDP(746).valore), 2)
      Case "S117" : rv = Arrotonda(CDbl(lGenDP(750).valore), 2)
      Case "S118" : rv = Arrotonda(CDbl(lGenDP(768).valore), 2)
      ' Three codes share slot 638, so they always produce the same amount for the same lGenDP.
      Case "S119", "S123", "S125" : rv = Arrotonda(CDbl(lGenDP(638).valore), 2)

      ' For GI36, GI48 and INDO, CreaImportoArretrati has priority. A non-empty result is returned
      ' as is, without Arrotonda.
      Case "GI36"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        ' The fallback reads the slot directly. This differs from the later codes that call
        ' CreaImportoArretrati, whose fallback goes through TotalizzaDPCedoliniDoppi.
        rv = Arrotonda(CDbl(lGenDP(2273).valore), 2)
      Case "GI48"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(CDbl(lGenDP(2276).valore), 2)
      Case "INDO"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(CDbl(lGenDP(2279).valore), 2)

      ' L024, L025 and L026 split the indices 14 to 25 in a stride of three. L024 takes 14, 17, 20
      ' and 23, L025 takes 15, 18, 21 and 24, and L026 takes 16, 19, 22 and 25. If the index is
      ' not in the code's own list, rv stays "".
      Case "L024"
        Select Case index
          ' Every TotalizzaDPCedoliniDoppi call in this method passes the same first, second,
          ' fourth and fifth arguments. Only the third, a string, and the last, a slot value,
          ' vary. The string always spells the number of the slot whose value is passed last. For
          ' example, index 14 passes "630" with lGenDP(630).valore. Editing one without the other
          ' breaks that pairing.
          Case 14 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "630", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(630).valore), 2)
          Case 17 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "670", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(670).valore), 2)
          Case 20 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "688", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(688).valore), 2)
          Case 23 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "780", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(780).valore), 2)
        End Select
      Case "L025"
        Select Case index
          Case 15 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "662", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(662).valore), 2)
          Case 18 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "676", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(676).valore), 2)
          Case 21 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "692", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(692).valore), 2)
          Case 24 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "788", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(788).valore), 2)
        End Select
      Case "L026"
        Select Case index
          Case 16 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "666", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(666).valore), 2)
          Case 19 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "682", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(682).valore), 2)
          Case 22 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "696", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(696).valore), 2)
          Case 25 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "798", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(798).valore), 2)
        End Select
      ' For M026 the slot is 3542 + 2 × (index − 28). For example, index 30 gives 3546. The range
      ' 28 to 33 covers the even slots 3542 to 3552.
      Case "M026"
        Select Case index
          Case 28 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3542", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3542).valore), 2)
          Case 29 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3544", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3544).valore), 2)
          Case 30 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3546", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3546).valore), 2)
          Case 31 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3548", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3548).valore), 2)
          Case 32 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3550", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3550).valore), 2)
          Case 33 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3552", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3552).valore), 2)
        End Select
      ' These four codes reuse the slots of L024, L025 and L026, but on the consecutive indices 34
      ' to 39. The slot order is 670, 676, 682, 688, 692, 696, so it does not follow the
      ' stride-three layout above.
      Case "L027", "L028", "M027", "M032"
        Select Case index
          Case 34 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "670", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(670).valore), 2)
          Case 35 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "676", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(676).valore), 2)
          Case 36 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "682", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(682).valore), 2)
          Case 37 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "688", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(688).valore), 2)
          Case 38 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "692", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(692).valore), 2)
          Case 39 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "696", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(696).valore), 2)
        End Select
      ' For these eight codes the slot is 3562 + 2 × (index − 40). For example, index 43 gives
      ' 3568. Any index outside 40 to 45 gives "".
      Case "L029", "L030", "M029", "M030", "M031", "M037", "M033", "M034"
        Select Case index
          Case 40 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3562", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3562).valore), 2)
          Case 41 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3564", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3564).valore), 2)
          Case 42 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3566", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3566).valore), 2)
          Case 43 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3568", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3568).valore), 2)
          Case 44 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3570", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3570).valore), 2)
          Case 45 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3572", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3572).valore), 2)
        End Select
      ' For M036 the slot is 3582 + 2 × (index − 46). For example, index 50 gives 3590.
      Case "M036"
        Select Case index
          Case 46 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3582", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3582).valore), 2)
          Case 47 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3584", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3584).valore), 2)
          Case 48 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3586", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3586).valore), 2)
          Case 49 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3588", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3588).valore), 2)
          Case 50 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3590", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3590).valore), 2)
          Case 51 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3592", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3592).valore), 2)
        End Select
      ' L031 and L033 read single slots directly, whatever the index.
      Case "L031" : rv = Arrotonda(CDbl(lGenDP(752).valore), 2)
      Case "L033" : rv = Arrotonda(CDbl(lGenDP(718).valore), 2)
      ' DESU and DPMI differ by index alone. Index 135 reads slot 3542, the same slot used by M026
      ' index 28, and every other index reads 2319. Both are direct reads, not totals.
      Case "DESU", "DPMI"
        If index = 135 Then
          rv = Arrotonda(CDbl(lGenDP(3542).valore), 2)
        Else
          rv = Arrotonda(CDbl(lGenDP(2319).valore), 2)
        End If

      ' For ELAM, indices 61 to 69 map to the consecutive slots 3541 to 3549, that is slot = index
      ' + 3480. For example, index 65 gives 3545. Any other index falls to slot 3526, so ELAM
      ' never yields "" unless a read fails.
      Case "ELAM"
        Select Case index
          Case 61 : rv = Arrotonda(CDbl(lGenDP(3541).valore), 2)
          Case 62 : rv = Arrotonda(CDbl(lGenDP(3542).valore), 2)
          Case 63 : rv = Arrotonda(CDbl(lGenDP(3543).valore), 2)
          Case 64 : rv = Arrotonda(CDbl(lGenDP(3544).valore), 2)
          Case 65 : rv = Arrotonda(CDbl(lGenDP(3545).valore), 2)
          Case 66 : rv = Arrotonda(CDbl(lGenDP(3546).valore), 2)
          Case 67 : rv = Arrotonda(CDbl(lGenDP(3547).valore), 2)
          Case 68 : rv = Arrotonda(CDbl(lGenDP(3548).valore), 2)
          Case 69 : rv = Arrotonda(CDbl(lGenDP(3549).valore), 2)
          Case Else : rv = Arrotonda(CDbl(lGenDP(3526).valore), 2)
        End Select

      ' L094, L095 and L098 to L100 each total one fixed slot, whatever the index. Their slots are
      ' the same ones L024 to L026 use for their first entries.
      Case "L094"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "630", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(630).valore), 2)
      Case "L095"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "666", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(666).valore), 2)
      ' L096 takes the even indices 54, 56 and 58, and L097 takes the odd indices 55, 57 and 59.
      ' For example, L097 with index 57 totals slot 696. An index of the other parity gives "".
      Case "L096"
        Select Case index
          Case 54 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "670", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(670).valore), 2)
          Case 56 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "688", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(688).valore), 2)
          Case 58 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "780", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(780).valore), 2)
        End Select
      Case "L097"
        Select Case index
          Case 55 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "682", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(682).valore), 2)
          Case 57 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "696", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(696).valore), 2)
          Case 59 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "798", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(798).valore), 2)
        End Select
      Case "L098"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "676", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(676).valore), 2)
      Case "L099"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "692", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(692).valore), 2)
      Case "L100"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "788", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(788).valore), 2)
      Case "L050"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "775", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(775).valore), 2)
      Case "L062"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2318", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2318).valore), 2)
      Case "L300"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "760", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(760).valore), 2)
      Case "L301"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "698", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(698).valore), 2)
      Case "L302"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "771", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(771).valore), 2)
      Case "L303"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "783", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(783).valore), 2)
      Case "L306"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "781", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(781).valore), 2)
      Case "L307"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "779", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(779).valore), 2)
      Case "L308"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "791", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(791).valore), 2)

      ' L320 to L326 total the consecutive slots 3621 to 3627, one per code. L327 leaves that run
      ' and uses slot 1459.
      Case "L320"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3621", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3621).valore), 2)
      Case "L321"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3622", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3622).valore), 2)
      Case "L322"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3623", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3623).valore), 2)
      Case "L323"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3624", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3624).valore), 2)
      Case "L324"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3625", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3625).valore), 2)
      Case "L325"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3626", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3626).valore), 2)
      Case "L326"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3627", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3627).valore), 2)
      Case "L327"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "1459", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(1459).valore), 2)
      ' L328 tries CreaImportoArretrati first. Its fallback totals slot 3628, the same slot L331
      ' uses for every index other than 156 and 157.
      Case "L328"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3628", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3628).valore), 2)

      ' L331 totals slot 3529 for index 156 and slot 3535 for index 157. The Case Else means the
      ' code always produces a total.
      Case "L331"
        Select Case index
          Case 156 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3529", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3529).valore), 2)
          Case 157 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3535", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3535).valore), 2)
          Case Else : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3628", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3628).valore), 2)
        End Select
      ' From here, every arrears code follows the same pattern. A non-empty CreaImportoArretrati
      ' result returns at once. Only an empty result leads to totalling the code's own fallback
      ' slot.
      Case "ED23"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2321", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2321).valore), 2)
      Case "EG36"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2337", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2337).valore), 2)
      Case "EG48"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2339", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2339).valore), 2)
      Case "NC23"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2361", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2361).valore), 2)
      Case "NE23"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2353", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2353).valore), 2)

      ' For M047, index 154 totals slot 3526 and every other index totals slot 3528, so M047 never
      ' leaves rv empty.
      Case "M047"
        Select Case index
          Case 154 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3526", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3526).valore), 2)
          Case Else : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3528", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3528).valore), 2)
        End Select

      ' M044 uses the same even slots 3542 to 3552 as M026, but on indices 114 to 119 and with
      ' direct reads instead of totals. The slot is 3542 + 2 × (index − 114). For example, index
      ' 117 gives 3548.
      Case "M044"
        Select Case index
          Case 114 : rv = Arrotonda(CDbl(lGenDP(3542).valore), 2)
          Case 115 : rv = Arrotonda(CDbl(lGenDP(3544).valore), 2)
          Case 116 : rv = Arrotonda(CDbl(lGenDP(3546).valore), 2)
          Case 117 : rv = Arrotonda(CDbl(lGenDP(3548).valore), 2)
          Case 118 : rv = Arrotonda(CDbl(lGenDP(3550).valore), 2)
          Case 119 : rv = Arrotonda(CDbl(lGenDP(3552).valore), 2)
        End Select
      ' ELA2 and ELA3 split a run of indices by parity. ELA2 has 122 mapped to 3542 and 124 mapped
      ' to 3546. ELA3 has 123 mapped to 3544 and 125 mapped to 3548. Any other index falls to 3530
      ' for ELA2 and to 3531 for ELA3.
      Case "ELA2"
        Select Case index
          Case 122 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3542", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3542).valore), 2)
          Case 124 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3546", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3546).valore), 2)
          Case Else : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3530", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3530).valore), 2)
        End Select
      Case "ELA3"
        Select Case index
          Case 123 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3544", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3544).valore), 2)
          Case 125 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3548", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3548).valore), 2)
          Case Else : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3531", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3531).valore), 2)
        End Select
      ' ELM3 tries arrears first, then totals slot 3536.
      Case "ELM3"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3536", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3536).valore), 2)
      ' For M054 and M055 the slot is 3550 + 2 × (index − 126). For example, index 128 gives 3554.
      ' Indices outside 126 to 129 give "".
      Case "M054", "M055"
        Select Case index
          Case 126 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3550", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3550).valore), 2)
          Case 127 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3552", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3552).valore), 2)
          Case 128 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3554", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3554).valore), 2)
          Case 129 : rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3556", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3556).valore), 2)
        End Select
      ' Slot 3629 is the highest lGenDP index this method reads, so the array must reach it
      ' whenever code L330 is processed.
      Case "L330"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3629", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3629).valore), 2)

      ' ERLI, EADI and ESFL total the consecutive slots 3532, 3533 and 3534, whatever the index.
      Case "ERLI"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3532", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3532).valore), 2)
      Case "EADI"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3533", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3533).valore), 2)
      Case "ESFL"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3534", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3534).valore), 2)
      ' ED25, EDZE, EG35 and ES35 are arrears codes. Each falls back to its own slot only when
      ' CreaImportoArretrati returns "".
      Case "ED25"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2365", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2365).valore), 2)
      Case "EDZE"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2367", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2367).valore), 2)
      Case "EG35"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2369", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2369).valore), 2)
      Case "ES35"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "1426", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(1426).valore), 2)
      ' These four codes total one fixed slot each and have no arrears step.
      Case "L577"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "3524", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(3524).valore), 2)
      Case "S127"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "765", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(765).valore), 2)
      Case "S129"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2669", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2669).valore), 2)
      Case "S211"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "755", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(755).valore), 2)
      ' Code 0058 is the only branch that does not read lGenDP. It takes the employee code from
      ' the first row of AP.AnagraficaDP, so that table needs at least one row. It then passes
      ' that code, converted with CInt, with Erogante and the UniEMENS period from the call
      ' parameters to RestituisciIndennitaMalattia.
      Case "0058"
        rv = Arrotonda(RestituisciIndennitaMalattia(m_Erog_perc.Erogante, CInt(AP.AnagraficaDP.Rows(0)("CodDipendente")), sc_SisCalc.g_chiamata.p_Parametri.PeriodoUniEMENS), 2)
      ' 0060 and E777 total the adjacent slots 2362 and 2363.
      Case "0060"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2362", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2362).valore), 2)
      Case "E777"
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2363", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2363).valore), 2)
      ' ED26, EDZS, EG26, EGZS and EZE1 repeat the arrears-then-total pattern, each with its own
      ' fallback slot.
      Case "ED26"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "1517", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(1517).valore), 2)
      Case "EDZS"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "1521", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(1521).valore), 2)
      Case "EG26"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2364", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2364).valore), 2)
      Case "EGZS"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2366", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2366).valore), 2)
      Case "EZE1"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv <> "" Then Return rv
        rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2359", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2359).valore), 2)
      ' ESTA tests for an empty result instead of returning early. The outcome is the same,
      ' because a non-empty arrears value reaches the final Return unchanged.
      Case "ESTA"
        rv = CreaImportoArretrati(index, lGenDP)
        If rv = "" Then
          rv = Arrotonda(TotalizzaDPCedoliniDoppi(m_Erog_perc.Erogante, lGenDP(10).valore, "2202", lGenDP(1026).valore, lGenDP(2200).valore, lGenDP(2202).valore), 2)
        End If
    End Select
    ' Every branch that does not return early ends here. The result is an Arrotonda result stored
    ' in a String, or the initial "" when no branch matched.
    Return rv
  End Function

End Module
