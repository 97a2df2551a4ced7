Imports APWUtility.Utilità

Public Class frmLogDettaglio

    Public Sub New(ByVal IDreg As Integer)
        Try
            InitializeComponent()
            Dim ta As New DataSet1TableAdapters.VW_logTableAdapter
            ta.Connection.ConnectionString = GlobUtente.ConStr
            Dim limit As New DataSet1.VW_logDataTable


            limit = ta.GetDataByIDreg(IDreg)

            ' If no row matches IDreg, Rows(0) throws and the error is passed on to the caller.
            lblDescrizione.Text = Nz(limit.Rows(0)("Descrizione"), "", True)
            txtIDevento.Text = Nz(limit.Rows(0)("ID Evento"), "", True)
            txtData.Text = Nz(limit.Rows(0)("Data"), "", True)
            chkErrore.Checked = Nz(limit.Rows(0)("Errore"), False, True)
            txtNomeUtente.Text = Nz(limit.Rows(0)("Nome utente"), "", True)
            txtPICF.Text = Nz(limit.Rows(0)("PiCf"), "", True)
            txtCF.Text = Nz(limit.Rows(0)("Cf"), "", True)
            txtCantante.Text = Nz(limit.Rows(0)("Cognome Nome"), "", True)
            txtDettaglio.Text = Nz(limit.Rows(0)("Dettaglio"), "", True)


            ' These locks run only after every field has loaded.
            txtIDevento.ReadOnly = True
            txtData.ReadOnly = True
            chkErrore.Enabled = False
            txtNomeUtente.ReadOnly = True
            txtPICF.ReadOnly = True
            txtCF.ReadOnly = True
            txtCantante.ReadOnly = True
            txtDettaglio.ReadOnly = True


        Catch ex As Exception
            ' The error is logged and then rethrown, so the caller receives no half-loaded form.
            RegistraEvento(E_Eventi.Reg_ErrGenerico, "", "", "", "NEW - frmLogDettaglio - ", ex.Message, True)
            Throw
        End Try

    End Sub

End Class
