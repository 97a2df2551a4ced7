Imports System.IO
Imports System.Text

'-------------------------------------------------------------------------------------
'   File INI e file di LOG
'
'   I file INI sono letti e scritti qui, riga per riga, come testo:
'       [SEZIONE]
'       CHIAVE=VALORE
'   Sezioni e chiavi non distinguono maiuscole e minuscole; le righe che non sono
'   "chiave=valore" restano come sono (un file può essere insieme log e INI).
'-------------------------------------------------------------------------------------
Public Module Ini_Log_File

    ''' <summary>
    ''' Il file INI: NomeFile nella cartella di PathFile; senza NomeFile, il nome di PathFile con
    ''' estensione .ini (INIRead(Application.ExecutablePath, ...) legge Programma.ini accanto
    ''' all'eseguibile).
    ''' </summary>
    Private Function NomeFileIni(ByVal PathFile As String, ByVal NomeFile As String) As String
        Dim Cartella As String = ""
        Dim Nome As String = PathFile
        Dim p As Integer = PathFile.LastIndexOfAny(New Char() {"\"c, "/"c})
        If p >= 0 Then
            Cartella = PathFile.Substring(0, p + 1)
            Nome = PathFile.Substring(p + 1)
        End If
        If NomeFile = "" Then
            Dim pp As Integer = Nome.LastIndexOf("."c)
            If pp > 0 Then Nome = Nome.Substring(0, pp)
            NomeFile = Nome & ".ini"
        End If
        Return Cartella & NomeFile
    End Function

    Private Function LeggiRighe(ByVal FileIni As String) As List(Of String)
        If File.Exists(FileIni) Then Return New List(Of String)(File.ReadAllLines(FileIni, Encoding.Default))
        Return New List(Of String)
    End Function

    Private Function Sezione(ByVal Riga As String) As String
        Dim t As String = Riga.Trim
        If t.StartsWith("[") AndAlso t.EndsWith("]") Then Return t.Substring(1, t.Length - 2).Trim
        Return Nothing
    End Function

    Private Function Chiave(ByVal Riga As String) As String
        Dim p As Integer = Riga.IndexOf("="c)
        If p <= 0 OrElse Riga.TrimStart.StartsWith(";") Then Return Nothing
        Return Riga.Substring(0, p).Trim
    End Function

    ''' <summary>
    ''' Valore della chiave nella sezione del file INI; Default quando il file, la sezione o la
    ''' chiave mancano.
    ''' </summary>
    Public Function INIRead(ByVal PathFile As String, ByVal Sezione As String, ByVal Chiave As String, Optional ByVal [Default] As String = "", Optional ByVal NomeFile As String = "") As String
        Dim InSezione As Boolean = False
        For Each Riga As String In LeggiRighe(NomeFileIni(PathFile, NomeFile))
            Dim s As String = Ini_Log_File.Sezione(Riga)
            If s IsNot Nothing Then
                InSezione = String.Equals(s, Sezione, StringComparison.OrdinalIgnoreCase)
            ElseIf InSezione AndAlso String.Equals(Ini_Log_File.Chiave(Riga), Chiave, StringComparison.OrdinalIgnoreCase) Then
                Return Riga.Substring(Riga.IndexOf("="c) + 1).Trim
            End If
        Next
        Return [Default]
    End Function

    ''' <summary>
    ''' Scrive chiave=valore nella sezione del file INI: sostituisce la chiave se c'è, la aggiunge
    ''' in fondo alla sezione se manca, aggiunge la sezione in fondo al file se manca.
    ''' </summary>
    Public Sub INIWrite(ByVal PathFile As String, ByVal Sezione As String, ByVal Chiave As String, ByVal Valore As String, Optional ByVal NomeFile As String = "")
        Dim FileIni As String = NomeFileIni(PathFile, NomeFile)
        Dim Righe As List(Of String) = LeggiRighe(FileIni)
        Dim InSezione As Boolean = False
        Dim FineSezione As Integer = -1
        Dim NuovaRiga As String = Chiave & "=" & Valore

        For i As Integer = 0 To Righe.Count - 1
            Dim s As String = Ini_Log_File.Sezione(Righe(i))
            If s IsNot Nothing Then
                If InSezione Then Exit For
                InSezione = String.Equals(s, Sezione, StringComparison.OrdinalIgnoreCase)
                If InSezione Then FineSezione = i + 1
            ElseIf InSezione Then
                If String.Equals(Ini_Log_File.Chiave(Righe(i)), Chiave, StringComparison.OrdinalIgnoreCase) Then
                    Righe(i) = NuovaRiga
                    File.WriteAllLines(FileIni, Righe, Encoding.Default)
                    Return
                End If
                If Righe(i).Trim <> "" Then FineSezione = i + 1
            End If
        Next

        If FineSezione < 0 Then
            Righe.Add("[" & Sezione & "]")
            Righe.Add(NuovaRiga)
        Else
            Righe.Insert(FineSezione, NuovaRiga)
        End If
        File.WriteAllLines(FileIni, Righe, Encoding.Default)
    End Sub

    ''' <summary>
    ''' Il file di log: NomeLog.log accanto all'eseguibile, se NomeLog non è già un percorso.
    ''' </summary>
    Private Function NomeFileLog(ByVal NomeLog As String) As String
        If Path.GetExtension(NomeLog) = "" Then NomeLog &= ".log"
        If Path.IsPathRooted(NomeLog) Then Return NomeLog
        Return Path.Combine(Application.StartupPath, NomeLog)
    End Function

    ''' <summary>
    ''' Scrive una riga nel log NomeLog; con Nuovo il log ricomincia da questa riga.
    ''' </summary>
    Public Sub LOGWrite(ByVal NomeLog As String, ByVal Testo As String, Optional ByVal Nuovo As Boolean = False)
        Dim FileLog As String = NomeFileLog(NomeLog)
        If Nuovo Then
            File.WriteAllText(FileLog, Testo & vbCrLf)
        Else
            File.AppendAllText(FileLog, Testo & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Mostra all'utente il log NomeLog in una finestra di sola lettura.
    ''' </summary>
    Public Sub LOGRead(ByVal NomeLog As String)
        Dim FileLog As String = NomeFileLog(NomeLog)
        If Not File.Exists(FileLog) Then
            MsgBox("File di log non trovato: " & FileLog, MsgBoxStyle.Exclamation)
            Return
        End If
        Using frm As New Form, txt As New TextBox
            frm.Text = FileLog
            frm.Size = New Size(800, 600)
            frm.StartPosition = FormStartPosition.CenterScreen
            txt.Multiline = True
            txt.ReadOnly = True
            txt.ScrollBars = ScrollBars.Both
            txt.WordWrap = False
            txt.Dock = DockStyle.Fill
            txt.Font = New Font(FontFamily.GenericMonospace, 9)
            txt.Text = File.ReadAllText(FileLog)
            frm.Controls.Add(txt)
            frm.ShowDialog()
        End Using
    End Sub

End Module
