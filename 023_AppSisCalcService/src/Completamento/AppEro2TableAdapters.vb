' Completes the TableAdapters of AppEro2: the plumbing (adapter, connection, command collection) that no designer piece holds.
Option Strict Off
Option Explicit On

Namespace AppEro2TableAdapters

    Partial Public Class Z_TabPersonaliExTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built by InitAdapter on the first read of Adapter and then reused, so this adapter's
        ''' table mappings are set up only once per instance.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        ''' <summary>
        ''' Filled on the first read of CommandCollection. The Connection setter walks this array to
        ''' move each stored command to a new connection.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Every new instance starts with ClearBeforeFill set to True. Callers change it through
        ''' the property.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' The getter returns the existing connection, or builds one from settings on first use.
        ''' The setter also moves every command already bound to this adapter.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(value As Global.System.Data.SqlClient.SqlConnection)
                ' The field must be set before CommandCollection is read below. If the commands do
                ' not exist yet, InitCommandCollection builds them by reading Connection, which at
                ' that point already returns the new value.
                Me._connection = value
                ' Reading Adapter here builds the adapter if it does not exist yet. A command that
                ' is Nothing is skipped, not created.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Each stored command that is not Nothing is switched to the new connection, slot
                ' 0 included, so later queries through any slot use it.
                For i As Integer = 0 To Me.CommandCollection.Length - 1
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        Me.CommandCollection(i).Connection = value
                    End If
                Next
            End Set
        End Property

        ''' <summary>
        ''' Built lazily, like Adapter. Because it is Protected, commands are picked by slot index
        ''' only inside the adapter and its subclasses.
        ''' </summary>
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Creates the connection in the closed state, with the string taken from application
        ''' settings. Nothing here opens it.
        ''' </summary>
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.AppSisCalc_Service.My.MySettings.Default.APWCORRENTEConnectionString
        End Sub
    End Class

    Partial Public Class Z_TabINAILTableAdapter

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        ''' <summary>
        ''' Same lazy pattern as above: InitConnection creates it on the first read of Connection,
        ''' unless a caller assigns one first.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(value As Global.System.Data.SqlClient.SqlConnection)
                ' As in the class above, the field is set first, so any command built while this
                ' setter runs picks up the new connection.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                For i As Integer = 0 To Me.CommandCollection.Length - 1
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        Me.CommandCollection(i).Connection = value
                    End If
                Next
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same settings string as the class above. Both adapters therefore reach the same
        ''' database unless a caller assigns a different connection.
        ''' </summary>
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.AppSisCalc_Service.My.MySettings.Default.APWCORRENTEConnectionString
        End Sub
    End Class

End Namespace
