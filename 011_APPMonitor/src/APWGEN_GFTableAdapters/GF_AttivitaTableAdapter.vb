' Reads and writes rows of the dbo.GF_Attivita SQL Server table for the typed
' GF_AttivitaDataTable. It uses one SqlDataAdapter and an array of five extra SqlCommands, and
' creates both on first access. The adapter's Insert, Update and Delete commands serve batch saves
' of tables and rows and also the direct Insert, Update and Delete methods. The Fill and GetData
' pairs each place one array command into the adapter's SelectCommand before loading. Every
' command shares one SqlConnection, and setting Connection or Transaction copies the new value
' onto all of them. The direct-execution methods open the connection only when needed and close it
' afterwards only if they found it closed, so a connection the caller opened, for example for a
' transaction, stays open.
Namespace APWGEN_GFTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class GF_AttivitaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built by InitAdapter on the first read of Adapter. Holds the table mapping and the
        ''' Insert, Update and Delete commands. Its SelectCommand is reassigned by each Fill or
        ''' GetData method before use, so whichever query ran last stays assigned.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' One connection shared by the adapter commands and all five array commands. The getter
        ''' creates it from settings but does not open it; Adapter.Fill and the direct-execution
        ''' methods open and close it as needed.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Only stored here and copied onto the commands by the Transaction setter; nothing in this
        ''' class begins, commits or rolls it back, so the caller owns its lifetime.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' Five commands at fixed indexes: 0 full select ordered by Descrizione, 1 delete by ID, 2
        ''' select by ID, 3 select with a blank row, 4 update by ID. The query methods fetch them by
        ''' these numbers, so the order set in InitCommandCollection must not change.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' When True, the Fill methods empty the target table before loading. The GetData methods
        ''' ignore it because they always load into a new table.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to clearing, so repeated Fill calls replace the table contents instead of
            ' adding to them.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' Lazy creation. InitAdapter reads Me.Connection, so the first access to Adapter
                ' also creates the connection if none has been assigned yet.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                ' The connection is created on first read; a value assigned earlier through the
                ' setter is kept and never replaced here.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stored before Adapter is touched. If the next line triggers InitAdapter, that
                ' method then reads this new connection instead of building one from settings.
                Me._connection = value
                ' Reading Adapter builds it if needed. SelectCommand is not updated here because
                ' it always holds one of the array commands, and the loop below reaches all of
                ' those.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection builds the array on first use. All five commands
                ' therefore receive the new connection, including the one currently acting as
                ' SelectCommand.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                ' Assigning Nothing detaches every command from any transaction. SqlClient throws
                ' when a command runs under a transaction that belongs to a different connection,
                ' so assign Connection before Transaction.
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' No null check is needed here: InitCommandCollection fills all five slots,
                    ' and reading CommandCollection creates them first if needed.
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Adapter is never Nothing once its getter has run, so only the per-command checks
                ' can actually fail.
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                ' Built on first read. Every query method reaches its command through this getter,
                ' so the array always exists before an index is used.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the adapter and its three modification commands. Each command is bound to
        ''' Me.Connection as it stands at this moment, and later changes reach them only through the
        ''' Connection setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            ' Maps the default result name Table to the typed table GF_Attivita; the five column
            ' mappings keep the same names on both sides.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "GF_Attivita"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Descrizione", "Descrizione")
            tableMapping.ColumnMappings.Add("Prezzo", "Prezzo")
            tableMapping.ColumnMappings.Add("isPeriodo", "isPeriodo")
            tableMapping.ColumnMappings.Add("isPercentuale", "isPercentuale")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Optimistic concurrency: the row is deleted only if its ID and all four other columns
            ' still hold their original values. Each nullable column is tested with IS NULL when
            ' its IsNull flag is 1 and with equality otherwise, because a plain = never matches
            ' NULL in SQL.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[GF_Attivita] WHERE (([ID] = @Original_ID) AND ((@IsNull_Descri"& _ 
                "zione = 1 AND [Descrizione] IS NULL) OR ([Descrizione] = @Original_Descrizione))"& _ 
                " AND ((@IsNull_Prezzo = 1 AND [Prezzo] IS NULL) OR ([Prezzo] = @Original_Prezzo)"& _ 
                ") AND ((@IsNull_isPeriodo = 1 AND [isPeriodo] IS NULL) OR ([isPeriodo] = @Origin"& _ 
                "al_isPeriodo)) AND ((@IsNull_isPercentuale = 1 AND [isPercentuale] IS NULL) OR ("& _ 
                "[isPercentuale] = @Original_isPercentuale)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The order of these Add calls fixes the indexes Delete writes to: 0 is ID, then flag
            ' and value pairs 1-2 Descrizione, 3-4 Prezzo, 5-6 isPeriodo and 7-8 isPercentuale.
            ' Reordering them breaks Delete.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' The sourceColumnNullMapping argument is True here. During Adapter.Update this makes
            ' SqlClient set the flag to 1 when the row's original Descrizione is DBNull and to 0
            ' otherwise. Every IsNull parameter works the same way.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Descrizione", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Descrizione", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_isPeriodo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_isPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_isPercentuale", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_isPercentuale", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' After the insert, the trailing SELECT reads the new row back by SCOPE_IDENTITY.
            ' During Adapter.Update the DataRow therefore receives the ID the database assigned.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[GF_Attivita] ([Descrizione], [Prezzo], [isPeriodo], [isPercentu"& _ 
                "ale]) VALUES (@Descrizione, @Prezzo, @isPeriodo, @isPercentuale);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT ID,"& _ 
                " Descrizione, Prezzo, isPeriodo, isPercentuale FROM GF_Attivita WHERE (ID = SCOPE"& _ 
                "_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Values come from the Current row version. ID is not supplied because the database
            ' generates it, as the SCOPE_IDENTITY reselect relies on.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descrizione", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@isPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@isPercentuale", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Uses the same concurrency WHERE clause as the delete command, then reselects the row
            ' by @ID so Adapter.Update refreshes the DataRow with the stored values.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[GF_Attivita] SET [Descrizione] = @Descrizione, [Prezzo] = @Prezzo, "& _ 
                "[isPeriodo] = @isPeriodo, [isPercentuale] = @isPercentuale WHERE (([ID] = @Origin"& _ 
                "al_ID) AND ((@IsNull_Descrizione = 1 AND [Descrizione] IS NULL) OR ([Descrizione]"& _ 
                " = @Original_Descrizione)) AND ((@IsNull_Prezzo = 1 AND [Prezzo] IS NULL) OR ([P"& _ 
                "rezzo] = @Original_Prezzo)) AND ((@IsNull_isPeriodo = 1 AND [isPeriodo] IS NULL)"& _ 
                " OR ([isPeriodo] = @Original_isPeriodo)) AND ((@IsNull_isPercentuale = 1 AND [is"& _ 
                "Percentuale] IS NULL) OR ([isPercentuale] = @Original_isPercentuale)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT"& _ 
                " ID, Descrizione, Prezzo, isPeriodo, isPercentuale FROM GF_Attivita WHERE (ID = "& _ 
                "@ID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Indexes used by the direct Update: 0-3 are new values, 4 is Original_ID, 5-12 are
            ' IsNull flag and original value pairs, and 13 is @ID for the reselect.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descrizione", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@isPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@isPercentuale", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Descrizione", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Descrizione", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_isPeriodo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_isPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_isPercentuale", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_isPercentuale", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Reads the Current ID. Since ID is not in the SET list, the row keeps its key, and
            ' the reselect finds the same row the WHERE clause matched.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        ''' <summary>
        ''' Creates the connection without opening it. It is used by every command built afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.APWGENConnectionString
        End Sub
        
        ''' <summary>
        ''' Builds the five query commands. Each one is bound to Me.Connection as it stands when the
        ''' array is first built.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In VB, SqlCommand(4) declares an upper bound of 4, which gives five slots numbered 0
            ' through 4.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(4) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Returns every column of the table, ordered by Descrizione; Fill and GetData use it.
            Me._commandCollection(0).CommandText = "SELECT        dbo.GF_Attivita.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            dbo.GF_Attivita ORDER B"& _ 
                "Y Descrizione"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Deletes by ID alone, with no comparison of other columns, so it succeeds even if the
            ' row changed after it was read.
            Me._commandCollection(1).CommandText = "DELETE FROM [dbo].[GF_Attivita] "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE [ID] = @Original_ID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Used by FillByID and GetDataByID. It returns the same five columns as the main
            ' select in a different order, and Fill matches columns by name, not by position.
            Me._commandCollection(2).CommandText = "SELECT Descrizione, ID, Prezzo, isPercentuale, isPeriodo FROM GF_Attivita WHERE ("& _ 
                "ID = @ID)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' UNION puts a synthetic row (ID 0, a one-space Descrizione, NULL Prezzo, isPeriodo 0)
            ' together with every row whose isPercentuale is not 1. ISNULL treats a NULL
            ' isPercentuale as 0, so those rows stay in. For example, rows (1,'A',10,0,NULL) and
            ' (2,'B',5,0,1) give the blank row plus row 1. UNION also drops duplicate rows, and
            ' the result carries no isPercentuale column.
            Me._commandCollection(3).CommandText = "SELECT 0 as ID, ' ' as Descrizione, null as Prezzo, 0 as isPeriodo "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Union "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT"& _ 
                " ID, Descrizione, Prezzo, isPeriodo"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM dbo.GF_Attivita"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE ISNULL(isPercentua"& _ 
                "le, 0) <> 1"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Updates by ID alone and overwrites all four columns whatever they currently hold.
            Me._commandCollection(4).CommandText = "UPDATE [dbo].[GF_Attivita] "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET [Descrizione] = @Descrizione, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Prezzo]"& _ 
                " = @Prezzo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[isPeriodo] = @isPeriodo,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[isPercentuale] = @isPercentuale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE [I"& _ 
                "D] = @ID"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            ' Unlike the adapter's commands, these parameters have fixed sizes. Size 50 caps the
            ' Descrizione text sent at 50 characters.
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descrizione", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "Descrizione", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo", Global.System.Data.SqlDbType.Float, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@isPeriodo", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "isPeriodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@isPercentuale", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "isPercentuale", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Bound to the Original row version for use with an adapter. UpdateQuery sets its
            ' Value directly, so the version plays no part there.
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        ''' <summary>
        ''' Loads the full ordered select into the caller's table and returns the number of rows
        ''' added or refreshed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As APWGEN_GF.GF_AttivitaDataTable) As Integer
            ' The single adapter is shared by every query, so each Fill or GetData method must
            ' assign its own SelectCommand first.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Adapter.Fill opens the connection if it is closed and closes it again afterwards; a
            ' connection that was already open is left open.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns a new table filled by the full select; ClearBeforeFill has no effect here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As APWGEN_GF.GF_AttivitaDataTable
            ' Changes the adapter's SelectCommand, which stays assigned for later Adapter.Update
            ' calls but is not used by them.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As APWGEN_GF.GF_AttivitaDataTable = New APWGEN_GF.GF_AttivitaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads rows whose ID equals the argument into the caller's table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByID(ByVal dataTable As APWGEN_GF.GF_AttivitaDataTable, ByVal ID As Integer) As Integer
            ' Parameters(0) is @ID, the only parameter of command 2.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Example: FillByID(table, 7) with ClearBeforeFill True leaves only the row with ID 7,
            ' or an empty table and a result of 0 if no such row exists.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByID(ByVal ID As Integer) As APWGEN_GF.GF_AttivitaDataTable
            ' Same query as FillByID, written into a fresh table, so earlier results are never
            ' mixed in.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID,Integer)
            Dim dataTable As APWGEN_GF.GF_AttivitaDataTable = New APWGEN_GF.GF_AttivitaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads the blank-row query. Rows loaded this way leave isPercentuale unset, because the
        ''' query does not return it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillWithBlank(ByVal dataTable As APWGEN_GF.GF_AttivitaDataTable) As Integer
            ' Command 3 takes no parameters, so only SelectCommand needs to be set.
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataWithBlank() As APWGEN_GF.GF_AttivitaDataTable
            ' Returns a new table holding the blank row followed by the rows whose isPercentuale
            ' is not 1.
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Dim dataTable As APWGEN_GF.GF_AttivitaDataTable = New APWGEN_GF.GF_AttivitaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Saves every change in the table. Rows are processed by RowState.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As APWGEN_GF.GF_AttivitaDataTable) As Integer
            ' Adapter.Update runs InsertCommand, UpdateCommand or DeleteCommand for each added,
            ' modified or deleted row and skips unchanged rows. With default settings, a command
            ' that affects zero rows raises DBConcurrencyException. The result is the number of
            ' rows saved.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As APWGEN_GF) As Integer
            ' Saves only the dataset's GF_Attivita table; other tables in the dataset are not
            ' touched.
            Return Me.Adapter.Update(dataSet, "GF_Attivita")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' Wraps the single row in a one-element array to reuse the row-array overload of
            ' Adapter.Update.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Saves only the given rows, each by its RowState; the same concurrency rules apply as
            ' for a whole table.
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' Deletes one row directly through the adapter's DeleteCommand, but only if all five
        ''' original values still match.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_Descrizione As String, ByVal Original_Prezzo As Global.System.Nullable(Of Double), ByVal Original_isPeriodo As Global.System.Nullable(Of Boolean), ByVal Original_isPercentuale As Global.System.Nullable(Of Boolean)) As Integer
            ' Example: Delete(5, Nothing, 12.5, True, Nothing) sets ID 5, flag 1 with DBNull, flag
            ' 0 with 12.5, flag 0 with True, and flag 1 with DBNull. It then deletes only a row
            ' with ID 5, Descrizione NULL, Prezzo 12.5, isPeriodo 1 and isPercentuale NULL.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID,Integer)
            ' Nothing stands for an original NULL. Flag 1 together with DBNull makes the WHERE
            ' clause test IS NULL instead of equality.
            If (Original_Descrizione Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Descrizione,String)
            End If
            ' Nullable arguments follow the same rule with the flag reversed in order: a value
            ' gives flag 0 and the value, no value gives flag 1 and DBNull.
            If (Original_Prezzo.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Prezzo.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_isPeriodo.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_isPeriodo.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_isPercentuale.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_isPercentuale.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            ' Records the state so the Finally block closes only a connection this method opened.
            ' A connection the caller opened, possibly with a transaction, stays open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' A bitwise And tests the Open flag of ConnectionState; any state without that flag
            ' leads to Open being called.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' Returns the number of rows deleted. A result of 0 means no row matched the ID
                ' together with all original values.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Runs even when ExecuteNonQuery throws, so a failed command never leaves open a
                ' connection this method opened.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Inserts one row directly through the adapter's InsertCommand. ID is not an argument
        ''' because the database generates it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Descrizione As String, ByVal Prezzo As Global.System.Nullable(Of Double), ByVal isPeriodo As Global.System.Nullable(Of Boolean), ByVal isPercentuale As Global.System.Nullable(Of Boolean)) As Integer
            ' Nothing is stored as NULL. The Nullable arguments below turn a missing value into
            ' DBNull in the same way.
            If (Descrizione Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Descrizione,String)
            End If
            If (Prezzo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Prezzo.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (isPeriodo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(isPeriodo.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (isPercentuale.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(isPercentuale.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' Same open-only-if-needed and close-only-if-found-closed handling as Delete.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery discards the row from the trailing SELECT, so the new ID is not
                ' returned. The result is the INSERT's affected-row count, normally 1.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Updates one row directly through the adapter's UpdateCommand, under the same concurrency
        ''' check as Delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Descrizione As String, ByVal Prezzo As Global.System.Nullable(Of Double), ByVal isPeriodo As Global.System.Nullable(Of Boolean), ByVal isPercentuale As Global.System.Nullable(Of Boolean), ByVal Original_ID As Integer, ByVal Original_Descrizione As String, ByVal Original_Prezzo As Global.System.Nullable(Of Double), ByVal Original_isPeriodo As Global.System.Nullable(Of Boolean), ByVal Original_isPercentuale As Global.System.Nullable(Of Boolean), ByVal ID As Integer) As Integer
            ' Indexes 0-3 feed the SET list, using the same NULL handling as Insert.
            If (Descrizione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Descrizione,String)
            End If
            If (Prezzo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Prezzo.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (isPeriodo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(isPeriodo.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (isPercentuale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(isPercentuale.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' From index 4 on, the original values feed the concurrency WHERE clause, using the
            ' same flag rule as Delete.
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Original_ID,Integer)
            If (Original_Descrizione Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_Descrizione,String)
            End If
            If (Original_Prezzo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_Prezzo.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_isPeriodo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_isPeriodo.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_isPercentuale.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_isPercentuale.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            ' @ID is read only by the reselect after the update, and ExecuteNonQuery discards that
            ' row.
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(ID,Integer)
            ' Same connection handling as Delete and Insert.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' A result of 0 means the row with Original_ID no longer holds the original
                ' values, so nothing was changed.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Overload for callers that have no separate new ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Descrizione As String, ByVal Prezzo As Global.System.Nullable(Of Double), ByVal isPeriodo As Global.System.Nullable(Of Boolean), ByVal isPercentuale As Global.System.Nullable(Of Boolean), ByVal Original_ID As Integer, ByVal Original_Descrizione As String, ByVal Original_Prezzo As Global.System.Nullable(Of Double), ByVal Original_isPeriodo As Global.System.Nullable(Of Boolean), ByVal Original_isPercentuale As Global.System.Nullable(Of Boolean)) As Integer
            ' Passes Original_ID as ID because ID is not among the updated columns, so the row
            ' keeps its key.
            Return Me.Update(Descrizione, Prezzo, isPeriodo, isPercentuale, Original_ID, Original_Descrizione, Original_Prezzo, Original_isPeriodo, Original_isPercentuale, Original_ID)
        End Function
        
        ''' <summary>
        ''' Deletes by ID only, with no concurrency check, using command 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQueryByID(ByVal Original_ID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            ' Parameters(0) is @Original_ID, the only parameter of command 1.
            command.Parameters(0).Value = CType(Original_ID,Integer)
            ' Same open-only-if-needed and close-only-if-found-closed pattern as the adapter-based
            ' methods.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' Returns 0 when no row has this ID and 1 when the row was removed.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Updates by ID only, using command 4. It overwrites the columns without comparing their
        ''' original values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateQuery(ByVal Descrizione As String, ByVal Prezzo As Global.System.Nullable(Of Double), ByVal isPeriodo As Global.System.Nullable(Of Boolean), ByVal isPercentuale As Global.System.Nullable(Of Boolean), ByVal ID As Integer) As Integer
            ' Taken from the array, not from the adapter, so SelectCommand and the adapter's
            ' commands stay unchanged.
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            ' Nothing and missing Nullable values become DBNull, the same as in Insert.
            If (Descrizione Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(Descrizione,String)
            End If
            If (Prezzo.HasValue = true) Then
                command.Parameters(1).Value = CType(Prezzo.Value,Double)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (isPeriodo.HasValue = true) Then
                command.Parameters(2).Value = CType(isPeriodo.Value,Boolean)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (isPercentuale.HasValue = true) Then
                command.Parameters(3).Value = CType(isPercentuale.Value,Boolean)
            Else
                command.Parameters(3).Value = Global.System.DBNull.Value
            End If
            ' The last parameter is @ID in the WHERE clause. No original values are compared, so
            ' the last writer wins.
            command.Parameters(4).Value = CType(ID,Integer)
            ' Same connection handling as DeleteQueryByID.
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                ' Returns 0 when no row has this ID, otherwise the number of rows updated.
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
