Imports System.Data.SqlClient
Imports APWUtility
Imports RenvoLin

''' <summary>
''' Writes application events to the database event log through the IN_RegistroEventi procedure.
''' E_Eventi supplies the numeric codes. RegistraEvento turns its arguments into one EXEC statement
''' of quoted literals and runs it on a fresh connection from GlobUtente.ConStr, so the connection
''' strings and the user ID must already be loaded. A failure is shown in a message box and is not
''' rethrown to the caller.
''' </summary>
Module mdlEventi

  '#####################################################################
  'elenco degli Eventi
  Public Enum E_Eventi

    ''' <summary>
    ''' Codes are grouped in blocks of a hundred: general events from 2000, Brano from 2100,
    ''' Cantante from 2200 and LC from 2300.
    ''' </summary>
    Reg_ErrGenerico = 2000
    Reg_Avvio = 2001
    Reg_Chiudi = 2002
    Reg_Importa_Percipienti = 2003
    Reg_Importa_Tracciato = 2004
    Reg_Rilevazioni = 2005

    Reg_A_Brano_Scheda = 2100
    Reg_R_Brano_Scheda = 2101
    Reg_M_Brano_Scheda = 2102
    Reg_A_Brano_Link = 2103
    Reg_R_Brano_Link = 2104

    Reg_A_Brano_Rilevazioni = 2105
    Reg_R_Brano_Rilevazioni = 2106

    Reg_A_Cantante_Scheda = 2200
    Reg_R_Cantante_Scheda = 2201
    Reg_M_Cantante_Scheda = 2202
    Reg_A_Cantante_Link = 2203
    Reg_R_Cantante_Link = 2204

    Reg_A_LC_Scheda = 2300
    Reg_R_LC_Scheda = 2301
    Reg_M_LC_Scheda = 2302
    Reg_A_LC_Link = 2303
    Reg_R_LC_Link = 2304

    Reg_A_LC_Rilevazioni = 2305
    Reg_R_LC_Rilevazioni = 2306

  End Enum

  '########################################################################
  Public Sub RegistraEvento(ByVal IDEvento As Integer, Optional ByVal ISRC As String = "", _
                            Optional ByVal CF As String = "", Optional ByVal codLC As String = "", Optional ByVal Descrizione As String = "", Optional ByVal Dettaglio As String = "", Optional ByVal errore As Boolean = False)

    Dim sQuery As String
    Dim sDesc As String

    sQuery = ""
    sDesc = ""

    Dettaglio = MyInstr(Dettaglio)

    Try

      Using cnEventi As New SqlConnection(GlobUtente.ConStr)
      cnEventi.Open()

      Dim taEventi As New DataSet1TableAdapters.E_EventiTableAdapter

      taEventi.Connection.ConnectionString = GlobUtente.ConStr

      ' Quotes are doubled and the whole value is wrapped, so O'Neil becomes the SQL literal
      ' 'O''Neil'.
      Descrizione = "'" & Replace(Descrizione, "'", "''") & "'"

      sDesc = "'"
      If Dettaglio <> "" Then sDesc = sDesc & Dettaglio & vbCrLf
      If CF <> "" Then sDesc = sDesc & "Codice Fiscale Cantante = " & Replace(CF, "'", "''") & vbCrLf
      If ISRC <> "" Then sDesc = sDesc & "ISRC Brano = " & Replace(ISRC, "'", "''") & vbCrLf
      If codLC <> "" Then sDesc = sDesc & "Codice LabelCopy = " & Replace(codLC, "'", "''") & vbCrLf

      'chiudo gli apici
      sDesc = sDesc & "'"

      'TO SCRIPT e meglio ( inutile copia i dati in tabella )
      sQuery = "EXEC IN_RegistroEventi "
      ' Arguments in order: the user ID unquoted, an empty literal, the fiscal code or empty, the
      ' event code, the description, the detail text and the error flag.
      sQuery = sQuery & GlobUtente.IDUtente & ", "
      sQuery = sQuery & "'', "
      If CF <> "" Then
        sQuery = sQuery & "'" & Replace(CF, "'", "''") & "', "
      Else
        sQuery = sQuery & "'', "
      End If
      sQuery = sQuery & IDEvento & ", "
      sQuery = sQuery & Descrizione & ", "
      ' When no part was added, sDesc is exactly two quotes, so both branches pass the same empty
      ' literal.
      If sDesc <> "''" Then
        sQuery = sQuery & sDesc & ","
      Else
        sQuery = sQuery & "'',"
      End If
      ' CInt of a Boolean gives -1 for True and 0 for False, so the procedure receives -1 or 0.
      sQuery = sQuery & CInt(errore)

      EseguiSQL(sQuery, cnEventi, True)
      End Using

    Catch ex As Exception

      MsgBox(ex.Message & " - " & "RegistraEvento", vbExclamation)

    End Try

  End Sub

End Module
