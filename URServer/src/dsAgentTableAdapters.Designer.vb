Option Strict Off
Option Explicit On

Namespace dsAgentTableAdapters

    Partial Public Class AgentSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentSdf WHERE qAgentCode = @Original_qAgentCode", New String() {}, New String() {"qAgentCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentSdf (qAgentCode, AgentName, qAgencyCode, qAgentType, qSubAgentType, " & _
                "qAgentComCategory, Rank, qMasterAgentCode, Status, LastKeyInBy, LastKeyInDate) VALUES " & _
                "(@qAgentCode, @AgentName, @qAgencyCode, @qAgentType, @qSubAgentType, @qAgentComCategory, @Rank, " & _
                "@qMasterAgentCode, @Status, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgentCode", "AgentName", "qAgencyCode", "qAgentType", "qSubAgentType", "qAgentComCategory", "Rank", "qMasterAgentCode", "Status", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentSdf SET qAgentCode = @qAgentCode, AgentName = @AgentName, qAgencyCode = @qAgencyCode, " & _
                "qAgentType = @qAgentType, qSubAgentType = @qSubAgentType, qAgentComCategory = @qAgentComCategory, " & _
                "Rank = @Rank, qMasterAgentCode = @qMasterAgentCode, Status = @Status, LastKeyInBy = @LastKeyInBy, " & _
                "LastKeyInDate = @LastKeyInDate WHERE qAgentCode = @Original_qAgentCode", New String() {"qAgentCode", "AgentName", "qAgencyCode", "qAgentType", "qSubAgentType", "qAgentComCategory", "Rank", "qMasterAgentCode", "Status", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgentCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentSdf WHERE qAgentCode LIKE @qAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM AgentSdf WHERE qAgentCode = @qAgentCode"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(1).Parameters
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByAgentCode(ByVal qAgentCode As String) As dsAgent.AgentSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Dim dataTable As dsAgent.AgentSdfDataTable = New dsAgent.AgentSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function DeleteByAgentCode(ByVal qAgentCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgencySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgencySdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgencySdf WHERE qAgencyCode = @Original_qAgencyCode", New String() {}, New String() {"qAgencyCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgencySdf (qAgencyCode, AgencyName, LastKeyInBy, LastKeyInDate) VALUES (@qAgencyCode, " & _
                "@AgencyName, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgencyCode", "AgencyName", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgencySdf SET qAgencyCode = @qAgencyCode, AgencyName = @AgencyName, LastKeyInBy = " & _
                "@LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qAgencyCode = @Original_qAgencyCode", New String() {"qAgencyCode", "AgencyName", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgencyCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgencySdf WHERE qAgencyCode LIKE @qAgencyCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgencyCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByAgencyCode(ByVal qAgencyCode As String) As dsAgent.AgencySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgencyCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgencyCode)
            Dim dataTable As dsAgent.AgencySdfDataTable = New dsAgent.AgencySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgencySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgentSdfHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentSdfHst"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentSdfHst WHERE Id = @Original_Id", New String() {}, New String() {"Id"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentSdfHst (ActionDate, qAgentCode, AgentName, qAgencyCode, qAgentType, " & _
                "qSubAgentType, qAgentComCategory, Rank, qMasterAgentCode, Status, LastKeyInBy, LastKeyInDate) " & _
                "VALUES (@ActionDate, @qAgentCode, @AgentName, @qAgencyCode, @qAgentType, @qSubAgentType, " & _
                "@qAgentComCategory, @Rank, @qMasterAgentCode, @Status, @LastKeyInBy, @LastKeyInDate)", New String() {"ActionDate", "qAgentCode", "AgentName", "qAgencyCode", "qAgentType", "qSubAgentType", "qAgentComCategory", "Rank", "qMasterAgentCode", "Status", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentSdfHst SET ActionDate = @ActionDate, qAgentCode = @qAgentCode, AgentName = " & _
                "@AgentName, qAgencyCode = @qAgencyCode, qAgentType = @qAgentType, qSubAgentType = @qSubAgentType, " & _
                "qAgentComCategory = @qAgentComCategory, Rank = @Rank, qMasterAgentCode = @qMasterAgentCode, " & _
                "Status = @Status, LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE Id = " & _
                "@Original_Id", New String() {"ActionDate", "qAgentCode", "AgentName", "qAgencyCode", "qAgentType", "qSubAgentType", "qAgentComCategory", "Rank", "qMasterAgentCode", "Status", "LastKeyInBy", "LastKeyInDate"}, New String() {"Id"})
        End Sub

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentSdfHstDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgentRankingDetailsTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentRankingDetails"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT a.qAgentCode, a.AgentName, a.Rank, a.qAgentComCategory, a.qMasterAgentCode, m.AgentName AS " & _
                "MasterAgentName, m.Rank AS MasterRank, CAST(ISNULL(r.OverrideRate, 0) AS float) AS OverrideRate " & _
                "FROM AgentSdf a LEFT JOIN AgentSdf m ON m.qAgentCode = a.qMasterAgentCode LEFT JOIN " & _
                "CommRelationshipSdf r ON r.MstRank = m.Rank AND r.SubRank = a.Rank AND r.qAgentComCategory = " & _
                "a.qAgentComCategory WHERE a.qAgentCode LIKE @qAgentCode ORDER BY a.qAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetAgentsRankingDetails(ByVal qAgentCode As String) As dsAgent.AgentRankingDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Dim dataTable As dsAgent.AgentRankingDetailsDataTable = New dsAgent.AgentRankingDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class

    Partial Public Class AgentComCategorySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentComCategorySdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentComCategorySdf WHERE qAgentComCategory = @Original_qAgentComCategory", New String() {}, New String() {"qAgentComCategory"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentComCategorySdf (qAgentComCategory, Description, LastKeyInBy, LastKeyInDate) " & _
                "VALUES (@qAgentComCategory, @Description, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgentComCategory", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentComCategorySdf SET qAgentComCategory = @qAgentComCategory, Description = " & _
                "@Description, LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qAgentComCategory " & _
                "= @Original_qAgentComCategory", New String() {"qAgentComCategory", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgentComCategory"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentComCategorySdf WHERE qAgentComCategory LIKE @qAgentComCategory"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.pDeleteAgentComCategorybyqAgentComCategory"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(1).Parameters
                .Add("@qAgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByAgentComCat(ByVal qAgentComCategory As String) As dsAgent.AgentComCategorySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentComCategory)
            Dim dataTable As dsAgent.AgentComCategorySdfDataTable = New dsAgent.AgentComCategorySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function pDeleteAgentComCategorybyqAgentComCategory(ByVal qAgentComCategory As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = If((qAgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentComCategory)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentComCategorySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgentTypeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentTypeSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentTypeSdf WHERE qAgentType = @Original_qAgentType", New String() {}, New String() {"qAgentType"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentTypeSdf (qAgentType, Description, LastKeyInBy, LastKeyInDate) VALUES " & _
                "(@qAgentType, @Description, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgentType", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentTypeSdf SET qAgentType = @qAgentType, Description = @Description, LastKeyInBy = " & _
                "@LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qAgentType = @Original_qAgentType", New String() {"qAgentType", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgentType"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentTypeSdf WHERE qAgentType LIKE @qAgentType"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentType", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByAgentType(ByVal qAgentType As String) As dsAgent.AgentTypeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentType Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentType)
            Dim dataTable As dsAgent.AgentTypeSdfDataTable = New dsAgent.AgentTypeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentTypeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class SubAgentTypeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SubAgentTypeSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM SubAgentTypeSdf WHERE qSubAgentType = @Original_qSubAgentType", New String() {}, New String() {"qSubAgentType"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO SubAgentTypeSdf (qSubAgentType, Description, LastKeyInBy, LastKeyInDate) VALUES " & _
                "(@qSubAgentType, @Description, @LastKeyInBy, @LastKeyInDate)", New String() {"qSubAgentType", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE SubAgentTypeSdf SET qSubAgentType = @qSubAgentType, Description = @Description, " & _
                "LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qSubAgentType = " & _
                "@Original_qSubAgentType", New String() {"qSubAgentType", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {"qSubAgentType"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM SubAgentTypeSdf WHERE qSubAgentType LIKE @qSubAgentType"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qSubAgentType", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataBySubAgentType(ByVal qSubAgentType As String) As dsAgent.SubAgentTypeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qSubAgentType Is Nothing), CType(Global.System.DBNull.Value,Object), qSubAgentType)
            Dim dataTable As dsAgent.SubAgentTypeSdfDataTable = New dsAgent.SubAgentTypeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.SubAgentTypeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class CommChartSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CommChartSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM CommChartSdf WHERE qFundComCategory = @Original_qFundComCategory AND " & _
                "qAgentComCategory = @Original_qAgentComCategory AND AccountCAT = @Original_AccountCAT", New String() {}, New String() {"qFundComCategory", "qAgentComCategory", "AccountCAT"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO CommChartSdf (qFundComCategory, qAgentComCategory, AccountCAT, CommRate, LastKeyInBy, " & _
                "LastKeyInDate, UpfrontRate, RedeemRate, ChargeCode) VALUES (@qFundComCategory, @qAgentComCategory, @AccountCAT, @CommRate, " & _
                "@LastKeyInBy, @LastKeyInDate, @UpfrontRate, @RedeemRate, @ChargeCode)", New String() {"qFundComCategory", "qAgentComCategory", "AccountCAT", "CommRate", "LastKeyInBy", "LastKeyInDate", "UpfrontRate", "RedeemRate", "ChargeCode"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE CommChartSdf SET qFundComCategory = @qFundComCategory, qAgentComCategory = " & _
                "@qAgentComCategory, AccountCAT = @AccountCAT, CommRate = @CommRate, LastKeyInBy = @LastKeyInBy, " & _
                "LastKeyInDate = @LastKeyInDate, UpfrontRate = @UpfrontRate, RedeemRate = @RedeemRate, ChargeCode = @ChargeCode WHERE qFundComCategory = @Original_qFundComCategory AND " & _
                "qAgentComCategory = @Original_qAgentComCategory AND AccountCAT = @Original_AccountCAT", New String() {"qFundComCategory", "qAgentComCategory", "AccountCAT", "CommRate", "LastKeyInBy", "LastKeyInDate", "UpfrontRate", "RedeemRate", "ChargeCode"}, New String() {"qFundComCategory", "qAgentComCategory", "AccountCAT"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM CommChartSdf WHERE qFundComCategory LIKE @qFundComCategory AND qAgentComCategory " & _
                "LIKE @qAgentComCategory AND AccountCAT LIKE @AccountCAT"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qFundComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@qAgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@AccountCAT", Global.System.Data.SqlDbType.NVarChar, 8, "")
            End With
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM CommChartSdf WHERE qFundComCategory LIKE @qFundComCategory"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(1).Parameters
                .Add("@qFundComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM CommChartSdf WHERE qFundComCategory LIKE @qFundComCategory AND qAgentComCategory " & _
                "LIKE @qAgentComCategory"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(2).Parameters
                .Add("@qFundComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@qAgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByFundAgentAccount(ByVal qFundComCategory As String, ByVal qAgentComCategory As String, ByVal AccountCAT As String) As dsAgent.CommChartSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qFundComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qFundComCategory)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((qAgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentComCategory)
            Me.Adapter.SelectCommand.Parameters(2).Value = If((AccountCAT Is Nothing), CType(Global.System.DBNull.Value,Object), AccountCAT)
            Dim dataTable As dsAgent.CommChartSdfDataTable = New dsAgent.CommChartSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByFund(ByVal qFundComCategory As String) As dsAgent.CommChartSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qFundComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qFundComCategory)
            Dim dataTable As dsAgent.CommChartSdfDataTable = New dsAgent.CommChartSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByFundAgent(ByVal qFundComCategory As String, ByVal qAgentComCategory As String) As dsAgent.CommChartSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qFundComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qFundComCategory)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((qAgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentComCategory)
            Dim dataTable As dsAgent.CommChartSdfDataTable = New dsAgent.CommChartSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.CommChartSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class CommRelationshipSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CommRelationshipSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM CommRelationshipSdf WHERE MstRank = @Original_MstRank AND SubRank = @Original_SubRank " & _
                "AND qAgentComCategory = @Original_qAgentComCategory", New String() {}, New String() {"MstRank", "SubRank", "qAgentComCategory"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO CommRelationshipSdf (MstRank, SubRank, qAgentComCategory, OverrideRate, LastKeyInBy, " & _
                "LastKeyInDate) VALUES (@MstRank, @SubRank, @qAgentComCategory, @OverrideRate, @LastKeyInBy, " & _
                "@LastKeyInDate)", New String() {"MstRank", "SubRank", "qAgentComCategory", "OverrideRate", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE CommRelationshipSdf SET MstRank = @MstRank, SubRank = @SubRank, qAgentComCategory = " & _
                "@qAgentComCategory, OverrideRate = @OverrideRate, LastKeyInBy = @LastKeyInBy, LastKeyInDate = " & _
                "@LastKeyInDate WHERE MstRank = @Original_MstRank AND SubRank = @Original_SubRank AND " & _
                "qAgentComCategory = @Original_qAgentComCategory", New String() {"MstRank", "SubRank", "qAgentComCategory", "OverrideRate", "LastKeyInBy", "LastKeyInDate"}, New String() {"MstRank", "SubRank", "qAgentComCategory"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM CommRelationshipSdf WHERE MstRank = @MstRank AND SubRank = @SubRank AND " & _
                "qAgentComCategory LIKE @qAgentComCategory"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@MstRank", Global.System.Data.SqlDbType.Int, 4, "")
                .Add("@SubRank", Global.System.Data.SqlDbType.Int, 4, "")
                .Add("@qAgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByMstRankSubRankAgtCommCat(ByVal MstRank As Integer, ByVal SubRank As Integer, ByVal qAgentComCategory As String) As dsAgent.CommRelationshipSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(MstRank,Integer)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(SubRank,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = If((qAgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentComCategory)
            Dim dataTable As dsAgent.CommRelationshipSdfDataTable = New dsAgent.CommRelationshipSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.CommRelationshipSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class v_AgentAccountHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_AgentAccountHst"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM v_AgentAccountHst WHERE CloseDate > @LstCloseDate AND CloseDate <= @CloseDate ORDER " & _
                "BY CloseDate, qAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@LstCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
            End With
        End Sub

        Public Overloads Overridable Function GetAgentAccountHistoryView(ByVal LstCloseDate As Date, ByVal CloseDate As Date) As dsAgent.v_AgentAccountHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LstCloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CloseDate,Date)
            Dim dataTable As dsAgent.v_AgentAccountHstDataTable = New dsAgent.v_AgentAccountHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class

    Partial Public Class v_AgentOverrideHistoryTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_AgentOverrideHistory"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM v_AgentOverrideHistory WHERE CloseDate > @LstCloseDate AND CloseDate <= @CloseDate " & _
                "ORDER BY CloseDate, qAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@LstCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
            End With
        End Sub

        Public Overloads Overridable Function GetAgentOverrideHistView(ByVal LstCloseDate As Date, ByVal CloseDate As Date) As dsAgent.v_AgentOverrideHistoryDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LstCloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CloseDate,Date)
            Dim dataTable As dsAgent.v_AgentOverrideHistoryDataTable = New dsAgent.v_AgentOverrideHistoryDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class

    Partial Public Class v_AgentTrailerHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_AgentTrailerHst"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM v_AgentTrailerHst WHERE CloseDate > @LstCloseDate AND CloseDate <= @CloseDate ORDER " & _
                "BY CloseDate, qAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@LstCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
            End With
        End Sub

        Public Overloads Overridable Function GetAgentTrailerHst(ByVal LstCloseDate As Date, ByVal CloseDate As Date) As dsAgent.v_AgentTrailerHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LstCloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CloseDate,Date)
            Dim dataTable As dsAgent.v_AgentTrailerHstDataTable = New dsAgent.v_AgentTrailerHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class

    Partial Public Class AgentGroupSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentGroupSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentGroupSdf WHERE qAgentGrpCode = @Original_qAgentGrpCode", New String() {}, New String() {"qAgentGrpCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentGroupSdf (qAgentGrpCode, Description, LastKeyInBy, LastKeyInDate) VALUES " & _
                "(@qAgentGrpCode, @Description, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgentGrpCode", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentGroupSdf SET qAgentGrpCode = @qAgentGrpCode, Description = @Description, LastKeyInBy " & _
                "= @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qAgentGrpCode = @Original_qAgentGrpCode", New String() {"qAgentGrpCode", "Description", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgentGrpCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentGroupSdf WHERE qAgentGrpCode LIKE @qAgentGrpCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetAgentGroupByAgentGrpCode(ByVal qAgentGrpCode As String) As dsAgent.AgentGroupSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentGrpCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentGrpCode)
            Dim dataTable As dsAgent.AgentGroupSdfDataTable = New dsAgent.AgentGroupSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentGroupSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgentFundTrailerSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentFundTrailerSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentFundTrailerSdf WHERE qAgentGrpCode = @Original_qAgentGrpCode AND qFundCode = " & _
                "@Original_qFundCode", New String() {}, New String() {"qAgentGrpCode", "qFundCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentFundTrailerSdf (qAgentGrpCode, qFundCode, TrailerRate, LastKeyInBy, " & _
                "LastKeyInDate) VALUES (@qAgentGrpCode, @qFundCode, @TrailerRate, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgentGrpCode", "qFundCode", "TrailerRate", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentFundTrailerSdf SET qAgentGrpCode = @qAgentGrpCode, qFundCode = @qFundCode, " & _
                "TrailerRate = @TrailerRate, LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE " & _
                "qAgentGrpCode = @Original_qAgentGrpCode AND qFundCode = @Original_qFundCode", New String() {"qAgentGrpCode", "qFundCode", "TrailerRate", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgentGrpCode", "qFundCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentFundTrailerSdf WHERE qAgentGrpCode LIKE @qAgentGrpCode AND qFundCode LIKE " & _
                "@qFundCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM AgentFundTrailerSdf WHERE qAgentGrpCode LIKE @qAgentGrpCode"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(1).Parameters
                .Add("@qAgentGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetFundTrailerByAgentGrpCodeNFundCode(ByVal qAgentGrpCode As String, ByVal qFundCode As String) As dsAgent.AgentFundTrailerSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentGrpCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentGrpCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((qFundCode Is Nothing), CType(Global.System.DBNull.Value,Object), qFundCode)
            Dim dataTable As dsAgent.AgentFundTrailerSdfDataTable = New dsAgent.AgentFundTrailerSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetFundTrailerByAgentGrpCode(ByVal qAgentGrpCode As String) As dsAgent.AgentFundTrailerSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentGrpCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentGrpCode)
            Dim dataTable As dsAgent.AgentFundTrailerSdfDataTable = New dsAgent.AgentFundTrailerSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentFundTrailerSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgentGroupAssignSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentGroupAssignSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM AgentGroupAssignSdf WHERE qAgentGrpCode = @Original_qAgentGrpCode AND qAgentCode = " & _
                "@Original_qAgentCode", New String() {}, New String() {"qAgentGrpCode", "qAgentCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO AgentGroupAssignSdf (qAgentGrpCode, qAgentCode, LastKeyInBy, LastKeyInDate) VALUES " & _
                "(@qAgentGrpCode, @qAgentCode, @LastKeyInBy, @LastKeyInDate)", New String() {"qAgentGrpCode", "qAgentCode", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE AgentGroupAssignSdf SET qAgentGrpCode = @qAgentGrpCode, qAgentCode = @qAgentCode, " & _
                "LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qAgentGrpCode = " & _
                "@Original_qAgentGrpCode AND qAgentCode = @Original_qAgentCode", New String() {"qAgentGrpCode", "qAgentCode", "LastKeyInBy", "LastKeyInDate"}, New String() {"qAgentGrpCode", "qAgentCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentGroupAssignSdf WHERE qAgentGrpCode LIKE @qAgentGrpCode AND qAgentCode LIKE " & _
                "@qAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM AgentGroupAssignSdf WHERE qAgentCode LIKE @qAgentCode"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(1).Parameters
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM AgentGroupAssignSdf WHERE qAgentGrpCode LIKE @qAgentGrpCode"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(2).Parameters
                .Add("@qAgentGrpCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetAgentGroupAssignByAgentGrpCodeNAgentCode(ByVal qAgentGrpCode As String, ByVal qAgentCode As String) As dsAgent.AgentGroupAssignSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentGrpCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentGrpCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Dim dataTable As dsAgent.AgentGroupAssignSdfDataTable = New dsAgent.AgentGroupAssignSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetAgentGroupAssignByAgentCode(ByVal qAgentCode As String) As dsAgent.AgentGroupAssignSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Dim dataTable As dsAgent.AgentGroupAssignSdfDataTable = New dsAgent.AgentGroupAssignSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetAgentGroupAssignByAgentGrpCode(ByVal qAgentGrpCode As String) As dsAgent.AgentGroupAssignSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentGrpCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentGrpCode)
            Dim dataTable As dsAgent.AgentGroupAssignSdfDataTable = New dsAgent.AgentGroupAssignSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.AgentGroupAssignSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class TrailerCommSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TrailerCommSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM TrailerCommSdf WHERE qFundComCategory = @Original_qFundComCategory AND " & _
                "qAgentComCategory = @Original_qAgentComCategory AND Rank = @Original_Rank AND EffectiveDate = " & _
                "@Original_EffectiveDate", New String() {}, New String() {"qFundComCategory", "qAgentComCategory", "Rank", "EffectiveDate"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO TrailerCommSdf (qFundComCategory, qAgentComCategory, Rank, EffectiveDate, " & _
                "TrailerRate, LastKeyInBy, LastKeyInDate) VALUES (@qFundComCategory, @qAgentComCategory, @Rank, " & _
                "@EffectiveDate, @TrailerRate, @LastKeyInBy, @LastKeyInDate)", New String() {"qFundComCategory", "qAgentComCategory", "Rank", "EffectiveDate", "TrailerRate", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE TrailerCommSdf SET qFundComCategory = @qFundComCategory, qAgentComCategory = " & _
                "@qAgentComCategory, Rank = @Rank, EffectiveDate = @EffectiveDate, TrailerRate = @TrailerRate, " & _
                "LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE qFundComCategory = " & _
                "@Original_qFundComCategory AND qAgentComCategory = @Original_qAgentComCategory AND Rank = " & _
                "@Original_Rank AND EffectiveDate = @Original_EffectiveDate", New String() {"qFundComCategory", "qAgentComCategory", "Rank", "EffectiveDate", "TrailerRate", "LastKeyInBy", "LastKeyInDate"}, New String() {"qFundComCategory", "qAgentComCategory", "Rank", "EffectiveDate"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM TrailerCommSdf WHERE qFundComCategory LIKE @qFundComCategory AND qAgentComCategory " & _
                "LIKE @qAgentComCategory AND Rank LIKE @Rank AND EffectiveDate = @EffectiveDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qFundComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@qAgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@Rank", Global.System.Data.SqlDbType.NVarChar, 10, "")
                .Add("@EffectiveDate", Global.System.Data.SqlDbType.DateTime, 8, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByFundAgentCommCatNRankNDate(ByVal qFundComCategory As String, ByVal qAgentComCategory As String, ByVal Rank As String, ByVal EffectiveDate As Date) As dsAgent.TrailerCommSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qFundComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qFundComCategory)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((qAgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentComCategory)
            Me.Adapter.SelectCommand.Parameters(2).Value = If((Rank Is Nothing), CType(Global.System.DBNull.Value,Object), Rank)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(EffectiveDate,Date)
            Dim dataTable As dsAgent.TrailerCommSdfDataTable = New dsAgent.TrailerCommSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.TrailerCommSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class spGetAgentAccountCommSumTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spGetAgentAccountCommSum"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spGetAgentAccountCommSum"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(0).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsAgent.spGetAgentAccountCommSumDataTable, ByVal CloseDate As Date, ByVal AgentCode As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

    End Class

    Partial Public Class spGetAgentAccountCommDetailsTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spGetAgentAccountCommDetails"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spGetAgentAccountCommDetails"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(0).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsAgent.spGetAgentAccountCommDetailsDataTable, ByVal CloseDate As Date, ByVal AgentCode As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

    End Class

    Partial Public Class spGetAgentListingTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spGetAgentListing"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spGetAgentListing"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(0).Parameters
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsAgent.spGetAgentListingDataTable, ByVal AgentCode As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

    End Class

    Partial Public Class MasterAgentHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "MasterAgentHst"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM MasterAgentHst WHERE HistDate = @Original_HistDate AND qAgentCode = " & _
                "@Original_qAgentCode AND qSubAgentCode = @Original_qSubAgentCode", New String() {}, New String() {"HistDate", "qAgentCode", "qSubAgentCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO MasterAgentHst (HistDate, qAgentCode, qSubAgentCode, MstRank, SubRank, " & _
                "qAgentComCategory, OverrideRate, LastKeyInBy, LastKeyInDate) VALUES (@HistDate, @qAgentCode, " & _
                "@qSubAgentCode, @MstRank, @SubRank, @qAgentComCategory, @OverrideRate, @LastKeyInBy, " & _
                "@LastKeyInDate)", New String() {"HistDate", "qAgentCode", "qSubAgentCode", "MstRank", "SubRank", "qAgentComCategory", "OverrideRate", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE MasterAgentHst SET HistDate = @HistDate, qAgentCode = @qAgentCode, qSubAgentCode = " & _
                "@qSubAgentCode, MstRank = @MstRank, SubRank = @SubRank, qAgentComCategory = @qAgentComCategory, " & _
                "OverrideRate = @OverrideRate, LastKeyInBy = @LastKeyInBy, LastKeyInDate = @LastKeyInDate WHERE " & _
                "HistDate = @Original_HistDate AND qAgentCode = @Original_qAgentCode AND qSubAgentCode = " & _
                "@Original_qSubAgentCode", New String() {"HistDate", "qAgentCode", "qSubAgentCode", "MstRank", "SubRank", "qAgentComCategory", "OverrideRate", "LastKeyInBy", "LastKeyInDate"}, New String() {"HistDate", "qAgentCode", "qSubAgentCode"})
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM MasterAgentHst WHERE HistDate = @HistDate AND qAgentCode LIKE @qAgentCode AND " & _
                "qSubAgentCode LIKE @qSubAgentCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@HistDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@qSubAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByHistDateAgentNSubAgent(ByVal HistDate As Date, ByVal qAgentCode As String, ByVal qSubAgentCode As String) As dsAgent.MasterAgentHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(HistDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If((qSubAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qSubAgentCode)
            Dim dataTable As dsAgent.MasterAgentHstDataTable = New dsAgent.MasterAgentHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsAgent.MasterAgentHstDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

    End Class

    Partial Public Class AgentPaymentTrnTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentPaymentTrn"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AgentPaymentTrn WHERE qAgentCode LIKE @qAgentCode AND CloseDate = @CloseDate ORDER " & _
                "BY qPaymentID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
            End With
        End Sub

        Public Overloads Overridable Function GetDataByAgentCodeNCloseDate(ByVal qAgentCode As String, ByVal CloseDate As Date) As dsAgent.AgentPaymentTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CloseDate,Date)
            Dim dataTable As dsAgent.AgentPaymentTrnDataTable = New dsAgent.AgentPaymentTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class

    Partial Public Class spBulkCreateCommChartTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spBulkCreateCommChart"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spBulkCreateCommChart"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(0).Parameters
                .Add("@User", Global.System.Data.SqlDbType.NVarChar, 50, "")
            End With
        End Sub

        Public Overloads Overridable Function GetData(ByVal User As String) As dsAgent.spBulkCreateCommChartDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If((User Is Nothing), CType(Global.System.DBNull.Value,Object), User)
            Dim dataTable As dsAgent.spBulkCreateCommChartDataTable = New dsAgent.spBulkCreateCommChartDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

    End Class

    '''<summary>
    '''The agents' month-end procedures and payment statements, which fill no table.
    '''</summary>
    Partial Public Class QueriesTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(8) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT MAX(ClosingDate) FROM ClosingDateHst WHERE ClosingDate < @ValDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(0).Parameters
                .Add("@ValDate", Global.System.Data.SqlDbType.DateTime, 8, "")
            End With
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.spCreateAgentPair"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(1).Parameters
                .Add("@HistDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentComCategory", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@User", Global.System.Data.SqlDbType.NVarChar, 50, "")
            End With
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "dbo.spGenerateAgentAccHst"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(2).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@LastCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@FundCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@AccountCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "dbo.spGenerateAgentOverrideHst"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(3).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@LastCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "dbo.spGenerateAgentTrailerHst"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(4).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@LastCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@FundCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@AccountCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "dbo.spRollAgentPayment"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(5).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@LastCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@User", Global.System.Data.SqlDbType.NVarChar, 50, "")
            End With
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "INSERT INTO AgentPaymentTrn (qAgentCode, CloseDate, TrnType, PaymentDate, Amount, PaymentRef, " & _
                "RevFlag, LastKeyInBy, LastKeyInDate) VALUES (@qAgentCode, @CloseDate, 'PMT', @PaymentDate, " & _
                "@Amount, @PaymentRef, 0, @User, GETDATE())"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(6).Parameters
                .Add("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@PaymentDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@Amount", Global.System.Data.SqlDbType.Decimal, 17, "")
                .Add("@PaymentRef", Global.System.Data.SqlDbType.NVarChar, 50, "")
                .Add("@User", Global.System.Data.SqlDbType.NVarChar, 50, "")
            End With
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "dbo.spRevAgentPayment"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(7).Parameters
                .Add("@qPaymentID", Global.System.Data.SqlDbType.Int, 4, "")
                .Add("@RevDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@User", Global.System.Data.SqlDbType.NVarChar, 50, "")
            End With
            Me._commandCollection(8) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "UPDATE AgentPaymentTrn SET PaymentRef = @PaymentRef, LastKeyInBy = @User, LastKeyInDate = " & _
                "GETDATE() WHERE qPaymentID = @qPaymentID"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            With Me._commandCollection(8).Parameters
                .Add("@PaymentRef", Global.System.Data.SqlDbType.NVarChar, 50, "")
                .Add("@User", Global.System.Data.SqlDbType.NVarChar, 50, "")
                .Add("@qPaymentID", Global.System.Data.SqlDbType.Int, 4, "")
            End With
        End Sub

        Public Overloads Overridable Function GetLastCloseDate(ByVal ValDate As Date) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(ValDate,Date)
            Dim returnValue As Object = ExecuteScalar(command)
            If ((returnValue Is Nothing) _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function

        Public Overloads Overridable Function CreateAgentPair(ByVal HistDate As Date, ByVal AgentComCategory As String, ByVal User As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(HistDate,Date)
            command.Parameters(1).Value = If((AgentComCategory Is Nothing), CType(Global.System.DBNull.Value,Object), AgentComCategory)
            command.Parameters(2).Value = If((User Is Nothing), CType(Global.System.DBNull.Value,Object), User)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function GenerateAgentAccHst(ByVal CloseDate As Date, ByVal LastCloseDate As Date, ByVal AgentCode As String, ByVal FundCode As String, ByVal AccountCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(CloseDate,Date)
            command.Parameters(1).Value = CType(LastCloseDate,Date)
            command.Parameters(2).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            command.Parameters(3).Value = If((FundCode Is Nothing), CType(Global.System.DBNull.Value,Object), FundCode)
            command.Parameters(4).Value = If((AccountCode Is Nothing), CType(Global.System.DBNull.Value,Object), AccountCode)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function GenerateAgentOverrideHst(ByVal CloseDate As Date, ByVal LastCloseDate As Date, ByVal AgentCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(CloseDate,Date)
            command.Parameters(1).Value = CType(LastCloseDate,Date)
            command.Parameters(2).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function GenerateAgentTrailerHst(ByVal CloseDate As Date, ByVal LastCloseDate As Date, ByVal AgentCode As String, ByVal FundCode As String, ByVal AccountCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(4)
            command.Parameters(0).Value = CType(CloseDate,Date)
            command.Parameters(1).Value = CType(LastCloseDate,Date)
            command.Parameters(2).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            command.Parameters(3).Value = If((FundCode Is Nothing), CType(Global.System.DBNull.Value,Object), FundCode)
            command.Parameters(4).Value = If((AccountCode Is Nothing), CType(Global.System.DBNull.Value,Object), AccountCode)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function RollAgentPayment(ByVal CloseDate As Date, ByVal LastCloseDate As Date, ByVal AgentCode As String, ByVal User As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(5)
            command.Parameters(0).Value = CType(CloseDate,Date)
            command.Parameters(1).Value = CType(LastCloseDate,Date)
            command.Parameters(2).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            command.Parameters(3).Value = If((User Is Nothing), CType(Global.System.DBNull.Value,Object), User)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function AddAgentPayment(ByVal qAgentCode As String, ByVal CloseDate As Date, ByVal PaymentDate As Date, ByVal Amount As Decimal, ByVal PaymentRef As String, ByVal User As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(6)
            command.Parameters(0).Value = If((qAgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), qAgentCode)
            command.Parameters(1).Value = CType(CloseDate,Date)
            command.Parameters(2).Value = CType(PaymentDate,Date)
            command.Parameters(3).Value = CType(Amount,Decimal)
            command.Parameters(4).Value = If((PaymentRef Is Nothing), CType(Global.System.DBNull.Value,Object), PaymentRef)
            command.Parameters(5).Value = If((User Is Nothing), CType(Global.System.DBNull.Value,Object), User)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function RevAgentPayment(ByVal qPaymentID As Integer, ByVal RevDate As Date, ByVal User As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(7)
            command.Parameters(0).Value = CType(qPaymentID,Integer)
            command.Parameters(1).Value = CType(RevDate,Date)
            command.Parameters(2).Value = If((User Is Nothing), CType(Global.System.DBNull.Value,Object), User)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function UpdateAgentPmtReference(ByVal PaymentRef As String, ByVal User As String, ByVal qPaymentID As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(8)
            command.Parameters(0).Value = If((PaymentRef Is Nothing), CType(Global.System.DBNull.Value,Object), PaymentRef)
            command.Parameters(1).Value = If((User Is Nothing), CType(Global.System.DBNull.Value,Object), User)
            command.Parameters(2).Value = CType(qPaymentID,Integer)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

    End Class

End Namespace
