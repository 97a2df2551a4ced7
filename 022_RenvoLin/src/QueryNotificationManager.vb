Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Security.Permissions
Imports System.Threading

''' <summary>
''' Builds a SQL Server connection string and uses SqlDependency to watch one query, raising
''' tabellaModificata each time the server reports a change to the query's results.
''' </summary>
Public Class QueryNotificationManager
    Public cs As String = ""
    Public cn As SqlConnection
    ''' <summary>
    ''' Holds the query being watched. It is set by ImpostaSQL or by a non-empty argument to
    ''' inizializzaHandler, and is reused when that argument is empty.
    ''' </summary>
    Public stsql As String = ""

    Public Event tabellaModificata()

    Private thread As Thread

    ''' <summary>
    ''' An empty utente or password falls back to a fixed default. For example, server Srv and
    ''' archivio Db give Data Source=Srv;Initial Catalog=Db;User ID=…;Password=…;
    ''' </summary>
    Public Sub New(ByVal server As String, ByVal archivio As String, Optional ByVal utente As String = "", Optional ByVal password As String = "")

        If utente = "" Then
            utente = "alapagwin"
        End If
        If password = "" Then
            password = "<PASSWORD>"
        End If
        cs = "Data Source=" & server & ";"

        cs += "Initial Catalog=" & archivio & ";"

        cs += "User ID=" & utente & ";"
        cs += "Password=" & password & ";"

    End Sub
    Public Sub ImpostaSQL(ByVal s As String)
        stsql = s
    End Sub
    ''' <summary>
    ''' Returns False without subscribing when the permission check fails or no query is set. A
    ''' SqlDependency notification fires only once, so the subscription must be renewed after each
    ''' change, which sql_Changed does.
    ''' </summary>
    Public Function inizializzaHandler(Optional sql As String = "") As Boolean
        Try
            Dim i As Integer
            If sql = "" Then
                sql = stsql
            Else
                stsql = sql
            End If

            If (utenteConPermessi() And stsql <> "") Then
                'la query che uso deve essere 
                'senza  gli * e deve ESPLICITARE lo schema di ogni tabella

                '   > senza estendere le condizioni di visibilit a Null 
                '   > con lo schema esplicitato 

                'ad es. SELECT IDCent from dbo.Z_TabCentriCosto 

                Dim qrPermessi As String
                ' Stopping and then starting restarts the notification listener for cs before each
                ' new subscription.
                SqlDependency.Stop(cs)
                SqlDependency.Start(cs)

                Using connection As New SqlConnection(cs)


                Using cmd As SqlCommand = connection.CreateCommand()
                cmd.CommandType = CommandType.Text

                cmd.CommandText = stsql
                cmd.Notification = Nothing
                cmd.Notification = Nothing
                ' The dependency must be bound before the command executes. Running the reader is
                ' what registers the subscription, so the empty Using block is needed even though
                ' no rows are read.
                Dim dependency As New SqlDependency(cmd)
                AddHandler dependency.OnChange, AddressOf sql_Changed  'definisco il metodo eseguito al cambiamento della tabella...


                inizializzaHandler = True

                connection.Open()

                Using reader As SqlDataReader = cmd.ExecuteReader()
                End Using
                End Using
                End Using


            Else
                inizializzaHandler = False
            End If

        Catch ex As Exception
            MsgBox("Attenzione, si è verificato un errore in fase di inizializzazione dell'handler - " + ex.Message, MsgBoxStyle.Critical)
            inizializzaHandler = False
        End Try

    End Function
    ''' <summary>
    ''' Starts a new thread that re-subscribes with stsql, raises tabellaModificata on the thread
    ''' that delivered the notification, then detaches this handler from the dependency that fired.
    ''' Subscribers should expect to run off the UI thread.
    ''' </summary>
    Sub sql_Changed(ByVal sender As Object, ByVal e As SqlNotificationEventArgs)
        Dim dep As SqlDependency
        Try
            thread = New Thread(Sub() inizializzaHandler())
            thread.Start()
            scatenaEvento()
            dep = sender
            RemoveHandler dep.OnChange, AddressOf sql_Changed
        Catch ex As Exception
            MsgBox("Attenzione, si è verificato un errore durante l'evento sql_change - " + ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    Public Sub scatenaEvento()
        RaiseEvent tabellaModificata()
    End Sub

    ''' <summary>
    ''' Demands unrestricted SqlClientPermission; if the demand is refused, it shows a message and
    ''' returns False.
    ''' </summary>
    Function utenteConPermessi()
        Dim utente As System.Security.Principal.WindowsIdentity
        Dim sqlperm As SqlClientPermission
        utenteConPermessi = False
        Try
            sqlperm = New SqlClientPermission(PermissionState.Unrestricted)
            sqlperm.Demand()
            utenteConPermessi = True
        Catch ex As Exception
            MsgBox("Attenzione, l'utente non ha permessi sufficienti per eseguire tale operazione - " + ex.Message, MsgBoxStyle.Critical)
            utenteConPermessi = False
        End Try

    End Function


End Class
