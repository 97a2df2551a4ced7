' Loads rows of the Z_AnaDP SQL Server table into the typed DataSet2.Z_AnaDPDataTable for one
' CodErogante value, using twenty fixed SELECT statements. The statements differ in how they build
' the cono label, which rows they keep and how they sort. Each public Fill or GetData method
' points the single shared SqlDataAdapter at one entry of the lazily built command array, sets
' that command's only parameter and runs Adapter.Fill. Fill methods write into a table the caller
' passes in and return a row count, while GetData methods return a new table. The connection,
' adapter and command array are each created on first use, and the Connection and Transaction
' setters push their values onto every command, so callers assign them before filling. Because
' SelectCommand is reassigned on every call, the adapter keeps whichever command the last call
' selected.
Option Strict Off
Option Explicit On

Namespace DataSet2TableAdapters
    
    ''' <summary>
    ''' These attributes serve design-time tools: DataObject(True) offers the class to data-source
    ''' wizards, ToolboxItem(True) puts it in the toolbox, and the designer attribute names the
    ''' editor used at design time. Inheriting Component lets the class be placed on a design
    ''' surface like other components.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Z_AnaDPTableAdapter
        Inherits System.ComponentModel.Component
        
        ''' <summary>
        ''' This is the single adapter that every query method shares. Each call replaces its
        ''' SelectCommand, so after any call it holds the command that call chose. The field stays
        ''' Nothing until Adapter is first read.
        ''' </summary>
        Private WithEvents _adapter As System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' This field stays Nothing until Connection is first read or assigned. Once set, the same
        ''' object is handed to all twenty query commands, so they all run on one connection.
        ''' </summary>
        Private _connection As System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' This field stays Nothing unless a caller assigns Transaction, and nothing creates it
        ''' lazily, so queries run outside any transaction by default.
        ''' </summary>
        Private _transaction As System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' This array stays Nothing until CommandCollection is first read. After that it holds
        ''' twenty commands, and each query method reaches its command by a fixed index.
        ''' </summary>
        Private _commandCollection() As System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' This is the backing value for ClearBeforeFill. The constructor sets it to True, so Fill
        ''' methods replace the table contents rather than add to them unless a caller turns it off.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' The constructor only sets ClearBeforeFill. The adapter, connection and commands are
        ''' built lazily on first use, so constructing an instance touches no database and reads no
        ''' settings.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The first read runs InitAdapter and later reads return the same adapter. The query
        ''' methods and both setters go through this property rather than the field, so the adapter
        ''' always exists when they use it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Friend ReadOnly Property Adapter() As System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Reading builds the connection from settings when none exists yet. Assigning stores the
        ''' new connection, then copies it to any insert, delete and update commands on the adapter
        ''' and to every query command, so later fills run on it. Assigning Nothing clears it on
        ''' each command; a later read of the getter then builds a fresh connection from settings,
        ''' and that connection is not passed to the commands.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Reading Adapter here creates it if needed. The checks skip any of the adapter's
                ' write-command slots that were never filled.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection may build all twenty commands at this point. Because
                ' _connection was already assigned above, InitCommandCollection reads the new
                ' value through Connection, so newly built and existing commands end up on the
                ' same connection.
                Dim i AS Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Enlists the query commands, and any insert, delete or update commands, in a caller's
        ''' SqlTransaction. SqlClient refuses to run a command on a connection with a pending local
        ''' transaction unless the command carries that transaction. The value must therefore belong
        ''' to the connection held in Connection and be set before filling. Assigning Nothing
        ''' detaches the commands again.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Transaction() As System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i AS Integer = 0
                ' Each entry is written without a null check, because after CommandCollection is
                ' read every index from 0 to 19 holds a command.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Fill uses SelectCommand, which is always one of the array entries updated above.
                ' These three blocks cover the adapter's own write commands, when any exist.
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
        
        ''' <summary>
        ''' This property is protected, so subclasses can reach the commands. The first read runs
        ''' InitCommandCollection, which also creates the shared connection through the Connection
        ''' getter.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        ''' <summary>
        ''' Every Fill method that takes a caller's table reads this flag. GetData methods ignore it
        ''' because their table starts out new and empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the adapter with no commands of its own and a single table mapping. Query
        ''' commands are attached later, one per call, through SelectCommand.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping
            ' 'Table' is the default source-table name a data adapter uses for the first result
            ' set, and this mapping pairs it with the Z_AnaDP data table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Z_AnaDP"
            ' Each result column maps to the data-table column of the same name. These five names
            ' are the columns every one of the twenty SELECTs returns, which is why commands 7 to
            ' 18 can list CodDip before CodDipendente without effect.
            tableMapping.ColumnMappings.Add("CodDipendente", "CodDipendente")
            tableMapping.ColumnMappings.Add("CodDip", "CodDip")
            tableMapping.ColumnMappings.Add("cono", "cono")
            tableMapping.ColumnMappings.Add("Cofi", "Cofi")
            tableMapping.ColumnMappings.Add("CogNom", "CogNom")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        ''' <summary>
        ''' Builds the connection object without opening it. The connection string is copied from
        ''' the APWCUDConnectionString application setting at first use, so a later change to that
        ''' setting does not reach an existing connection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New System.Data.SqlClient.SqlConnection
            ' The setting is read once per instance, here. Adapter.Fill opens and closes this
            ' connection around each query when it is closed.
            Me._connection.ConnectionString = My.MySettings.Default.APWCUDConnectionString
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' Indices 0 to 19 give twenty slots. Each Fill/GetData pair uses one fixed index, so
            ' reordering or inserting entries here changes which query those methods run.
            Me._commandCollection = New System.Data.SqlClient.SqlCommand(19) {}
            Me._commandCollection(0) = New System.Data.SqlClient.SqlCommand
            ' Reading Me.Connection creates the shared connection on first use, so all twenty
            ' commands hold the same SqlConnection object, which the Connection setter can later
            ' replace on each of them.
            Me._commandCollection(0).Connection = Me.Connection
            ' CodDip left-pads CodDipendente with zeros to five characters. For 42, CAST gives
            ' '42', LEN is 2 and REPLICATE adds '000', giving '00042'; at 12345 no zeros are
            ' added. At six or more digits the count goes negative, REPLICATE returns NULL, and
            ' under the default null-concatenation setting CodDip and cono become NULL. The CR LF
            ' pairs only lay the SQL out over lines, and ORDER BY Cono refers to the cono alias.
            Me._commandCollection(0).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))" & _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  + ' ' + ISNULL(Nomd, '') as C"& _ 
                "ogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante)"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            ' CommandType.Text sends the string as a batch, with @CodErogante supplied as a real
            ' parameter value rather than spliced into the text.
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            ' The single parameter is an int of size 4, input only and bound to source column
            ' CodErogante. Every Fill and GetData method except the last pair sets its Value
            ' through Parameters(0) before filling.
            Me._commandCollection(0).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            ' Command 1 extends cono with ' - ' and ISNULL(Cofi,''), so a NULL Cofi leaves a
            ' trailing ' - '. ISNULL on Cogd and Nomd stops one missing part from nulling the
            ' label: Cogd NULL with Nomd 'Y' gives ' Y - 00042 - '. ISNULL(Flst,0) <> 0 treats a
            ' NULL Flst as 0, so rows whose Flst is NULL or zero are dropped.
            Me._commandCollection(1).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))" & _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar)  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  +"& _ 
                " ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogant"& _ 
                "e)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(2).Connection = Me.Connection
            ' Command 2 adds an IN filter built from two branches joined by UNION ALL. The first
            ' branch keeps employees whose Z_TestiDP_Per row with CodDP = 128 has a ValoreDP other
            ' than 'N'. Its WHERE tests Z_TestiDP_Per columns, so outer-joined rows without a
            ' match are discarded, and a NULL ValoreDP also fails <> 'N'. The second branch keeps
            ' employees with no CodDP 128 row for that CodErogante, and duplicates from UNION ALL
            ' do not affect IN. Every @CodErogante occurrence reads the one parameter.
            Me._commandCollection(2).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))"& _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar)  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  +"& _ 
                " ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogant"& _ 
                "e)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP <> 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(3).Connection = Me.Connection
            ' Command 3 differs from command 2 only in testing ValoreDP = 'N' in the first branch.
            ' The NOT IN branch is unchanged, so employees without a CodDP 128 row are included by
            ' both commands. If the NOT IN subquery yields a NULL CodDipendente, NOT IN is never
            ' true and that branch adds nobody. The Flst test follows the closing parenthesis, so
            ' it applies to the outer Z_AnaDP row.
            Me._commandCollection(3).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))"& _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar)  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  +"& _ 
                " ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogant"& _ 
                "e)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP = 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(4).Connection = Me.Connection
            ' Command 4 is command 2 without the Flst condition. It has the same label and the
            ' same ValoreDP <> 'N' or missing-record filter, so rows whose Flst is NULL or zero
            ' are kept.
            Me._commandCollection(4).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))"& _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar)  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  +"& _ 
                " ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogant"& _ 
                "e)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP <> 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(5).Connection = Me.Connection
            ' Command 5 has the WHERE and ORDER BY of command 0 and the Cofi-extended label of
            ' command 1, with no Flst test; apart from spacing, its label text matches command 1.
            Me._commandCollection(5).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))"& _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar) + ' - ' + ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  + '"& _ 
                " ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante)"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(6).Connection = Me.Connection
            ' Command 6 is command 3 without the Flst condition: it takes the ValoreDP = 'N'
            ' branch plus employees lacking a CodDP 128 row, whatever their Flst.
            Me._commandCollection(6).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))"& _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar)  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  +"& _ 
                " ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogant"& _ 
                "e)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP = 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            Me._commandCollection(6).CommandType = System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(7) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(7).Connection = Me.Connection
            ' Command 7 builds its label with Cofi first: for Cofi 'C1', Cogd 'X', Nomd 'Y' and
            ' code 42 it reads 'C1 - X Y - 00042'. It sorts on the integer CodDipendente, so the
            ' order is numeric and 9 comes before 10. Command 7 applies only the CodErogante
            ' filter.
            Me._commandCollection(7).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ISNULL(Cofi,'')  + ' - '  + ISNULL(Cogd, '') + ' ' + ISN"& _ 
                "ULL(Nomd, '')  + ' - ' + REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipendente AS Nvarchar))) + CA"& _ 
                "ST(CodDipendente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  + ' ' + ISNULL(Nom"& _ 
                "d, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante"& _ 
                ")"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(7).CommandType = System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(8) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(8).Connection = Me.Connection
            ' Command 8 is command 7 with the Flst test added.
            Me._commandCollection(8).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, ISNULL(Cofi,'')  + ' - '  + ISNUL"& _ 
                "L(Cogd, '') + ' ' + ISNULL(Nomd, '')  + ' - ' + REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipendente A"& _ 
                "S Nvarchar))) + CAST(CodDipendente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  "& _ 
                "+ ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante"& _ 
                ")"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(8).CommandType = System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(9) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(9).Connection = Me.Connection
            ' Command 9 combines command 7's label and numeric order with the Flst test and the
            ' same ValoreDP <> 'N' or missing-record filter as command 2.
            Me._commandCollection(9).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, ISNULL(Cofi,'')  + ' - '  + ISNUL"& _ 
                "L(Cogd, '') + ' ' + ISNULL(Nomd, '')  + ' - ' + REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipendente A"& _ 
                "S Nvarchar))) + CAST(CodDipendente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  "& _ 
                "+ ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante"& _ 
                ")"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP <> 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(9).CommandType = System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(10) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(10).Connection = Me.Connection
            ' Command 10 is command 9 with the first branch testing ValoreDP = 'N', like command
            ' 3. Its final ORDER BY is split across two string pieces but still reads
            ' CodDipendente.
            Me._commandCollection(10).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, ISNULL(Cofi,'')  + ' - '  + ISNUL"& _ 
                "L(Cogd, '') + ' ' + ISNULL(Nomd, '')  + ' - ' + REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipendente A"& _ 
                "S Nvarchar))) + CAST(CodDipendente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  "& _ 
                "+ ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante"& _ 
                ")"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP = 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDi"& _ 
                "pendente"
            Me._commandCollection(10).CommandType = System.Data.CommandType.Text
            Me._commandCollection(10).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(11) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(11).Connection = Me.Connection
            ' Command 11 is command 9 without the Flst test.
            Me._commandCollection(11).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, ISNULL(Cofi,'')  + ' - '  + ISNUL"& _ 
                "L(Cogd, '') + ' ' + ISNULL(Nomd, '')  + ' - ' + REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipendente A"& _ 
                "S Nvarchar))) + CAST(CodDipendente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  "& _ 
                "+ ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante"& _ 
                ")"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP <> 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(11).CommandType = System.Data.CommandType.Text
            Me._commandCollection(11).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(12) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(12).Connection = Me.Connection
            ' Command 12 is command 10 without the Flst test.
            Me._commandCollection(12).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, ISNULL(Cofi,'')  + ' - '  + ISNUL"& _ 
                "L(Cogd, '') + ' ' + ISNULL(Nomd, '')  + ' - ' + REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipendente A"& _ 
                "S Nvarchar))) + CAST(CodDipendente AS Nvarchar) AS cono, Cofi, ISNULL(Cogd, '')  "& _ 
                "+ ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante = @CodErogante"& _ 
                ")"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP = 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(12).CommandType = System.Data.CommandType.Text
            Me._commandCollection(12).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(13) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(13).Connection = Me.Connection
            ' Commands 13 to 18 put the padded code first in the label: code 42, Cogd 'X', Nomd
            ' 'Y' and Cofi 'C1' give '00042 - X Y - C1', and a NULL Cofi still leaves the trailing
            ' ' - '. They sort numerically by CodDipendente. Command 13 applies only the
            ' CodErogante filter.
            Me._commandCollection(13).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipende"& _ 
                "nte AS Nvarchar))) + CAST(CodDipendente AS Nvarchar) + ' - ' + ISNULL(Cogd, '') +"& _ 
                " ' ' + ISNULL(Nomd, '')  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, ''"& _ 
                ")  + ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante ="& _ 
                " @CodErogante)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(13).CommandType = System.Data.CommandType.Text
            Me._commandCollection(13).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(14) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(14).Connection = Me.Connection
            ' Command 14 is command 13 with the Flst test added.
            Me._commandCollection(14).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipende"& _ 
                "nte AS Nvarchar))) + CAST(CodDipendente AS Nvarchar) + ' - ' + ISNULL(Cogd, '') +"& _ 
                " ' ' + ISNULL(Nomd, '')  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, ''"& _ 
                ")  + ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante ="& _ 
                " @CodErogante)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(14).CommandType = System.Data.CommandType.Text
            Me._commandCollection(14).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(15) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(15).Connection = Me.Connection
            ' Command 15 keeps command 13's label and order and adds the Flst test plus the
            ' ValoreDP <> 'N' or missing-record filter.
            Me._commandCollection(15).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipende"& _ 
                "nte AS Nvarchar))) + CAST(CodDipendente AS Nvarchar) + ' - ' + ISNULL(Cogd, '') +"& _ 
                " ' ' + ISNULL(Nomd, '')  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, ''"& _ 
                ")  + ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante ="& _ 
                " @CodErogante)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP <> 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(15).CommandType = System.Data.CommandType.Text
            Me._commandCollection(15).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(16) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(16).Connection = Me.Connection
            ' Command 16 is command 15 with ValoreDP = 'N' in the first branch.
            Me._commandCollection(16).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipende"& _ 
                "nte AS Nvarchar))) + CAST(CodDipendente AS Nvarchar) + ' - ' + ISNULL(Cogd, '') +"& _ 
                " ' ' + ISNULL(Nomd, '')  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, ''"& _ 
                ")  + ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante ="& _ 
                " @CodErogante)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP = 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND ISNULL(Flst,0) <> 0"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDi"& _ 
                "pendente"
            Me._commandCollection(16).CommandType = System.Data.CommandType.Text
            Me._commandCollection(16).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(17) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(17).Connection = Me.Connection
            ' Command 17 is command 15 without the Flst test.
            Me._commandCollection(17).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipende"& _ 
                "nte AS Nvarchar))) + CAST(CodDipendente AS Nvarchar) + ' - ' + ISNULL(Cogd, '') +"& _ 
                " ' ' + ISNULL(Nomd, '')  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, ''"& _ 
                ")  + ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante ="& _ 
                " @CodErogante)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP <> 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(17).CommandType = System.Data.CommandType.Text
            Me._commandCollection(17).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(18) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(18).Connection = Me.Connection
            ' Command 18 is command 16 without the Flst test.
            Me._commandCollection(18).CommandText = "SELECT     REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDip"& _ 
                "endente AS Nvarchar) AS CodDip, CodDipendente, REPLICATE('0', "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      5 - LEN(CAST(CodDipende"& _ 
                "nte AS Nvarchar))) + CAST(CodDipendente AS Nvarchar) + ' - ' + ISNULL(Cogd, '') +"& _ 
                " ' ' + ISNULL(Nomd, '')  + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, ''"& _ 
                ")  + ' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (CodErogante ="& _ 
                " @CodErogante)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"AND CodDipendente IN ("&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT        Z_AnaDP.CodDip"& _ 
                "endente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "& _ 
                "       Z_TestiDP_Per ON Z_AnaDP.CodErogante = Z_TestiDP_Per.CodErogante AND Z_AnaDP.Cod"& _ 
                "Dipendente = Z_TestiDP_Per.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE  Z_TestiDP_Per.CodDP = 128 AND Z_TestiDP_Per"& _ 
                ".ValoreDP = 'N' AND Z_AnaDP.CodErogante = @CodErogante"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"UNION ALL"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT        Z_AnaDP.CodDipendente"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Z_AnaDP WHERE CodErogante = @CodErogante AND CodDip"& _ 
                "endente NOT IN (SELECT CodDipendente FROM Z_TestiDP_Per WHERE CodDP = 128  AND Co"& _ 
                "dErogante = @CodErogante))"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY CodDipendente"
            Me._commandCollection(18).CommandType = System.Data.CommandType.Text
            Me._commandCollection(18).Parameters.Add(New System.Data.SqlClient.SqlParameter("@CodErogante", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, 0, 0, "CodErogante", System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(19) = New System.Data.SqlClient.SqlCommand
            Me._commandCollection(19).Connection = Me.Connection
            ' Command 19 selects the same five columns as command 1, but WHERE 1=2 is never true,
            ' so it returns the result shape with no rows. The text has no @CodErogante.
            Me._commandCollection(19).CommandText = "SELECT     CodDipendente, REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))"& _ 
                ") + CAST(CodDipendente AS Nvarchar) AS CodDip, ISNULL(Cogd, '') "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      + ' ' + ISNULL(Nomd, '') +"& _ 
                " ' - ' + REPLICATE('0', 5 - LEN(CAST(CodDipendente AS Nvarchar))) + CAST(CodDipen"& _ 
                "dente AS Nvarchar) + ' - ' +  ISNULL(Cofi,'') AS cono, Cofi, ISNULL(Cogd, '')  + "& _ 
                "' ' + ISNULL(Nomd, '') as CogNom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Z_AnaDP"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     1=2"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY Cono"
            ' No Parameters.Add follows, so this command's parameter collection stays empty, which
            ' matches FillVoid and GetDataBy1 setting no parameter value.
            Me._commandCollection(19).CommandType = System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Loads command 0 into the caller's table: every Z_AnaDP row for the given CodErogante, in
        ''' the text order of cono, which starts with the surname part. For Cogd 'X', Nomd 'Y' and
        ''' code 42, cono is 'X Y - 00042' and CogNom is 'X Y'. Returns the count from Adapter.Fill,
        ''' which is zero when no row carries that CodErogante. Its DataObjectMethod flag of True
        ''' makes it the default Fill offered to data-source designers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function FillAlfabetico(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            ' Assigning SelectCommand must come first, because the next line writes Parameters(0)
            ' of whichever command is now selected; commands 0 to 18 each have exactly one
            ' parameter, at index 0.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' CType here converts an Integer to Integer, so it changes nothing. The value goes out
            ' as an SQL int, and a CodErogante that exists nowhere simply matches no rows.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            ' With ClearBeforeFill True the table is emptied first, so it ends up holding only
            ' this query's rows. With False, the loaded rows are added to those already present,
            ' or merged into matching rows where the table defines a primary key.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Adapter.Fill opens the connection if it is closed and closes it again afterwards,
            ' leaving an already open connection open. The returned Integer is the number of rows
            ' it added or refreshed.
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Runs the same command 0 as FillAlfabetico but into a new table it returns, so
        ''' ClearBeforeFill plays no part and the Fill row count is discarded. A CodErogante with no
        ''' rows gives an empty table, not Nothing. This is the default Select method.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 1, which returns the rows of FillAlfabeticoOK minus those whose Flst is
        ''' NULL or zero. They stay in cono text order, and here cono ends with Cofi, as in 'X Y -
        ''' 00042 - C1'. Returns how many rows Fill loaded.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAlfabeticoElab(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 1's rows in a new table; it is the table-returning twin of
        ''' FillAlfabeticoElab.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy2(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 2, sorted by cono. It keeps rows with a nonzero Flst whose CodDipendente
        ''' either has a CodDP 128 record in Z_TestiDP_Per with a ValoreDP other than 'N', or has no
        ''' CodDP 128 record for that CodErogante. An employee whose record has a NULL ValoreDP
        ''' fails the first test and is left out.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAlfabeticoElabNoCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 2's rows in a new table, the same selection FillAlfabeticoElabNoCessati
        ''' loads.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy6(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 3, sorted by cono. It keeps rows with a nonzero Flst whose CodDP 128
        ''' record has a ValoreDP of exactly 'N', plus rows with no CodDP 128 record. Employees
        ''' lacking that record therefore appear both here and in FillAlfabeticoElabNoCessati, while
        ''' those with a record are split between the two by ValoreDP.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAlfabeticoElabSoloCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 3's rows in a new table, matching FillAlfabeticoElabSoloCessati.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy9(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 4, which is the ValoreDP &lt;&gt; 'N' or missing-record selection of
        ''' FillAlfabeticoElabNoCessati without the Flst requirement, so a NULL or zero Flst no
        ''' longer excludes a row. Sorted by cono; returns the loaded row count.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAlfabeticoNoCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 4's rows in a new table, as FillAlfabeticoNoCessati would load them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy4(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 5, which returns every row for the CodErogante like FillAlfabetico, sorted
        ''' by cono. The only difference is the label, which appends ' - ' and Cofi; a row with a
        ''' NULL Cofi still gets the separator, as in 'X Y - 00042 - '.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAlfabeticoOK(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 5's rows in a new table; it is the twin of FillAlfabeticoOK.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy12(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 6, sorted by cono. It keeps rows whose CodDP 128 record has a ValoreDP of
        ''' 'N', or that have no such record, whatever their Flst; this is
        ''' FillAlfabeticoElabSoloCessati without the Flst condition.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillAlfabeticoSoloCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 6's rows in a new table, the same rows FillAlfabeticoSoloCessati loads.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy8(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 7, which returns every row for the CodErogante with the Cofi-first label,
        ''' in numeric CodDipendente order, so codes 9, 10 and 100 come out in that order whatever
        ''' Cofi holds. Returns the Fill row count.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillCF(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 7's rows in a new table; it is the table-returning form of FillCF.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy13(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 8, which returns FillCF's rows limited to a nonzero Flst, with the same
        ''' Cofi-first label and numeric order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillCFElab(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 8's rows in a new table; it is the twin of FillCFElab.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy14(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 9, which keeps rows with a nonzero Flst that also pass the ValoreDP
        ''' &lt;&gt; 'N' or missing-record rule. These are the same rows as
        ''' FillAlfabeticoElabNoCessati, but labelled Cofi first and sorted by CodDipendente.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillCFElabNoCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 9's rows in a new table, as FillCFElabNoCessati loads them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy15(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 10, which keeps rows with a nonzero Flst whose CodDP 128 record has a
        ''' ValoreDP of 'N', or that have no such record. These are the rows of
        ''' FillAlfabeticoElabSoloCessati, with the Cofi-first label and numeric order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillCFElabSoloCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 10's rows in a new table; it is the twin of FillCFElabSoloCessati.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy16(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 11, which is FillCFElabNoCessati's selection with the Flst test removed,
        ''' keeping the Cofi-first label and numeric order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillCFNoCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 11's rows in a new table, matching FillCFNoCessati.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy17(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 12, which keeps rows whose CodDP 128 record has a ValoreDP of 'N', or that
        ''' have no such record, for any Flst. It uses the Cofi-first label and orders by
        ''' CodDipendente.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillCFSoloCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 12's rows in a new table, as FillCFSoloCessati loads them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy18(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 13, which returns every row for the CodErogante labelled code first, as in
        ''' '00042 - X Y - C1', and ordered numerically. While codes are non-negative and at most
        ''' five digits, the label text order and the row order agree.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillNumerico(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(13)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 13's rows in a new table; it is the twin of FillNumerico.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(13)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 14, which returns FillNumerico's rows limited to a nonzero Flst.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillNumericoElab(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(14)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 14's rows in a new table, matching FillNumericoElab.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy3(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(14)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 15, which keeps rows with a nonzero Flst that also pass the ValoreDP
        ''' &lt;&gt; 'N' or missing-record rule. It uses the code-first label and numeric order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillNumericoElabNoCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(15)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 15's rows in a new table; it is the twin of FillNumericoElabNoCessati.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy7(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(15)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 16, which keeps rows with a nonzero Flst whose CodDP 128 record has a
        ''' ValoreDP of 'N', or that have no such record. It uses the code-first label and numeric
        ''' order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillNumericoElabSoloCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(16)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 16's rows in a new table, as FillNumericoElabSoloCessati loads them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy10(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(16)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 17, which applies the ValoreDP &lt;&gt; 'N' or missing-record rule without
        ''' any Flst test. It uses the code-first label and numeric order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillNumericoNoCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(17)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 17's rows in a new table, matching FillNumericoNoCessati.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy5(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(17)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Loads command 18, which keeps rows whose CodDP 128 record has a ValoreDP of 'N', or that
        ''' have no such record, for any Flst. It uses the code-first label and numeric order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillNumericoSoloCessati(ByVal dataTable As DataSet2.Z_AnaDPDataTable, ByVal CodErogante As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(18)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns command 18's rows in a new table; it is the twin of FillNumericoSoloCessati.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy11(ByVal CodErogante As Integer) As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(18)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Runs command 19, which takes no CodErogante and matches no row. With ClearBeforeFill
        ''' True, the caller's table is emptied and keeps its columns but no rows; with False, the
        ''' table is left as it was. The query still makes a round trip to the server.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillVoid(ByVal dataTable As DataSet2.Z_AnaDPDataTable) As Integer
            ' Command 19 has no parameters, so nothing is written to Parameters(0) here; indexing
            ' its empty collection would throw.
            Me.Adapter.SelectCommand = Me.CommandCollection(19)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Fill reports 0 here because WHERE 1=2 never holds.
            Dim returnValue AS Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        ''' <summary>
        ''' Returns a new Z_AnaDP table that is always empty, after running command 19. The query
        ''' still goes to the server, so a connection failure throws even though no rows could come
        ''' back.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy1() As DataSet2.Z_AnaDPDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(19)
            Dim dataTable AS DataSet2.Z_AnaDPDataTable = New DataSet2.Z_AnaDPDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
