' A user control that fills the cmbQualifiche combo with professional qualifications. It keeps
' only records whose DataInizio matches one fixed literal. Init builds the list and binds the
' value to Codice and the displayed text to C. A load error is reported in a message box instead
' of reaching the caller.
Imports EvmeLin
Imports System.Windows.Forms

Public Class ucListaQualificheProfessionali
    Public Event SceltaEffettuata(ByVal Focused As Boolean)

    Private mConnstring As String
    Private QualificheTA

    Public Sub Init(ConnString As String, Optional Larghezza As Integer = 0)
        If Larghezza > 0 Then cmbQualifiche.Width = Larghezza
        mConnstring = ConnString
        Try
            Using ctx As New APWGENContext(ConnString)
                ' All three queries apply the same DataInizio filter, and Union collapses
                ' duplicates. The result is one blank row, one "0.0.0.0.0" placeholder and the
                ' real codes. Because C is "" for the blank row, that row sorts first. Neither
                ' extra row appears when no record matches.
                QualificheTA = (From q In ctx.TTabQualificaProfessionales.AsEnumerable().Where(Function(x) x.DataInizio.Equals("02/04/2025"))
                                Select Codice = "", Descrizione = "", C = "").Union(
                                (From q In ctx.TTabQualificaProfessionales.Where(Function(x) x.DataInizio.Equals("02/04/2025"))
                                Select Codice = "0.0.0.0.0", Descrizione = "Codice non specificato", C = "0.0.0.0.0 - Codice non specificato")).Union(
                                (From q In ctx.TTabQualificaProfessionales.Where(Function(x) x.DataInizio.Equals("02/04/2025"))
                                 Select Codice = q.Codice, Descrizione = q.Descrizione, C = String.Concat(q.Codice, " - ", q.Descrizione))).OrderBy(Function(a) a.C).ToList

                cmbQualifiche.ItemsValueMember = "Codice"
                cmbQualifiche.ItemsDisplayMember = "C"
                cmbQualifiche.ItemsDataSource = QualificheTA
            End Using
        Catch ex As Exception
            ' After an error the combo keeps whatever it was bound to before, and execution
            ' continues.
            MessageBox.Show(ex.Message, "Qualifiche professionali", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Property ImpostaFont() As Drawing.Font
        Get
            Return cmbQualifiche.Font
        End Get
        Set(ByVal value As Drawing.Font)
            cmbQualifiche.Font = value
        End Set
    End Property

    Public Property DataSource() As Object

        Get
            Return cmbQualifiche.DataSource
        End Get

        Set(Value As Object)
            cmbQualifiche.DataSource = Value
        End Set

    End Property

    Public Property DataMember() As String

        Get
            Return cmbQualifiche.DataMember
        End Get

        Set(Value As String)
            cmbQualifiche.DataMember = Value
        End Set

    End Property


End Class
