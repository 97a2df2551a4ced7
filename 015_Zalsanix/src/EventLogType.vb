' The events that frmAnaCantanti registers, named by form and action: each one is the E_Eventi code
' that frmAnaBrani registers for the same action (mdlEventi.E_Eventi).
Public Enum EventLogType
    Eccezione = E_Eventi.Reg_ErrGenerico
    frmAnaBrani_AggiungiCantante = E_Eventi.Reg_A_Brano_Link
    frmAnaCantanti_BranoRimosso = E_Eventi.Reg_R_Cantante_Link
    frmAnaCantanti_SchedaArtista_Eliminata = E_Eventi.Reg_R_Cantante_Scheda
    frmAnaCantanti_SchedaArtista_Modificata = E_Eventi.Reg_M_Cantante_Scheda
End Enum
