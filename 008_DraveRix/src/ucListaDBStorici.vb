' Fills a database picker with a default historical database name, then every database whose name
' extends that prefix, in descending name order. It raises SceltaEffettuata whenever the picked
' index changes. Init must run first because it supplies the connection string for the query.
Imports ClosedXML.Excel
Imports QUARETROEntity
Imports EvmeLin
Imports System.Data.Common
Imports System.Data.SqlClient
Imports FeniceUCCore

Public Class ucListaDBStorici

  Private GlobConnString As String

  Public Sub Init(connectionStringGen As String, Optional DBStoricoDefault As String = "APWSTORICO")
    GlobConnString = connectionStringGen
    CaricaListaDB(DBStoricoDefault)
  End Sub

  Public Event SceltaEffettuata()

  Private Sub CaricaListaDB(DBStoricoDefault As String)
    Dim lstDB As List(Of EvmeLin.Models.VwListaDB)
    Dim rd As String = DBStoricoDefault

    ' The default is added before the query so it stays item 0 even when the query fails.
    cmbDB.Items.Clear()
    cmbDB.Items.Add(rd)
    Try
      Using dbg As New APWGENContext(GlobConnString)
        'elenco db storici
        lstDB = dbg.VwListaDBs.Where(Function(x) x.DBName.StartsWith(rd) AndAlso Not x.DBName.Equals(rd)) _
              .OrderByDescending(Function(x) x.DBName) _
              .ToList()
        For Each db In lstDB
          cmbDB.Items.Add(db.DBName)
        Next
      End Using
    Catch ex As Exception
      System.Diagnostics.Trace.TraceError(ex.ToString())
    End Try
    ' After Clear, selecting item 0 changes the index, so subscribers already receive
    ' SceltaEffettuata during Init.
    cmbDB.SelectedIndex = 0
  End Sub
  Public Property DBSelezionato()
    Get
      Return (cmbDB.Text)
    End Get
    Set(value)
      cmbDB.Text = value
    End Set
  End Property

  Private Sub cmbDB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDB.SelectedIndexChanged
    RaiseEvent SceltaEffettuata()
  End Sub


End Class
