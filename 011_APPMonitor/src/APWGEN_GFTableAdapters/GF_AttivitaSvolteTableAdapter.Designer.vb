Namespace APWGEN_GFTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class GF_AttivitaSvolteTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
                MyBase.New
                Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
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
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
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
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
                Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
                Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
                tableMapping.SourceTable = "Table"
                tableMapping.DataSetTable = "GF_AttivitaSvolte"
                tableMapping.ColumnMappings.Add("ID", "ID")
                tableMapping.ColumnMappings.Add("CodErogante", "CodErogante")
                tableMapping.ColumnMappings.Add("DataInserimento", "DataInserimento")
                tableMapping.ColumnMappings.Add("IdUtente", "IdUtente")
                tableMapping.ColumnMappings.Add("Attivita", "Attivita")
                tableMapping.ColumnMappings.Add("Nota", "Nota")
                tableMapping.ColumnMappings.Add("IsPeriodo", "IsPeriodo")
                tableMapping.ColumnMappings.Add("Periodo", "Periodo")
                tableMapping.ColumnMappings.Add("Fatturato", "Fatturato")
                tableMapping.ColumnMappings.Add("FatturaNumero", "FatturaNumero")
                tableMapping.ColumnMappings.Add("FatturaData", "FatturaData")
                tableMapping.ColumnMappings.Add("Prezzo_Standard", "Prezzo_Standard")
                tableMapping.ColumnMappings.Add("Prezzo_Listino", "Prezzo_Listino")
                tableMapping.ColumnMappings.Add("Prezzo_Applicato", "Prezzo_Applicato")
                tableMapping.ColumnMappings.Add("Quantita", "Quantita")
                Me._adapter.TableMappings.Add(tableMapping)
                Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
                Me._adapter.DeleteCommand.Connection = Me.Connection
                Me._adapter.DeleteCommand.CommandText = "DELETE FROM [GF_AttivitaSvolte] WHERE (([ID] = @Original_ID) AND ([CodErogante] ="& _ 
                    " @Original_CodErogante) AND ([DataInserimento] = @Original_DataInserimento) AND "& _ 
                    "([IdUtente] = @Original_IdUtente) AND ([Attivita] = @Original_Attivita) AND ((@I"& _ 
                    "sNull_Nota = 1 AND [Nota] IS NULL) OR ([Nota] = @Original_Nota)) AND ([Quantita]"& _ 
                    " = @Original_Quantita) AND ((@IsNull_IsPeriodo = 1 AND [IsPeriodo] IS NULL) OR "& _ 
                    "([IsPeriodo] = @Original_IsPeriodo)) AND ((@IsNull_Periodo = 1 AND [Periodo] IS "& _ 
                    "NULL) OR ([Periodo] = @Original_Periodo)) AND ((@IsNull_Fatturato = 1 AND [Fattu"& _ 
                    "rato] IS NULL) OR ([Fatturato] = @Original_Fatturato)) AND ((@IsNull_FatturaNume"& _ 
                    "ro = 1 AND [FatturaNumero] IS NULL) OR ([FatturaNumero] = @Original_FatturaNumer"& _ 
                    "o)) AND ((@IsNull_FatturaData = 1 AND [FatturaData] IS NULL) OR ([FatturaData] ="& _ 
                    " @Original_FatturaData)) AND ((@IsNull_Prezzo_Standard = 1 AND [Prezzo_Standard]"& _ 
                    " IS NULL) OR ([Prezzo_Standard] = @Original_Prezzo_Standard)) AND ((@IsNull_Prez"& _ 
                    "zo_Listino = 1 AND [Prezzo_Listino] IS NULL) OR ([Prezzo_Listino] = @Original_Pr"& _ 
                    "ezzo_Listino)) AND ((@IsNull_Prezzo_Applicato = 1 AND [Prezzo_Applicato] IS NULL"& _ 
                    ") OR ([Prezzo_Applicato] = @Original_Prezzo_Applicato)))"
                Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodErogante", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DataInserimento", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataInserimento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IdUtente", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Attivita", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Attivita", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Nota", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Nota", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Quantita", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quantita", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IsPeriodo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IsPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Periodo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Periodo", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Fatturato", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Fatturato", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FatturaNumero", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FatturaNumero", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FatturaData", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FatturaData", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo_Standard", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo_Standard", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo_Listino", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo_Listino", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo_Applicato", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo_Applicato", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
                Me._adapter.InsertCommand.Connection = Me.Connection
                Me._adapter.InsertCommand.CommandText = "INSERT INTO [GF_AttivitaSvolte] ([CodErogante], [DataInserimento], [IdUtente], [A"& _ 
                    "ttivita], [Nota], [Quantita], [IsPeriodo], [Periodo], [Fatturato], [FatturaNumer"& _ 
                    "o], [FatturaData], [Prezzo_Standard], [Prezzo_Listino], [Prezzo_Applicato]) VAL"& _ 
                    "UES (@CodErogante, @DataInserimento, @IdUtente, @Attivita, @Nota, @Quantita, @Is"& _ 
                    "Periodo, @Periodo, @Fatturato, @FatturaNumero, @FatturaData, @Prezzo_Standard, @"& _ 
                    "Prezzo_Listino, @Prezzo_Applicato);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT ID, CodErogante, DataInserimento, IdUtente, "& _ 
                    "Attivita, Nota, Quantita, IsPeriodo, Periodo, Fatturato, FatturaNumero, FatturaD"& _ 
                    "ata, Prezzo_Standard, Prezzo_Listino, Prezzo_Applicato FROM GF_AttivitaSvolte WH"& _ 
                    "ERE (ID = SCOPE_IDENTITY())"
                Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodErogante", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DataInserimento", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataInserimento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IdUtente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Attivita", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Attivita", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Nota", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quantita", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quantita", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Periodo", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fatturato", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaNumero", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaData", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Standard", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Listino", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Applicato", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
                Me._adapter.UpdateCommand.Connection = Me.Connection
                Me._adapter.UpdateCommand.CommandText = "UPDATE [GF_AttivitaSvolte] SET [CodErogante] = @CodErogante, [DataInserimento] ="& _ 
                    " @DataInserimento, [IdUtente] = @IdUtente, [Attivita] = @Attivita, [Nota] = @Not"& _ 
                    "a, [Quantita] = @Quantita, [IsPeriodo] = @IsPeriodo, [Periodo] = @Periodo, [Fatt"& _ 
                    "urato] = @Fatturato, [FatturaNumero] = @FatturaNumero, [FatturaData] = @FatturaD"& _ 
                    "ata, [Prezzo_Standard] = @Prezzo_Standard, [Prezzo_Listino] = @Prezzo_Listino, ["& _ 
                    "Prezzo_Applicato] = @Prezzo_Applicato WHERE (([ID] = @Original_ID) AND ([CodEro"& _ 
                    "gante] = @Original_CodErogante) AND ([DataInserimento] = @Original_DataInseriment"& _ 
                    "o) AND ([IdUtente] = @Original_IdUtente) AND ([Attivita] = @Original_Attivita) A"& _ 
                    "ND ((@IsNull_Nota = 1 AND [Nota] IS NULL) OR ([Nota] = @Original_Nota)) AND ([Qu"& _ 
                    "antita] = @Original_Quantita) AND ((@IsNull_IsPeriodo = 1 AND [IsPeriodo] IS NUL"& _ 
                    "L) OR ([IsPeriodo] = @Original_IsPeriodo)) AND ((@IsNull_Periodo = 1 AND [Period"& _ 
                    "o] IS NULL) OR ([Periodo] = @Original_Periodo)) AND ((@IsNull_Fatturato = 1 AND ["& _ 
                    "Fatturato] IS NULL) OR ([Fatturato] = @Original_Fatturato)) AND ((@IsNull_Fattura"& _ 
                    "Numero = 1 AND [FatturaNumero] IS NULL) OR ([FatturaNumero] = @Original_FatturaN"& _ 
                    "umero)) AND ((@IsNull_FatturaData = 1 AND [FatturaData] IS NULL) OR ([FatturaDat"& _ 
                    "a] = @Original_FatturaData)) AND ((@IsNull_Prezzo_Standard = 1 AND [Prezzo_Stand"& _ 
                    "ard] IS NULL) OR ([Prezzo_Standard] = @Original_Prezzo_Standard)) AND ((@IsNull_"& _ 
                    "Prezzo_Listino = 1 AND [Prezzo_Listino] IS NULL) OR ([Prezzo_Listino] = @Origina"& _ 
                    "l_Prezzo_Listino)) AND ((@IsNull_Prezzo_Applicato = 1 AND [Prezzo_Applicato] IS "& _ 
                    "NULL) OR ([Prezzo_Applicato] = @Original_Prezzo_Applicato)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT ID, CodErog"& _ 
                    "ante, DataInserimento, IdUtente, Attivita, Nota, Quantita, IsPeriodo, Periodo, F"& _ 
                    "atturato, FatturaNumero, FatturaData, Prezzo_Standard, Prezzo_Listino, Prezzo_Ap"& _ 
                    "plicato FROM GF_AttivitaSvolte WHERE (ID = @ID)"
                Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodErogante", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DataInserimento", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataInserimento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IdUtente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Attivita", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Attivita", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Nota", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quantita", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quantita", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Periodo", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fatturato", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaNumero", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaData", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Standard", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Listino", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Applicato", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ID", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CodErogante", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodErogante", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DataInserimento", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataInserimento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IdUtente", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IdUtente", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Attivita", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Attivita", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Nota", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Nota", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Quantita", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quantita", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_IsPeriodo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IsPeriodo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Periodo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Periodo", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Fatturato", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Fatturato", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FatturaNumero", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FatturaNumero", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FatturaData", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FatturaData", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo_Standard", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo_Standard", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo_Listino", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo_Listino", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prezzo_Applicato", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prezzo_Applicato", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
                Me._connection = New Global.System.Data.SqlClient.SqlConnection
                Me._connection.ConnectionString = My.MySettings.Default.APWGENConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
                Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(4) {}
                Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
                Me._commandCollection(0).Connection = Me.Connection
                Me._commandCollection(0).CommandText = "SELECT ID, CodErogante, DataInserimento, IdUtente, Attivita, Nota, Quantita, IsP"& _ 
                    "eriodo, Periodo, Fatturato, FatturaNumero, FatturaData, Prezzo_Standard, Prezzo_"& _ 
                    "Listino, Prezzo_Applicato FROM GF_AttivitaSvolte"
                Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
                Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
                Me._commandCollection(1).Connection = Me.Connection
                Me._commandCollection(1).CommandText = "DELETE FROM [dbo].[GF_AttivitaSvolte] WHERE [ID] = @Original_ID"
                Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
                Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand
                Me._commandCollection(2).Connection = Me.Connection
                Me._commandCollection(2).CommandText = "SELECT Attivita, CodErogante, DataInserimento, FatturaData, FatturaNumero, Fattur"& _ 
                    "ato, ID, IdUtente, IsPeriodo, Nota, Periodo, Prezzo_Applicato, Prezzo_Listino, P"& _ 
                    "rezzo_Standard, Quantita FROM GF_AttivitaSvolte WHERE (ID = @ID)"
                Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
                Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand
                Me._commandCollection(3).Connection = Me.Connection
                Me._commandCollection(3).CommandText = "UPDATE [dbo].[GF_AttivitaSvolte] "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET [Fatturato] = @"& _ 
                    "Fatturato,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[FatturaNumero] = @FatturaNumero,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[FatturaData] = @Fattura"& _ 
                    "Data"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE (ID = @ID)"
                Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
                Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fatturato", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaNumero", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaData", Global.System.Data.SqlDbType.SmallDateTime, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
                Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand
                Me._commandCollection(4).Connection = Me.Connection
                Me._commandCollection(4).CommandText = "UPDATE [dbo].[GF_AttivitaSvolte] "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[CodEroga"& _ 
                    "nte] = @CodErogante, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[DataInserimento] = @DataInserimento, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[IdUtente] = @I"& _ 
                    "dUtente, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Attivita] = @Attivita, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Quantita] = @Quantita, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                    "[Nota] = @Nota, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[IsPeriodo] = @IsPeriodo, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Periodo] = @Periodo"& _ 
                    ", "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Fatturato] = @Fatturato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[FatturaNumero] = @FatturaNumero, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Fat"& _ 
                    "turaData] = @FatturaData, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Prezzo_Standard] = @Prezzo_Standard, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Prezzo_Listin"& _ 
                    "o] = @Prezzo_Listino, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"[Prezzo_Applicato] = @Prezzo_Applicato "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE [ID] = @ID"
                Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodErogante", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "CodErogante", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DataInserimento", Global.System.Data.SqlDbType.SmallDateTime, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "DataInserimento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IdUtente", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "IdUtente", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Attivita", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "Attivita", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quantita", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Quantita", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Nota", Global.System.Data.SqlDbType.NVarChar, 2000, Global.System.Data.ParameterDirection.Input, 0, 0, "Nota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsPeriodo", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "IsPeriodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Periodo", Global.System.Data.SqlDbType.NVarChar, 10, Global.System.Data.ParameterDirection.Input, 0, 0, "Periodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fatturato", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "Fatturato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaNumero", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaNumero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FatturaData", Global.System.Data.SqlDbType.SmallDateTime, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "FatturaData", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Standard", Global.System.Data.SqlDbType.Float, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Standard", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Listino", Global.System.Data.SqlDbType.Float, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Listino", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prezzo_Applicato", Global.System.Data.SqlDbType.Float, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Prezzo_Applicato", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
                Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ID", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As APWGEN_GF.GF_AttivitaSvolteDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As APWGEN_GF.GF_AttivitaSvolteDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As APWGEN_GF.GF_AttivitaSvolteDataTable = New APWGEN_GF.GF_AttivitaSvolteDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByID(ByVal dataTable As APWGEN_GF.GF_AttivitaSvolteDataTable, ByVal ID As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID,Integer)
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
        Public Overloads Overridable Function GetDataByID(ByVal ID As Integer) As APWGEN_GF.GF_AttivitaSvolteDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ID,Integer)
            Dim dataTable As APWGEN_GF.GF_AttivitaSvolteDataTable = New APWGEN_GF.GF_AttivitaSvolteDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As APWGEN_GF.GF_AttivitaSvolteDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As APWGEN_GF) As Integer
            Return Me.Adapter.Update(dataSet, "GF_AttivitaSvolte")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_CodErogante As Integer, ByVal Original_DataInserimento As Date, ByVal Original_IdUtente As Integer, ByVal Original_Attivita As String, ByVal Original_Nota As String, ByVal Original_Quantita As Double, ByVal Original_IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Original_Periodo As String, ByVal Original_Fatturato As Global.System.Nullable(Of Boolean), ByVal Original_FatturaNumero As String, ByVal Original_FatturaData As Global.System.Nullable(Of Date), ByVal Original_Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Original_Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Original_Prezzo_Applicato As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID,Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_CodErogante,Integer)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_DataInserimento,Date)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_IdUtente,Integer)
            If (Original_Attivita Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Attivita")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Attivita,String)
            End If
            If (Original_Nota Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Nota,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_Quantita,Double)
            If (Original_IsPeriodo.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_IsPeriodo.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Original_Periodo Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_Periodo,String)
            End If
            If (Original_Fatturato.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Fatturato.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Original_FatturaNumero Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_FatturaNumero,String)
            End If
            If (Original_FatturaData.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_FatturaData.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_Prezzo_Standard.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_Prezzo_Standard.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_Prezzo_Listino.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_Prezzo_Listino.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Original_Prezzo_Applicato.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_Prezzo_Applicato.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal CodErogante As Integer, ByVal DataInserimento As Date, ByVal IdUtente As Integer, ByVal Attivita As String, ByVal Nota As String, ByVal Quantita As Double, ByVal IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Periodo As String, ByVal Fatturato As Global.System.Nullable(Of Boolean), ByVal FatturaNumero As String, ByVal FatturaData As Global.System.Nullable(Of Date), ByVal Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Prezzo_Applicato As Global.System.Nullable(Of Double)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(DataInserimento,Date)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(IdUtente,Integer)
            If (Attivita Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Attivita")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Attivita,String)
            End If
            If (Nota Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Nota,String)
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(Quantita,Double)
            If (IsPeriodo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(IsPeriodo.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Periodo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Periodo,String)
            End If
            If (Fatturato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Fatturato.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (FatturaNumero Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(FatturaNumero,String)
            End If
            If (FatturaData.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(FatturaData.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Standard.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Prezzo_Standard.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Listino.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Prezzo_Listino.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Applicato.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Prezzo_Applicato.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal CodErogante As Integer, ByVal DataInserimento As Date, ByVal IdUtente As Integer, ByVal Attivita As String, ByVal Nota As String, ByVal Quantita As Double, ByVal IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Periodo As String, ByVal Fatturato As Global.System.Nullable(Of Boolean), ByVal FatturaNumero As String, ByVal FatturaData As Global.System.Nullable(Of Date), ByVal Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Prezzo_Applicato As Global.System.Nullable(Of Double), ByVal Original_ID As Integer, ByVal Original_CodErogante As Integer, ByVal Original_DataInserimento As Date, ByVal Original_IdUtente As Integer, ByVal Original_Attivita As String, ByVal Original_Nota As String, ByVal Original_Quantita As Double, ByVal Original_IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Original_Periodo As String, ByVal Original_Fatturato As Global.System.Nullable(Of Boolean), ByVal Original_FatturaNumero As String, ByVal Original_FatturaData As Global.System.Nullable(Of Date), ByVal Original_Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Original_Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Original_Prezzo_Applicato As Global.System.Nullable(Of Double), ByVal ID As Integer) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(CodErogante,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(DataInserimento,Date)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(IdUtente,Integer)
            If (Attivita Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Attivita")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Attivita,String)
            End If
            If (Nota Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Nota,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Quantita,Double)
            If (IsPeriodo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(IsPeriodo.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Periodo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Periodo,String)
            End If
            If (Fatturato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Fatturato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (FatturaNumero Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(FatturaNumero,String)
            End If
            If (FatturaData.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(FatturaData.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Standard.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Prezzo_Standard.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Listino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Prezzo_Listino.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Applicato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Prezzo_Applicato.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_ID,Integer)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_CodErogante,Integer)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_DataInserimento,Date)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_IdUtente,Integer)
            If (Original_Attivita Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Attivita")
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_Attivita,String)
            End If
            If (Original_Nota Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_Nota,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_Quantita,Double)
            If (Original_IsPeriodo.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_IsPeriodo.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_Periodo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_Periodo,String)
            End If
            If (Original_Fatturato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_Fatturato.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_FatturaNumero Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_FatturaNumero,String)
            End If
            If (Original_FatturaData.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_FatturaData.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_Prezzo_Standard.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_Prezzo_Standard.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_Prezzo_Listino.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_Prezzo_Listino.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_Prezzo_Applicato.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_Prezzo_Applicato.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(ID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal CodErogante As Integer, ByVal DataInserimento As Date, ByVal IdUtente As Integer, ByVal Attivita As String, ByVal Nota As String, ByVal Quantita As Double, ByVal IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Periodo As String, ByVal Fatturato As Global.System.Nullable(Of Boolean), ByVal FatturaNumero As String, ByVal FatturaData As Global.System.Nullable(Of Date), ByVal Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Prezzo_Applicato As Global.System.Nullable(Of Double), ByVal Original_ID As Integer, ByVal Original_CodErogante As Integer, ByVal Original_DataInserimento As Date, ByVal Original_IdUtente As Integer, ByVal Original_Attivita As String, ByVal Original_Nota As String, ByVal Original_Quantita As Double, ByVal Original_IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Original_Periodo As String, ByVal Original_Fatturato As Global.System.Nullable(Of Boolean), ByVal Original_FatturaNumero As String, ByVal Original_FatturaData As Global.System.Nullable(Of Date), ByVal Original_Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Original_Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Original_Prezzo_Applicato As Global.System.Nullable(Of Double)) As Integer
            Return Me.Update(CodErogante, DataInserimento, IdUtente, Attivita, Nota, Quantita, IsPeriodo, Periodo, Fatturato, FatturaNumero, FatturaData, Prezzo_Standard, Prezzo_Listino, Prezzo_Applicato, Original_ID, Original_CodErogante, Original_DataInserimento, Original_IdUtente, Original_Attivita, Original_Nota, Original_Quantita, Original_IsPeriodo, Original_Periodo, Original_Fatturato, Original_FatturaNumero, Original_FatturaData, Original_Prezzo_Standard, Original_Prezzo_Listino, Original_Prezzo_Applicato, Original_ID)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery(ByVal Original_ID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(Original_ID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateFatturato(ByVal Fatturato As Global.System.Nullable(Of Boolean), ByVal FatturaNumero As String, ByVal FatturaData As Global.System.Nullable(Of Date), ByVal ID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            If (Fatturato.HasValue = true) Then
                command.Parameters(0).Value = CType(Fatturato.Value,Boolean)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (FatturaNumero Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(FatturaNumero,String)
            End If
            If (FatturaData.HasValue = true) Then
                command.Parameters(2).Value = CType(FatturaData.Value,Date)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            command.Parameters(3).Value = CType(ID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateQuery(ByVal CodErogante As Integer, ByVal DataInserimento As Date, ByVal IdUtente As Integer, ByVal Attivita As String, ByVal Quantita As Global.System.Nullable(Of Integer), ByVal Nota As String, ByVal IsPeriodo As Global.System.Nullable(Of Boolean), ByVal Periodo As String, ByVal Fatturato As Global.System.Nullable(Of Boolean), ByVal FatturaNumero As String, ByVal FatturaData As Global.System.Nullable(Of Date), ByVal Prezzo_Standard As Global.System.Nullable(Of Double), ByVal Prezzo_Listino As Global.System.Nullable(Of Double), ByVal Prezzo_Applicato As Global.System.Nullable(Of Double), ByVal ID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(CodErogante,Integer)
            command.Parameters(1).Value = CType(DataInserimento,Date)
            command.Parameters(2).Value = CType(IdUtente,Integer)
            If (Attivita Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Attivita")
            Else
                command.Parameters(3).Value = CType(Attivita,String)
            End If
            If (Quantita.HasValue = true) Then
                command.Parameters(4).Value = CType(Quantita.Value,Integer)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Nota Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(Nota,String)
            End If
            If (IsPeriodo.HasValue = true) Then
                command.Parameters(6).Value = CType(IsPeriodo.Value,Boolean)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Periodo Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(Periodo,String)
            End If
            If (Fatturato.HasValue = true) Then
                command.Parameters(8).Value = CType(Fatturato.Value,Boolean)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (FatturaNumero Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(FatturaNumero,String)
            End If
            If (FatturaData.HasValue = true) Then
                command.Parameters(10).Value = CType(FatturaData.Value,Date)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Standard.HasValue = true) Then
                command.Parameters(11).Value = CType(Prezzo_Standard.Value,Double)
            Else
                command.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Listino.HasValue = true) Then
                command.Parameters(12).Value = CType(Prezzo_Listino.Value,Double)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Prezzo_Applicato.HasValue = true) Then
                command.Parameters(13).Value = CType(Prezzo_Applicato.Value,Double)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            command.Parameters(14).Value = CType(ID,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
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
