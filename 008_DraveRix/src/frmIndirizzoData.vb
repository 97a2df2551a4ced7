' Modal dialog that asks the user for the start-of-validity date of an employee's address and
' hands it back to the caller. Init stores the employee keys and connection string and can
' restrict the picker so the date cannot fall before the latest existing address start. It then
' blocks on ShowDialog. The Conferma button asks for a Yes/No confirmation, records the chosen
' date as text and closes the form, so after ShowDialog returns Init copies that text into its
' ByRef argument.
Imports SyriVio
Imports SyriVio.Models
Imports FeniceUCCore

Public Class frmIndirizzoData
    ''' <summary>
    ''' Set only by a Yes answer to the Conferma prompt; Init reads it after ShowDialog returns to
    ''' decide whether to overwrite DataInizio.
    ''' </summary>
    Private Conferma As Boolean = False
    Private Enum E_Pulsanti
        Conferma = 1
        Chiudi
    End Enum
    Private DataSelezionata As String = String.Empty

    Dim Parametri As Variabili.SParametri
    Private m_CodDipendente As Integer
    Private m_DataInizioCorrente As String
    Private m_Nuovo As Boolean
    ''' <summary>
    ''' Parametri, m_CodDipendente and m_Nuovo must be assigned before ImpostaLimiteMinimo runs,
    ''' because it reads all three.
    ''' </summary>
    Public Sub Init(CodErogante As Integer, CodDipendente As Integer, ByRef DataInizio As String, ConnStringLav As String, Optional DataDefault As String = "", Optional ImpostaMinimo As Boolean = True,
                    Optional DataInizioCorrente As String = "", Optional Nuovo As Boolean = False)
        Try
            With Parametri
                .CodErogante = CodErogante
                .ConnStringLav = ConnStringLav
            End With

            m_CodDipendente = CodDipendente
            m_DataInizioCorrente = DataInizioCorrente
            m_Nuovo = Nuovo

            If ImpostaMinimo Then
                Me.ImpostaLimiteMinimo()
            End If

            If DataDefault <> String.Empty Then
                Me.DT1.Value = DataDefault
            Else
                ' Without a DataDefault, the picker shows today, or the minimum date if today is
                ' earlier than it.
                Me.DT1.Value = If(Date.Now > Me.DT1.MinDate, Date.Now, Me.DT1.MinDate)
            End If
            Me.ShowDialog()
            If Me.Conferma Then
                ' On Chiudi or a No answer, the caller's DataInizio keeps its original value.
                DataInizio = Me.DataSelezionata
            End If
        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown.
            GestioneMessaggi.FinestraMessaggio(ex.Message & " in Init of form frmIndirizzoData", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ImpostaLimiteMinimo()
        Try
            ' Starting floor, so an employee with no addresses gets this date (plus giorni) as the
            ' minimum.
            Dim MinData As Date = "01/01/1900"
            Dim giorni As Integer

            Using dbLav As New APWCORRENTEContext(Parametri.ConnStringLav)
                ' A new address must start at least one day after the latest existing one, while
                ' an edit may reuse that same day.
                If m_Nuovo Then
                    giorni = 1
                Else
                    giorni = 0
                End If

                Dim listData As New List(Of ZAnaIndirizzi)
                listData = dbLav.ZAnaIndirizzis.Where(Function(x) x.CodErogante.Equals(Parametri.CodErogante) And x.CodDipendente.Equals(m_CodDipendente)).ToList

                For Each item In listData
                    ' Keeps the latest DataInizio among the employee's addresses.
                    MinData = If(MinData > New Date(item.DataInizio.Year, item.DataInizio.Month, item.DataInizio.Day), MinData, New Date(item.DataInizio.Year, item.DataInizio.Month, item.DataInizio.Day))
                Next
            End Using
            ' Example: latest address start 10/03/2020 with m_Nuovo True gives MinDate 11/03/2020;
            ' with m_Nuovo False it gives 10/03/2020.
            Me.DT1.MinDate = DateAdd(DateInterval.Day, giorni, MinData)

        Catch ex As Exception
            GestioneMessaggi.FinestraMessaggio(ex.Message & " in ImpostaLimiteMinimo of form frmIndirizzoData", MsgBoxStyle.Exclamation)
        End Try

    End Sub
    Private Sub Frm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Inserimento data inizio validità"
        Me.ShowIcon = False

        With Me.Pulsantiera

            Dim l As New List(Of FeniceUCCore.clsButtonProperty) From
        {
            New FeniceUCCore.clsButtonProperty(CType(E_Pulsanti.Conferma, Integer), "Conferma", 5, Nothing, "Conferma", "Salva le modifiche effettuate"),
            New FeniceUCCore.clsButtonProperty(CType(E_Pulsanti.Chiudi, Integer), "Chiudi", 5, Nothing, "Chiudi", "Chiude la finestra")
        }

            .Configura(l, 91, 0, 51)
        End With
    End Sub
    Private Sub Pulsantiera_TastoPremuto(Tasto As Integer) Handles Pulsantiera.TastoPremuto
        Dim msg As String = String.Empty

        Select Case Tasto
            Case CType(E_Pulsanti.Conferma, Integer)
                msg = "Si conferma la data " & Format(Me.DT1.Value, "dd/MM/yyyy") & " come inizio validità"

                If m_Nuovo Then
                    msg &= vbCrLf & "del nuovo indirizzo?"

                    ' se esiste già un indirizzo lo mette a fine validità: avvisare utente
                    Dim clsInd As New ClsIndirizzo
                    ' This only adds a warning to the prompt; this form does not change the
                    ' previous address.
                    If clsInd.PresenzaIndirizzi(Parametri.CodErogante, m_CodDipendente, Parametri.ConnStringLav) Then
                        msg &= vbCrLf & vbCrLf & "L'operazione metterà fine validità alla residenza precedente."
                    End If

                Else
                    msg &= vbCrLf & "dell'indirizzo?"
                End If

                ' Any answer other than Yes leaves the dialog open with the date unconfirmed.
                If vbYes <> GestioneMessaggi.FinestraMessaggio(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question).TastoPremuto Then
                    Exit Sub
                Else
                    Conferma = True
                    ' The date reaches the caller as a dd/MM/yyyy string, not as a Date.
                    DataSelezionata = Format(Me.DT1.Value, "dd/MM/yyyy")
                End If


                Me.Close()
            Case CType(E_Pulsanti.Chiudi, Integer)
                Me.Close()
        End Select
    End Sub

End Class
