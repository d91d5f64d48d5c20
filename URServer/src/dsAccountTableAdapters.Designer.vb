Option Strict Off
Option Explicit On

'Written for this port, not by the DataSet designer: the TableAdapters of dsAccount that the code calls,
'with the queries, procedures and updates it uses (tables, views and procedures in database/UNITREG.sql).
Namespace dsAccountTableAdapters

    'Not from the DataSet designer: builds the Insert, Update and Delete commands of the adapters below.
    'Each column goes in as @column (current value) and each key column as @Original_column (original value);
    'a parameter's SQL type follows the value it is given.
    Partial Public Class AccountSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccountSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qAccountCode", "qClientCode", "qAgentCode", "qClientAddressCode", "AccountCAT", "AccountName", "OriAccCode", "BankAccountNo", "BankAccountNo2", "DistBankAccNo1", "DistBankAccNo2", "qCompanyID", "AccountRegDate", "InceptionDate", "IndividualInstitutionRank", "DistributionChannel", "RegularPaymentMode", "RegularPaymentDate", "RegularPaymentAmount", "RegularWDLDate", "RegularWDLAmt", "RegularWDL", "Frequency", "SignatoryMethod", "WholesaleFlag", "JointFlag", "Status", "DormantAlert", "EPFInvestmentCode", "NetWorthMillion", "TimeHorizon", "RiskAppetite", "Cashflow", "EPFFlag", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AccountSdf] WHERE ([qAccountCode] = @Original_qAccountCode)", New String() {}, New String() {"qAccountCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AccountSdf] ([qAccountCode], [qClientCode], [qAgentCode], [qClientAddressCode], [AccountCAT], [AccountName], [OriAccCode], [BankAccountNo], [BankAccountNo2], [DistBankAccNo1], [DistBankAccNo2], [qCompanyID], [AccountRegDate], [InceptionDate], [IndividualInstitutionRank], [DistributionChannel], [RegularPaymentMode], [RegularPaymentDate], [RegularPaymentAmount], [RegularWDLDate], [RegularWDLAmt], [RegularWDL], [Frequency], [SignatoryMethod], [WholesaleFlag], [JointFlag], [Status], [DormantAlert], [EPFInvestmentCode], [NetWorthMillion], [TimeHorizon], [RiskAppetite], [Cashflow], [EPFFlag], [LastKeyInBy], [LastKeyInDate], [LastApprovedBy], [LastApprovedDate]) VALUES (@qAccountCode, @qClientCode, @qAgentCode, @qClientAddressCode, @AccountCAT, @AccountName, @OriAccCode, @BankAccountNo, @BankAccountNo2, @DistBankAccNo1, @DistBankAccNo2, @qCompanyID, @AccountRegDate, @InceptionDate, @IndividualInstitutionRank, @DistributionChannel, @RegularPaymentMode, @RegularPaymentDate, @RegularPaymentAmount, @RegularWDLDate, @RegularWDLAmt, @RegularWDL, @Frequency, @SignatoryMethod, @WholesaleFlag, @JointFlag, @Status, @DormantAlert, @EPFInvestmentCode, @NetWorthMillion, @TimeHorizon, @RiskAppetite, @Cashflow, @EPFFlag, @LastKeyInBy, @LastKeyInDate, @LastApprovedBy, @LastApprovedDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AccountSdf] SET [qAccountCode] = @qAccountCode, [qClientCode] = @qClientCode, [qAgentCode] = @qAgentCode, [qClientAddressCode] = @qClientAddressCode, [AccountCAT] = @AccountCAT, [AccountName] = @AccountName, [OriAccCode] = @OriAccCode, [BankAccountNo] = @BankAccountNo, [BankAccountNo2] = @BankAccountNo2, [DistBankAccNo1] = @DistBankAccNo1, [DistBankAccNo2] = @DistBankAccNo2, [qCompanyID] = @qCompanyID, [AccountRegDate] = @AccountRegDate, [InceptionDate] = @InceptionDate, [IndividualInstitutionRank] = @IndividualInstitutionRank, [DistributionChannel] = @DistributionChannel, [RegularPaymentMode] = @RegularPaymentMode, [RegularPaymentDate] = @RegularPaymentDate, [RegularPaymentAmount] = @RegularPaymentAmount, [RegularWDLDate] = @RegularWDLDate, [RegularWDLAmt] = @RegularWDLAmt, [RegularWDL] = @RegularWDL, [Frequency] = @Frequency, [SignatoryMethod] = @SignatoryMethod, [WholesaleFlag] = @WholesaleFlag, [JointFlag] = @JointFlag, [Status] = @Status, [DormantAlert] = @DormantAlert, [EPFInvestmentCode] = @EPFInvestmentCode, [NetWorthMillion] = @NetWorthMillion, [TimeHorizon] = @TimeHorizon, [RiskAppetite] = @RiskAppetite, [Cashflow] = @Cashflow, [EPFFlag] = @EPFFlag, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [LastApprovedBy] = @LastApprovedBy, [LastApprovedDate] = @LastApprovedDate WHERE ([qAccountCode] = @Original_qAccountCode)", columns, New String() {"qAccountCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[AccountSdf]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM [dbo].[AccountSdf] WHERE ([qAccountCode] = @qAccountCode)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM [dbo].[AccountSdf] WHERE ([OriAccCode] = @OriAccCode)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OriAccCode", Global.System.Data.SqlDbType.NVarChar, 20, Global.System.Data.ParameterDirection.Input, 0, 0, "OriAccCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetData() As dsAccount.AccountSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsAccount.AccountSdfDataTable = New dsAccount.AccountSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByAccountCode(ByVal qAccountCode As String) As dsAccount.AccountSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qAccountCode,String)
            End If
            Dim dataTable As dsAccount.AccountSdfDataTable = New dsAccount.AccountSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByOriAccCode(ByVal OriAccCode As String) As dsAccount.AccountSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (OriAccCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OriAccCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(OriAccCode,String)
            End If
            Dim dataTable As dsAccount.AccountSdfDataTable = New dsAccount.AccountSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.AccountSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class AccountSdfHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccountSdfHst"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"ActionDate", "qAccountCode", "qClientCode", "qAgentCode", "qClientAddressCode", "AccountCAT", "AccountName", "OriAccCode", "BankAccountNo", "BankAccountNo2", "DistBankAccNo1", "DistBankAccNo2", "qCompanyID", "AccountRegDate", "InceptionDate", "IndividualInstitutionRank", "DistributionChannel", "RegularPaymentMode", "RegularPaymentDate", "RegularPaymentAmount", "RegularWDLDate", "RegularWDLAmt", "RegularWDL", "Frequency", "SignatoryMethod", "WholesaleFlag", "JointFlag", "Status", "DormantAlert", "EPFInvestmentCode", "NetWorthMillion", "TimeHorizon", "RiskAppetite", "Cashflow", "EPFFlag", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AccountSdfHst] WHERE ([Id] = @Original_Id)", New String() {}, New String() {"Id"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AccountSdfHst] ([ActionDate], [qAccountCode], [qClientCode], [qAgentCode], [qClientAddressCode], [AccountCAT], [AccountName], [OriAccCode], [BankAccountNo], [BankAccountNo2], [DistBankAccNo1], [DistBankAccNo2], [qCompanyID], [AccountRegDate], [InceptionDate], [IndividualInstitutionRank], [DistributionChannel], [RegularPaymentMode], [RegularPaymentDate], [RegularPaymentAmount], [RegularWDLDate], [RegularWDLAmt], [RegularWDL], [Frequency], [SignatoryMethod], [WholesaleFlag], [JointFlag], [Status], [DormantAlert], [EPFInvestmentCode], [NetWorthMillion], [TimeHorizon], [RiskAppetite], [Cashflow], [EPFFlag], [LastKeyInBy], [LastKeyInDate], [LastApprovedBy], [LastApprovedDate]) VALUES (@ActionDate, @qAccountCode, @qClientCode, @qAgentCode, @qClientAddressCode, @AccountCAT, @AccountName, @OriAccCode, @BankAccountNo, @BankAccountNo2, @DistBankAccNo1, @DistBankAccNo2, @qCompanyID, @AccountRegDate, @InceptionDate, @IndividualInstitutionRank, @DistributionChannel, @RegularPaymentMode, @RegularPaymentDate, @RegularPaymentAmount, @RegularWDLDate, @RegularWDLAmt, @RegularWDL, @Frequency, @SignatoryMethod, @WholesaleFlag, @JointFlag, @Status, @DormantAlert, @EPFInvestmentCode, @NetWorthMillion, @TimeHorizon, @RiskAppetite, @Cashflow, @EPFFlag, @LastKeyInBy, @LastKeyInDate, @LastApprovedBy, @LastApprovedDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AccountSdfHst] SET [ActionDate] = @ActionDate, [qAccountCode] = @qAccountCode, [qClientCode] = @qClientCode, [qAgentCode] = @qAgentCode, [qClientAddressCode] = @qClientAddressCode, [AccountCAT] = @AccountCAT, [AccountName] = @AccountName, [OriAccCode] = @OriAccCode, [BankAccountNo] = @BankAccountNo, [BankAccountNo2] = @BankAccountNo2, [DistBankAccNo1] = @DistBankAccNo1, [DistBankAccNo2] = @DistBankAccNo2, [qCompanyID] = @qCompanyID, [AccountRegDate] = @AccountRegDate, [InceptionDate] = @InceptionDate, [IndividualInstitutionRank] = @IndividualInstitutionRank, [DistributionChannel] = @DistributionChannel, [RegularPaymentMode] = @RegularPaymentMode, [RegularPaymentDate] = @RegularPaymentDate, [RegularPaymentAmount] = @RegularPaymentAmount, [RegularWDLDate] = @RegularWDLDate, [RegularWDLAmt] = @RegularWDLAmt, [RegularWDL] = @RegularWDL, [Frequency] = @Frequency, [SignatoryMethod] = @SignatoryMethod, [WholesaleFlag] = @WholesaleFlag, [JointFlag] = @JointFlag, [Status] = @Status, [DormantAlert] = @DormantAlert, [EPFInvestmentCode] = @EPFInvestmentCode, [NetWorthMillion] = @NetWorthMillion, [TimeHorizon] = @TimeHorizon, [RiskAppetite] = @RiskAppetite, [Cashflow] = @Cashflow, [EPFFlag] = @EPFFlag, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [LastApprovedBy] = @LastApprovedBy, [LastApprovedDate] = @LastApprovedDate WHERE ([Id] = @Original_Id)", columns, New String() {"Id"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.EPF_LoadAccount"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserID", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function EPF_LoadAccount(ByVal UserID As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            If (UserID Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(UserID,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.AccountSdfHstDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class AccountSdf_AttachmentsTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccountSdf_Attachments"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qAccountCode", "FileName", "UploadType", "FileData", "LastKeyInDate", "LastKeyInBy"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AccountSdf_Attachments] WHERE ([qAccountCode] = @Original_qAccountCode) AND ([FileName] = @Original_FileName)", New String() {}, New String() {"qAccountCode", "FileName"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AccountSdf_Attachments] ([qAccountCode], [FileName], [UploadType], [FileData], [LastKeyInDate], [LastKeyInBy]) VALUES (@qAccountCode, @FileName, @UploadType, @FileData, @LastKeyInDate, @LastKeyInBy)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AccountSdf_Attachments] SET [qAccountCode] = @qAccountCode, [FileName] = @FileName, [UploadType] = @UploadType, [FileData] = @FileData, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHERE ([qAccountCode] = @Original_qAccountCode) AND ([FileName] = @Original_FileName)", columns, New String() {"qAccountCode", "FileName"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[AccountSdf_Attachments] WHERE ([qAccountCode] = @qAccountCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByQAccountCode(ByVal qAccountCode As String) As dsAccount.AccountSdf_AttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qAccountCode,String)
            End If
            Dim dataTable As dsAccount.AccountSdf_AttachmentsDataTable = New dsAccount.AccountSdf_AttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.AccountSdf_AttachmentsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class AccountBeneficialSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccountBeneficialSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qAccountCode", "qClientCode", "BeneficialFlag", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AccountBeneficialSdf] WHERE ([qAccountCode] = @Original_qAccountCode) AND ([qClientCode] = @Original_qClientCode)", New String() {}, New String() {"qAccountCode", "qClientCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AccountBeneficialSdf] ([qAccountCode], [qClientCode], [BeneficialFlag], [LastKeyInBy], [LastKeyInDate]) VALUES (@qAccountCode, @qClientCode, @BeneficialFlag, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AccountBeneficialSdf] SET [qAccountCode] = @qAccountCode, [qClientCode] = @qClientCode, [BeneficialFlag] = @BeneficialFlag, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qAccountCode] = @Original_qAccountCode) AND ([qClientCode] = @Original_qClientCode)", columns, New String() {"qAccountCode", "qClientCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[AccountBeneficialSdf] WHERE ([qAccountCode] = @qAccountCode) AND ([qClientCode] = @qClientCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qClientCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qClientCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM [dbo].[AccountBeneficialSdf] WHERE ([qAccountCode] = @qAccountCode) AND ([BeneficialFlag] = @BeneficialFlag)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BeneficialFlag", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "BeneficialFlag", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM [dbo].[AccountBeneficialSdf] WHERE ([qAccountCode] = @qAccountCode) AND ([qClientCode] = @qClientCode) AND ([BeneficialFlag] = @BeneficialFlag)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qClientCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qClientCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BeneficialFlag", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "BeneficialFlag", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByAccountClient(ByVal qAccountCode As String, ByVal qClientCode As String) As dsAccount.AccountBeneficialSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qAccountCode,String)
            End If
            If (qClientCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qClientCode")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(qClientCode,String)
            End If
            Dim dataTable As dsAccount.AccountBeneficialSdfDataTable = New dsAccount.AccountBeneficialSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByAccountBeneficialFlag(ByVal qAccountCode As String, ByVal BeneficialFlag As Integer) As dsAccount.AccountBeneficialSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qAccountCode,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(BeneficialFlag,Integer)
            Dim dataTable As dsAccount.AccountBeneficialSdfDataTable = New dsAccount.AccountBeneficialSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByAccountClientBeneficialFlag(ByVal qAccountCode As String, ByVal qClientCode As String, ByVal BeneficialFlag As Integer) As dsAccount.AccountBeneficialSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qAccountCode,String)
            End If
            If (qClientCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qClientCode")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(qClientCode,String)
            End If
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(BeneficialFlag,Integer)
            Dim dataTable As dsAccount.AccountBeneficialSdfDataTable = New dsAccount.AccountBeneficialSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.AccountBeneficialSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class AccountByFundHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccountByFundHst"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundCode", "qAccountCode", "qAgentCode", "qMasterID", "CloseDate", "Units", "Cost", "Value", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AccountByFundHst] SET [qFundCode] = @qFundCode, [qAccountCode] = @qAccountCode, [qAgentCode] = @qAgentCode, [qMasterID] = @qMasterID, [CloseDate] = @CloseDate, [Units] = @Units, [Cost] = @Cost, [Value] = @Value, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundCode] = @Original_qFundCode) AND ([qAccountCode] = @Original_qAccountCode) AND ([qAgentCode] = @Original_qAgentCode) AND ([qMasterID] = @Original_qMasterID)", columns, New String() {"qFundCode", "qAccountCode", "qAgentCode", "qMasterID"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[AccountByFundHst] WHERE ([qFundCode] = @qFundCode) AND ([qAccountCode] = @qAccountCode) AND ([qAgentCode] = @qAgentCode) AND ([Units] <> 0) ORDER BY [qMasterID]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAgentCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT CAST(ISNULL(SUM([TranUnits]), 0) AS decimal(18, 4)) FROM [dbo].[UnitTrn] WHERE ([qFundCode] = @qFundCode) AND ([qAccountCode] = @qAccountCode) AND ([qAgentCode] = @qAgentCode) AND ([AccDate] <= @AccDate)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAgentCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "AccDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetHoldingByFundAccountAgent(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String) As dsAccount.AccountByFundHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundCode,String)
            End If
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(qAccountCode,String)
            End If
            If (qAgentCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAgentCode")
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(qAgentCode,String)
            End If
            Dim dataTable As dsAccount.AccountByFundHstDataTable = New dsAccount.AccountByFundHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetTotalUnitsByFundAgentAccDate(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal AccDate As Date) As Global.System.Nullable(Of Decimal)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            If (qFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundCode")
            Else
                command.Parameters(0).Value = CType(qFundCode,String)
            End If
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                command.Parameters(1).Value = CType(qAccountCode,String)
            End If
            If (qAgentCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAgentCode")
            Else
                command.Parameters(2).Value = CType(qAgentCode,String)
            End If
            command.Parameters(3).Value = CType(AccDate,Date)
            Dim returnValue As Object = ExecuteScalar(command)
            If ((returnValue Is Nothing) OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Decimal)()
            Else
                Return New Global.System.Nullable(Of Decimal)(CType(returnValue,Decimal))
            End If
        End Function

        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
    End Class

    Partial Public Class AccountCATSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AccountCATSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"AccountCAT", "Description", "Corporate", "LastKeyInBy", "LastKeyInDate", "DistWTHTaxFlag"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AccountCATSdf] WHERE ([AccountCAT] = @Original_AccountCAT)", New String() {}, New String() {"AccountCAT"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AccountCATSdf] ([AccountCAT], [Description], [Corporate], [LastKeyInBy], [LastKeyInDate], [DistWTHTaxFlag]) VALUES (@AccountCAT, @Description, @Corporate, @LastKeyInBy, @LastKeyInDate, @DistWTHTaxFlag)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AccountCATSdf] SET [AccountCAT] = @AccountCAT, [Description] = @Description, [Corporate] = @Corporate, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [DistWTHTaxFlag] = @DistWTHTaxFlag WHERE ([AccountCAT] = @Original_AccountCAT)", columns, New String() {"AccountCAT"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[AccountCATSdf] WHERE ([AccountCAT] = @AccountCAT)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccountCAT", Global.System.Data.SqlDbType.NVarChar, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "AccountCAT", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByAccountCat(ByVal AccountCAT As String) As dsAccount.AccountCATSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (AccountCAT Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AccountCAT")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(AccountCAT,String)
            End If
            Dim dataTable As dsAccount.AccountCATSdfDataTable = New dsAccount.AccountCATSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.AccountCATSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class BankAccountSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "BankAccountSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qBankAccount", "BankName", "BankAccountName", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[BankAccountSdf] WHERE ([qBankAccount] = @Original_qBankAccount)", New String() {}, New String() {"qBankAccount"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[BankAccountSdf] ([qBankAccount], [BankName], [BankAccountName], [LastKeyInBy], [LastKeyInDate]) VALUES (@qBankAccount, @BankName, @BankAccountName, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[BankAccountSdf] SET [qBankAccount] = @qBankAccount, [BankName] = @BankName, [BankAccountName] = @BankAccountName, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qBankAccount] = @Original_qBankAccount)", columns, New String() {"qBankAccount"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[BankAccountSdf] WHERE ([qBankAccount] = @qBankAccount)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qBankAccount", Global.System.Data.SqlDbType.NVarChar, 20, Global.System.Data.ParameterDirection.Input, 0, 0, "qBankAccount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByBankAccount(ByVal qBankAccount As String) As dsAccount.BankAccountSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qBankAccount Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qBankAccount")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qBankAccount,String)
            End If
            Dim dataTable As dsAccount.BankAccountSdfDataTable = New dsAccount.BankAccountSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.BankAccountSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class ClientSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ClientSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qClientCode", "qClientType", "Salutation", "Surname", "Firstname", "OtherName", "Gender", "MaritalStatus", "Race", "Nationality", "DateOfBirth", "Religion", "AnnualIncome", "SourceOfIncome", "ICNumber", "Occupation", "Tel", "Mobile", "Email", "Address", "PostCode", "City", "State", "Country", "MailingAddress", "MPostCode", "MCity", "MState", "MCountry", "Password", "Signature", "SecondIdentifierID", "SecondIdentifierMaturityDT", "ComRegNo", "CorporateName", "NatureOfBusiness", "Department", "InceptionDate", "CorporateStatus", "CorporateIncomeSource", "IncomeTaxNumber", "ClientStatus", "AutoEmail", "qEmailSettingID", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate", "EPFIslamic", "EPFIslamicEffectiveDate", "RelatedOrNot", "TContactPerson", "TICNumber", "TTel", "TDesignation", "TMobile", "TEmail", "TSecContactPerson", "TSecDesignation", "TSecICNumber", "TSecTel", "TSecMobile", "TSecEmail", "qCompanyID"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[ClientSdf] WHERE ([qClientCode] = @Original_qClientCode)", New String() {}, New String() {"qClientCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[ClientSdf] ([qClientCode], [qClientType], [Salutation], [Surname], [Firstname], [OtherName], [Gender], [MaritalStatus], [Race], [Nationality], [DateOfBirth], [Religion], [AnnualIncome], [SourceOfIncome], [ICNumber], [Occupation], [Tel], [Mobile], [Email], [Address], [PostCode], [City], [State], [Country], [MailingAddress], [MPostCode], [MCity], [MState], [MCountry], [Password], [Signature], [SecondIdentifierID], [SecondIdentifierMaturityDT], [ComRegNo], [CorporateName], [NatureOfBusiness], [Department], [InceptionDate], [CorporateStatus], [CorporateIncomeSource], [IncomeTaxNumber], [ClientStatus], [AutoEmail], [qEmailSettingID], [LastKeyInBy], [LastKeyInDate], [LastApprovedBy], [LastApprovedDate], [EPFIslamic], [EPFIslamicEffectiveDate], [RelatedOrNot], [TContactPerson], [TICNumber], [TTel], [TDesignation], [TMobile], [TEmail], [TSecContactPerson], [TSecDesignation], [TSecICNumber], [TSecTel], [TSecMobile], [TSecEmail], [qCompanyID]) VALUES (@qClientCode, @qClientType, @Salutation, @Surname, @Firstname, @OtherName, @Gender, @MaritalStatus, @Race, @Nationality, @DateOfBirth, @Religion, @AnnualIncome, @SourceOfIncome, @ICNumber, @Occupation, @Tel, @Mobile, @Email, @Address, @PostCode, @City, @State, @Country, @MailingAddress, @MPostCode, @MCity, @MState, @MCountry, @Password, @Signature, @SecondIdentifierID, @SecondIdentifierMaturityDT, @ComRegNo, @CorporateName, @NatureOfBusiness, @Department, @InceptionDate, @CorporateStatus, @CorporateIncomeSource, @IncomeTaxNumber, @ClientStatus, @AutoEmail, @qEmailSettingID, @LastKeyInBy, @LastKeyInDate, @LastApprovedBy, @LastApprovedDate, @EPFIslamic, @EPFIslamicEffectiveDate, @RelatedOrNot, @TContactPerson, @TICNumber, @TTel, @TDesignation, @TMobile, @TEmail, @TSecContactPerson, @TSecDesignation, @TSecICNumber, @TSecTel, @TSecMobile, @TSecEmail, @qCompanyID)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[ClientSdf] SET [qClientCode] = @qClientCode, [qClientType] = @qClientType, [Salutation] = @Salutation, [Surname] = @Surname, [Firstname] = @Firstname, [OtherName] = @OtherName, [Gender] = @Gender, [MaritalStatus] = @MaritalStatus, [Race] = @Race, [Nationality] = @Nationality, [DateOfBirth] = @DateOfBirth, [Religion] = @Religion, [AnnualIncome] = @AnnualIncome, [SourceOfIncome] = @SourceOfIncome, [ICNumber] = @ICNumber, [Occupation] = @Occupation, [Tel] = @Tel, [Mobile] = @Mobile, [Email] = @Email, [Address] = @Address, [PostCode] = @PostCode, [City] = @City, [State] = @State, [Country] = @Country, [MailingAddress] = @MailingAddress, [MPostCode] = @MPostCode, [MCity] = @MCity, [MState] = @MState, [MCountry] = @MCountry, [Password] = @Password, [Signature] = @Signature, [SecondIdentifierID] = @SecondIdentifierID, [SecondIdentifierMaturityDT] = @SecondIdentifierMaturityDT, [ComRegNo] = @ComRegNo, [CorporateName] = @CorporateName, [NatureOfBusiness] = @NatureOfBusiness, [Department] = @Department, [InceptionDate] = @InceptionDate, [CorporateStatus] = @CorporateStatus, [CorporateIncomeSource] = @CorporateIncomeSource, [IncomeTaxNumber] = @IncomeTaxNumber, [ClientStatus] = @ClientStatus, [AutoEmail] = @AutoEmail, [qEmailSettingID] = @qEmailSettingID, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [LastApprovedBy] = @LastApprovedBy, [LastApprovedDate] = @LastApprovedDate, [EPFIslamic] = @EPFIslamic, [EPFIslamicEffectiveDate] = @EPFIslamicEffectiveDate, [RelatedOrNot] = @RelatedOrNot, [TContactPerson] = @TContactPerson, [TICNumber] = @TICNumber, [TTel] = @TTel, [TDesignation] = @TDesignation, [TMobile] = @TMobile, [TEmail] = @TEmail, [TSecContactPerson] = @TSecContactPerson, [TSecDesignation] = @TSecDesignation, [TSecICNumber] = @TSecICNumber, [TSecTel] = @TSecTel, [TSecMobile] = @TSecMobile, [TSecEmail] = @TSecEmail, [qCompanyID] = @qCompanyID WHERE ([qClientCode] = @Original_qClientCode)", columns, New String() {"qClientCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[ClientSdf] WHERE ([Surname] LIKE CONCAT('%', @Name, '%')) OR ([Firstname] LIKE CONCAT('%', @Name, '%')) OR ([CorporateName] LIKE CONCAT('%', @Name, '%'))"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Name", Global.System.Data.SqlDbType.NVarChar, 350, Global.System.Data.ParameterDirection.Input, 0, 0, "Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM [dbo].[ClientSdf] WHERE ([ICNumber] = @ICNumber)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ICNumber", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "ICNumber", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM [dbo].[ClientSdf] WHERE ([qClientCode] = @qClientCode)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qClientCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qClientCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM [dbo].[ClientSdf] WHERE ([qClientCode] LIKE @qClientCode) AND ([AutoEmail] = @AutoEmail)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qClientCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qClientCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AutoEmail", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "AutoEmail", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByName(ByVal Name As String) As dsAccount.ClientSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Name")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Name,String)
            End If
            Dim dataTable As dsAccount.ClientSdfDataTable = New dsAccount.ClientSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByICNo(ByVal ICNumber As String) As dsAccount.ClientSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (ICNumber Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ICNumber")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ICNumber,String)
            End If
            Dim dataTable As dsAccount.ClientSdfDataTable = New dsAccount.ClientSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByClientCode(ByVal qClientCode As String) As dsAccount.ClientSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (qClientCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qClientCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qClientCode,String)
            End If
            Dim dataTable As dsAccount.ClientSdfDataTable = New dsAccount.ClientSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByClientCodeAutoEmailFlag(ByVal qClientCode As String, ByVal AutoEmail As Integer) As dsAccount.ClientSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (qClientCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qClientCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qClientCode,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AutoEmail,Integer)
            Dim dataTable As dsAccount.ClientSdfDataTable = New dsAccount.ClientSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.ClientSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class ClientTypeTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ClientType"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qClientType", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[ClientType] WHERE ([qClientType] = @Original_qClientType)", New String() {}, New String() {"qClientType"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[ClientType] ([qClientType], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qClientType, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[ClientType] SET [qClientType] = @qClientType, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qClientType] = @Original_qClientType)", columns, New String() {"qClientType"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[ClientType] WHERE ([qClientType] = @qClientType)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qClientType", Global.System.Data.SqlDbType.NVarChar, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "qClientType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByClientType(ByVal qClientType As String) As dsAccount.ClientTypeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qClientType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qClientType")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qClientType,String)
            End If
            Dim dataTable As dsAccount.ClientTypeDataTable = New dsAccount.ClientTypeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.ClientTypeDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class ClientViewTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ClientView"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"ServiceDate", "qAccountCode", "Caller", "Type", "ActionRequired", "Remarks"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[ClientView] WHERE ([ServiceID] = @Original_ServiceID)", New String() {}, New String() {"ServiceID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[ClientView] ([ServiceDate], [qAccountCode], [Caller], [Type], [ActionRequired], [Remarks]) VALUES (@ServiceDate, @qAccountCode, @Caller, @Type, @ActionRequired, @Remarks)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[ClientView] SET [ServiceDate] = @ServiceDate, [qAccountCode] = @qAccountCode, [Caller] = @Caller, [Type] = @Type, [ActionRequired] = @ActionRequired, [Remarks] = @Remarks WHERE ([ServiceID] = @Original_ServiceID)", columns, New String() {"ServiceID"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT TOP 1 * FROM [dbo].[ClientView] WHERE ([qAccountCode] = @qAccountCode) ORDER BY [ServiceDate] DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qAccountCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByAccountCodeOrderbyServiceDate(ByVal qAccountCode As String) As dsAccount.ClientViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qAccountCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qAccountCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qAccountCode,String)
            End If
            Dim dataTable As dsAccount.ClientViewDataTable = New dsAccount.ClientViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.ClientViewDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundCode", "FundName", "FundCurrency", "AltFundCode", "qCompanyID", "StartDate", "Status", "MaxUnits", "qSwitchGroup", "SwitchFlag", "qFundComCategory", "PriceRounding", "UnitRounding", "FeederManager", "FeederCom", "FeederTrailerRate", "MngFeeRate", "RedeemMethod", "qFundClassCode", "qFundType", "qFundStructure", "FundUniverse", "IslamicFlag", "Benchmark", "FundTenure", "Manager", "Trustee", "Custodian", "SubCustodian", "qBankAccountCode", "SettlementLag", "LaunchDate", "MinFundSize", "MinAccBalance", "MinInitInvAmt", "MinAddInvAmt", "InitialOfferPeriod", "EndofIOP", "MaturityDate", "FinancialYearEnd", "DistributionPolicy", "InvestmentPolicy", "TrailerFlag", "EPFApproved", "EPFSchemeFlag", "UpFrontCalcMethod", "FundClearBasis", "UpfrontInCost", "ReInvWithCost", "FXSource", "MaxSettLagType", "MaxSettLag", "LastKeyInBy", "LastKeyInDate", "PerfFeeRate", "HurdleRate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundSdf] WHERE ([qFundCode] = @Original_qFundCode)", New String() {}, New String() {"qFundCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundSdf] ([qFundCode], [FundName], [FundCurrency], [AltFundCode], [qCompanyID], [StartDate], [Status], [MaxUnits], [qSwitchGroup], [SwitchFlag], [qFundComCategory], [PriceRounding], [UnitRounding], [FeederManager], [FeederCom], [FeederTrailerRate], [MngFeeRate], [RedeemMethod], [qFundClassCode], [qFundType], [qFundStructure], [FundUniverse], [IslamicFlag], [Benchmark], [FundTenure], [Manager], [Trustee], [Custodian], [SubCustodian], [qBankAccountCode], [SettlementLag], [LaunchDate], [MinFundSize], [MinAccBalance], [MinInitInvAmt], [MinAddInvAmt], [InitialOfferPeriod], [EndofIOP], [MaturityDate], [FinancialYearEnd], [DistributionPolicy], [InvestmentPolicy], [TrailerFlag], [EPFApproved], [EPFSchemeFlag], [UpFrontCalcMethod], [FundClearBasis], [UpfrontInCost], [ReInvWithCost], [FXSource], [MaxSettLagType], [MaxSettLag], [LastKeyInBy], [LastKeyInDate], [PerfFeeRate], [HurdleRate]) VALUES (@qFundCode, @FundName, @FundCurrency, @AltFundCode, @qCompanyID, @StartDate, @Status, @MaxUnits, @qSwitchGroup, @SwitchFlag, @qFundComCategory, @PriceRounding, @UnitRounding, @FeederManager, @FeederCom, @FeederTrailerRate, @MngFeeRate, @RedeemMethod, @qFundClassCode, @qFundType, @qFundStructure, @FundUniverse, @IslamicFlag, @Benchmark, @FundTenure, @Manager, @Trustee, @Custodian, @SubCustodian, @qBankAccountCode, @SettlementLag, @LaunchDate, @MinFundSize, @MinAccBalance, @MinInitInvAmt, @MinAddInvAmt, @InitialOfferPeriod, @EndofIOP, @MaturityDate, @FinancialYearEnd, @DistributionPolicy, @InvestmentPolicy, @TrailerFlag, @EPFApproved, @EPFSchemeFlag, @UpFrontCalcMethod, @FundClearBasis, @UpfrontInCost, @ReInvWithCost, @FXSource, @MaxSettLagType, @MaxSettLag, @LastKeyInBy, @LastKeyInDate, @PerfFeeRate, @HurdleRate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundSdf] SET [qFundCode] = @qFundCode, [FundName] = @FundName, [FundCurrency] = @FundCurrency, [AltFundCode] = @AltFundCode, [qCompanyID] = @qCompanyID, [StartDate] = @StartDate, [Status] = @Status, [MaxUnits] = @MaxUnits, [qSwitchGroup] = @qSwitchGroup, [SwitchFlag] = @SwitchFlag, [qFundComCategory] = @qFundComCategory, [PriceRounding] = @PriceRounding, [UnitRounding] = @UnitRounding, [FeederManager] = @FeederManager, [FeederCom] = @FeederCom, [FeederTrailerRate] = @FeederTrailerRate, [MngFeeRate] = @MngFeeRate, [RedeemMethod] = @RedeemMethod, [qFundClassCode] = @qFundClassCode, [qFundType] = @qFundType, [qFundStructure] = @qFundStructure, [FundUniverse] = @FundUniverse, [IslamicFlag] = @IslamicFlag, [Benchmark] = @Benchmark, [FundTenure] = @FundTenure, [Manager] = @Manager, [Trustee] = @Trustee, [Custodian] = @Custodian, [SubCustodian] = @SubCustodian, [qBankAccountCode] = @qBankAccountCode, [SettlementLag] = @SettlementLag, [LaunchDate] = @LaunchDate, [MinFundSize] = @MinFundSize, [MinAccBalance] = @MinAccBalance, [MinInitInvAmt] = @MinInitInvAmt, [MinAddInvAmt] = @MinAddInvAmt, [InitialOfferPeriod] = @InitialOfferPeriod, [EndofIOP] = @EndofIOP, [MaturityDate] = @MaturityDate, [FinancialYearEnd] = @FinancialYearEnd, [DistributionPolicy] = @DistributionPolicy, [InvestmentPolicy] = @InvestmentPolicy, [TrailerFlag] = @TrailerFlag, [EPFApproved] = @EPFApproved, [EPFSchemeFlag] = @EPFSchemeFlag, [UpFrontCalcMethod] = @UpFrontCalcMethod, [FundClearBasis] = @FundClearBasis, [UpfrontInCost] = @UpfrontInCost, [ReInvWithCost] = @ReInvWithCost, [FXSource] = @FXSource, [MaxSettLagType] = @MaxSettLagType, [MaxSettLag] = @MaxSettLag, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [PerfFeeRate] = @PerfFeeRate, [HurdleRate] = @HurdleRate WHERE ([qFundCode] = @Original_qFundCode)", columns, New String() {"qFundCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundSdf]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM [dbo].[FundSdf] WHERE ([qFundCode] = @qFundCode)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM [dbo].[FundSdf] WHERE ([qCompanyID] = @qCompanyID)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 5, Global.System.Data.ParameterDirection.Input, 0, 0, "qCompanyID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetData() As dsAccount.FundSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsAccount.FundSdfDataTable = New dsAccount.FundSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByFundCode(ByVal qFundCode As String) As dsAccount.FundSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (qFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundCode,String)
            End If
            Dim dataTable As dsAccount.FundSdfDataTable = New dsAccount.FundSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByCompanyID(ByVal qCompanyID As String) As dsAccount.FundSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (qCompanyID Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qCompanyID")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qCompanyID,String)
            End If
            Dim dataTable As dsAccount.FundSdfDataTable = New dsAccount.FundSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundSdfAltFundCodeTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundSdfAltFundCode"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [AltFundCode] FROM [dbo].[FundSdf] WHERE ([Status] = @Status)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "Status", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByStatus(ByVal Status As String) As dsAccount.FundSdfAltFundCodeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Status Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Status")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Status,String)
            End If
            Dim dataTable As dsAccount.FundSdfAltFundCodeDataTable = New dsAccount.FundSdfAltFundCodeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class FundClassSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundClassSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundClassCode", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundClassSdf] WHERE ([qFundClassCode] = @Original_qFundClassCode)", New String() {}, New String() {"qFundClassCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundClassSdf] ([qFundClassCode], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qFundClassCode, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundClassSdf] SET [qFundClassCode] = @qFundClassCode, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundClassCode] = @Original_qFundClassCode)", columns, New String() {"qFundClassCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundClassSdf] WHERE ([qFundClassCode] = @qFundClassCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundClassCode", Global.System.Data.SqlDbType.NVarChar, 5, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundClassCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByFundClassCode(ByVal qFundClassCode As String) As dsAccount.FundClassSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundClassCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundClassCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundClassCode,String)
            End If
            Dim dataTable As dsAccount.FundClassSdfDataTable = New dsAccount.FundClassSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundClassSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundGrpSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundGrpSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundGrpCode", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundGrpSdf] WHERE ([qFundGrpCode] = @Original_qFundGrpCode)", New String() {}, New String() {"qFundGrpCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundGrpSdf] ([qFundGrpCode], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qFundGrpCode, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundGrpSdf] SET [qFundGrpCode] = @qFundGrpCode, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundGrpCode] = @Original_qFundGrpCode)", columns, New String() {"qFundGrpCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundGrpSdf] WHERE ([qFundGrpCode] = @qFundGrpCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundGrpCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByFundGrpCode(ByVal qFundGrpCode As String) As dsAccount.FundGrpSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundGrpCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundGrpCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundGrpCode,String)
            End If
            Dim dataTable As dsAccount.FundGrpSdfDataTable = New dsAccount.FundGrpSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundGrpSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundGrpAssignSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundGrpAssignSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundGrpCode", "qFundCode", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundGrpAssignSdf] WHERE ([qFundGrpCode] = @Original_qFundGrpCode) AND ([qFundCode] = @Original_qFundCode)", New String() {}, New String() {"qFundGrpCode", "qFundCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundGrpAssignSdf] ([qFundGrpCode], [qFundCode], [LastKeyInBy], [LastKeyInDate]) VALUES (@qFundGrpCode, @qFundCode, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundGrpAssignSdf] SET [qFundGrpCode] = @qFundGrpCode, [qFundCode] = @qFundCode, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundGrpCode] = @Original_qFundGrpCode) AND ([qFundCode] = @Original_qFundCode)", columns, New String() {"qFundGrpCode", "qFundCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundGrpAssignSdf] WHERE ([qFundGrpCode] = @qFundGrpCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundGrpCode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByFundGrpCode(ByVal qFundGrpCode As String) As dsAccount.FundGrpAssignSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundGrpCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundGrpCode")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundGrpCode,String)
            End If
            Dim dataTable As dsAccount.FundGrpAssignSdfDataTable = New dsAccount.FundGrpAssignSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundGrpAssignSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundStructureSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundStructureSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundStructure", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundStructureSdf] WHERE ([qFundStructure] = @Original_qFundStructure)", New String() {}, New String() {"qFundStructure"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundStructureSdf] ([qFundStructure], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qFundStructure, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundStructureSdf] SET [qFundStructure] = @qFundStructure, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundStructure] = @Original_qFundStructure)", columns, New String() {"qFundStructure"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundStructureSdf] WHERE ([qFundStructure] = @qFundStructure)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundStructure", Global.System.Data.SqlDbType.NVarChar, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundStructure", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByFundStructure(ByVal qFundStructure As String) As dsAccount.FundStructureSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundStructure Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundStructure")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundStructure,String)
            End If
            Dim dataTable As dsAccount.FundStructureSdfDataTable = New dsAccount.FundStructureSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundStructureSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundTypeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundTypeSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundType", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundTypeSdf] WHERE ([qFundType] = @Original_qFundType)", New String() {}, New String() {"qFundType"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundTypeSdf] ([qFundType], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qFundType, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundTypeSdf] SET [qFundType] = @qFundType, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundType] = @Original_qFundType)", columns, New String() {"qFundType"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundTypeSdf] WHERE ([qFundType] = @qFundType)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundType", Global.System.Data.SqlDbType.NVarChar, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByFundType(ByVal qFundType As String) As dsAccount.FundTypeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundType")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundType,String)
            End If
            Dim dataTable As dsAccount.FundTypeSdfDataTable = New dsAccount.FundTypeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundTypeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class FundComCategorySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FundComCategorySdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qFundComCategory", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[FundComCategorySdf] WHERE ([qFundComCategory] = @Original_qFundComCategory)", New String() {}, New String() {"qFundComCategory"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[FundComCategorySdf] ([qFundComCategory], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qFundComCategory, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[FundComCategorySdf] SET [qFundComCategory] = @qFundComCategory, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qFundComCategory] = @Original_qFundComCategory)", columns, New String() {"qFundComCategory"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[FundComCategorySdf] WHERE ([qFundComCategory] = @qFundComCategory)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundComCategory", Global.System.Data.SqlDbType.NVarChar, 3, Global.System.Data.ParameterDirection.Input, 0, 0, "qFundComCategory", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByFundComCat(ByVal qFundComCategory As String) As dsAccount.FundComCategorySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qFundComCategory Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundComCategory")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qFundComCategory,String)
            End If
            Dim dataTable As dsAccount.FundComCategorySdfDataTable = New dsAccount.FundComCategorySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.FundComCategorySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class TrailerComTypeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TrailerComTypeSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qTrailerComType", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[TrailerComTypeSdf] WHERE ([qTrailerComType] = @Original_qTrailerComType)", New String() {}, New String() {"qTrailerComType"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[TrailerComTypeSdf] ([qTrailerComType], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qTrailerComType, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[TrailerComTypeSdf] SET [qTrailerComType] = @qTrailerComType, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qTrailerComType] = @Original_qTrailerComType)", columns, New String() {"qTrailerComType"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[TrailerComTypeSdf] WHERE ([qTrailerComType] = @qTrailerComType)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrailerComType", Global.System.Data.SqlDbType.NVarChar, 5, Global.System.Data.ParameterDirection.Input, 0, 0, "qTrailerComType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetDataByTrailerComType(ByVal qTrailerComType As String) As dsAccount.TrailerComTypeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qTrailerComType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qTrailerComType")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qTrailerComType,String)
            End If
            Dim dataTable As dsAccount.TrailerComTypeSdfDataTable = New dsAccount.TrailerComTypeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.TrailerComTypeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class SwitchGroupSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SwitchGroupSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Dim columns() As String = New String() {"qSwitchGroup", "Description", "LastKeyInBy", "LastKeyInDate"}
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[SwitchGroupSdf] WHERE ([qSwitchGroup] = @Original_qSwitchGroup)", New String() {}, New String() {"qSwitchGroup"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[SwitchGroupSdf] ([qSwitchGroup], [Description], [LastKeyInBy], [LastKeyInDate]) VALUES (@qSwitchGroup, @Description, @LastKeyInBy, @LastKeyInDate)", columns, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[SwitchGroupSdf] SET [qSwitchGroup] = @qSwitchGroup, [Description] = @Description, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE ([qSwitchGroup] = @Original_qSwitchGroup)", columns, New String() {"qSwitchGroup"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[SwitchGroupSdf]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM [dbo].[SwitchGroupSdf] WHERE ([qSwitchGroup] = @qSwitchGroup)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qSwitchGroup", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "qSwitchGroup", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetData() As dsAccount.SwitchGroupSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsAccount.SwitchGroupSdfDataTable = New dsAccount.SwitchGroupSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByqSwitchGroup(ByVal qSwitchGroup As String) As dsAccount.SwitchGroupSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (qSwitchGroup Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qSwitchGroup")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qSwitchGroup,String)
            End If
            Dim dataTable As dsAccount.SwitchGroupSdfDataTable = New dsAccount.SwitchGroupSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAccount.SwitchGroupSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    Partial Public Class sp_AccountbyFundProcessTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_AccountbyFundProcess"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_AccountbyFundProcess"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetAccountByFundData(ByVal ValueDate As Date, ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String) As dsAccount.sp_AccountbyFundProcessDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            If (qFundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(qFundCode,String)
            End If
            If (qAccountCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(qAccountCode,String)
            End If
            If (qAgentCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(qAgentCode,String)
            End If
            Dim dataTable As dsAccount.sp_AccountbyFundProcessDataTable = New dsAccount.sp_AccountbyFundProcessDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class sp_EOMAccountbyFundProcessTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Public Property CommandTimeout() As Integer
            Get
                Return Me.CommandCollection(0).CommandTimeout
            End Get
            Set
                For Each command As Global.System.Data.SqlClient.SqlCommand In Me.CommandCollection
                    command.CommandTimeout = value
                Next
            End Set
        End Property

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_EOMAccountbyFundProcess"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_EOMAccountbyFundProcess"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qMasterID", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 5, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RollCost", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetData(ByVal ValueDate As Date, ByVal qFundCode As String, ByVal qAccountCode As String, ByVal UserName As String, ByVal qAgentCode As String, ByVal qMasterID As String, ByVal qCompanyID As String, ByVal RollCost As Integer) As dsAccount.sp_EOMAccountbyFundProcessDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            If (qFundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(qFundCode,String)
            End If
            If (qAccountCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(qAccountCode,String)
            End If
            If (UserName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(UserName,String)
            End If
            If (qAgentCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(qAgentCode,String)
            End If
            If (qMasterID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(6).Value = CType(qMasterID,String)
            End If
            If (qCompanyID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(7).Value = CType(qCompanyID,String)
            End If
            Me.Adapter.SelectCommand.Parameters(8).Value = CType(RollCost,Integer)
            Dim dataTable As dsAccount.sp_EOMAccountbyFundProcessDataTable = New dsAccount.sp_EOMAccountbyFundProcessDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class sp_UpdateAccountDormantStatusTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_UpdateAccountDormantStatus"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_UpdateAccountDormantStatus"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetData(ByVal ValueDate As Date, ByVal qAccountCode As String) As dsAccount.sp_UpdateAccountDormantStatusDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            If (qAccountCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(qAccountCode,String)
            End If
            Dim dataTable As dsAccount.sp_UpdateAccountDormantStatusDataTable = New dsAccount.sp_UpdateAccountDormantStatusDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class v_AccountbyFundHstbyHistoryDateTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_AccountbyFundHstbyHistoryDate"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[v_AccountbyFundHstbyHistoryDate] WHERE ([CloseDate] BETWEEN @StartDate AND @EndDate)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "StartDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "EndDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        Public Overloads Overridable Function GetAccountbyFundHstView(ByVal StartDate As Date, ByVal EndDate As Date) As dsAccount.v_AccountbyFundHstbyHistoryDateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(StartDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(EndDate,Date)
            Dim dataTable As dsAccount.v_AccountbyFundHstbyHistoryDateDataTable = New dsAccount.v_AccountbyFundHstbyHistoryDateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    Partial Public Class v_AccountClientTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_AccountClient"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM [dbo].[v_AccountClient]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function GetAccountClientView() As dsAccount.v_AccountClientDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsAccount.v_AccountClientDataTable = New dsAccount.v_AccountClientDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
