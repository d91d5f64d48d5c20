Option Strict Off
Option Explicit On


Namespace dsTransactionTableAdapters
    
    Partial Public Class UnitTrnTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "UnitTrn"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[UnitTrn] WHERE (([qTranID] = @Original_qTranID))", New String() {}, New String() {"qTranID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[UnitTrn] ([qTranID], [qOrderID], [qSettleID], [qChargeCode], [qCampaign"& _ 
                "Code], [qPlanCode], [AccDate], [ValueDate], [PayDate], [RevDate], [qTrnCode], [qFundCode],"& _ 
                " [qAccountCode], [qAgentCode], [qEventID], [TransCost], [TranUnits], [CumUnits], [TranrPri"& _ 
                "ce], [GrossProceed], [UPFrCharRate], [UPFrCharAmt], [GSTAmount], [BaseCommRate], [BaseComm"& _ 
                "Amt], [BankChargesAmt], [CpgUpFrAmt], [CpgCommAmt], [UpfrontRebate], [CommAdj], [NetProcee"& _ 
                "d], [ServiceFee], [EffectiveCancelPrice], [SettleReconKey], [SettleFlag], [ReversalFlag], "& _ 
                "[RevBy], [LastKeyInBy], [LastKeyInDate], [CummUnitForRedeem], [ThirdPartyRefId], [EPFTrans"& _ 
                "actionCode], [ReleaseControl], [BankAccountNo], [RollCost], [qMasterID], [DistTaxableInc],"& _ 
                " [DistLocalTax], [DistForeignTax], [DistNonAllowExp], [DistNonTaxableInc], [DistDE], [Rema"& _ 
                "rks], [DistUnits], [DistWTHTax], [HWM]) VALUES (@qTranID, @qOrderID, @qSettleID, @qChargeC"& _ 
                "ode, @qCampaignCode, @qPlanCode, @AccDate, @ValueDate, @PayDate, @RevDate, @qTrnCode, @qFu"& _ 
                "ndCode, @qAccountCode, @qAgentCode, @qEventID, @TransCost, @TranUnits, @CumUnits, @TranrPr"& _ 
                "ice, @GrossProceed, @UPFrCharRate, @UPFrCharAmt, @GSTAmount, @BaseCommRate, @BaseCommAmt, "& _ 
                "@BankChargesAmt, @CpgUpFrAmt, @CpgCommAmt, @UpfrontRebate, @CommAdj, @NetProceed, @Service"& _ 
                "Fee, @EffectiveCancelPrice, @SettleReconKey, @SettleFlag, @ReversalFlag, @RevBy, @LastKeyI"& _ 
                "nBy, @LastKeyInDate, @CummUnitForRedeem, @ThirdPartyRefId, @EPFTransactionCode, @ReleaseCo"& _ 
                "ntrol, @BankAccountNo, @RollCost, @qMasterID, @DistTaxableInc, @DistLocalTax, @DistForeign"& _ 
                "Tax, @DistNonAllowExp, @DistNonTaxableInc, @DistDE, @Remarks, @DistUnits, @DistWTHTax, @HW"& _ 
                "M)", New String() {"qTranID", "qOrderID", "qSettleID", "qChargeCode", "qCampaignCode", "qPlanCode", "AccDate", "ValueDate", "PayDate", "RevDate", "qTrnCode", "qFundCode", "qAccountCode", "qAgentCode", "qEventID", "TransCost", "TranUnits", "CumUnits", "TranrPrice", "GrossProceed", "UPFrCharRate", "UPFrCharAmt", "GSTAmount", "BaseCommRate", "BaseCommAmt", "BankChargesAmt", "CpgUpFrAmt", "CpgCommAmt", "UpfrontRebate", "CommAdj", "NetProceed", "ServiceFee", "EffectiveCancelPrice", "SettleReconKey", "SettleFlag", "ReversalFlag", "RevBy", "LastKeyInBy", "LastKeyInDate", "CummUnitForRedeem", "ThirdPartyRefId", "EPFTransactionCode", "ReleaseControl", "BankAccountNo", "RollCost", "qMasterID", "DistTaxableInc", "DistLocalTax", "DistForeignTax", "DistNonAllowExp", "DistNonTaxableInc", "DistDE", "Remarks", "DistUnits", "DistWTHTax", "HWM"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[UnitTrn] SET [qTranID] = @qTranID, [qOrderID] = @qOrderID, [qSettleID] = @qS"& _ 
                "ettleID, [qChargeCode] = @qChargeCode, [qCampaignCode] = @qCampaignCode, [qPlanCode] = @qP"& _ 
                "lanCode, [AccDate] = @AccDate, [ValueDate] = @ValueDate, [PayDate] = @PayDate, [RevDate] ="& _ 
                " @RevDate, [qTrnCode] = @qTrnCode, [qFundCode] = @qFundCode, [qAccountCode] = @qAccountCod"& _ 
                "e, [qAgentCode] = @qAgentCode, [qEventID] = @qEventID, [TransCost] = @TransCost, [TranUnit"& _ 
                "s] = @TranUnits, [CumUnits] = @CumUnits, [TranrPrice] = @TranrPrice, [GrossProceed] = @Gro"& _ 
                "ssProceed, [UPFrCharRate] = @UPFrCharRate, [UPFrCharAmt] = @UPFrCharAmt, [GSTAmount] = @GS"& _ 
                "TAmount, [BaseCommRate] = @BaseCommRate, [BaseCommAmt] = @BaseCommAmt, [BankChargesAmt] = "& _ 
                "@BankChargesAmt, [CpgUpFrAmt] = @CpgUpFrAmt, [CpgCommAmt] = @CpgCommAmt, [UpfrontRebate] ="& _ 
                " @UpfrontRebate, [CommAdj] = @CommAdj, [NetProceed] = @NetProceed, [ServiceFee] = @Service"& _ 
                "Fee, [EffectiveCancelPrice] = @EffectiveCancelPrice, [SettleReconKey] = @SettleReconKey, ["& _ 
                "SettleFlag] = @SettleFlag, [ReversalFlag] = @ReversalFlag, [RevBy] = @RevBy, [LastKeyInBy]"& _ 
                " = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [CummUnitForRedeem] = @CummUnitForRedee"& _ 
                "m, [ThirdPartyRefId] = @ThirdPartyRefId, [EPFTransactionCode] = @EPFTransactionCode, [Rele"& _ 
                "aseControl] = @ReleaseControl, [BankAccountNo] = @BankAccountNo, [RollCost] = @RollCost, ["& _ 
                "qMasterID] = @qMasterID, [DistTaxableInc] = @DistTaxableInc, [DistLocalTax] = @DistLocalTa"& _ 
                "x, [DistForeignTax] = @DistForeignTax, [DistNonAllowExp] = @DistNonAllowExp, [DistNonTaxab"& _ 
                "leInc] = @DistNonTaxableInc, [DistDE] = @DistDE, [Remarks] = @Remarks, [DistUnits] = @Dist"& _ 
                "Units, [DistWTHTax] = @DistWTHTax, [HWM] = @HWM WHERE (([qTranID] = @Original_qTranID))", New String() {"qTranID", "qOrderID", "qSettleID", "qChargeCode", "qCampaignCode", "qPlanCode", "AccDate", "ValueDate", "PayDate", "RevDate", "qTrnCode", "qFundCode", "qAccountCode", "qAgentCode", "qEventID", "TransCost", "TranUnits", "CumUnits", "TranrPrice", "GrossProceed", "UPFrCharRate", "UPFrCharAmt", "GSTAmount", "BaseCommRate", "BaseCommAmt", "BankChargesAmt", "CpgUpFrAmt", "CpgCommAmt", "UpfrontRebate", "CommAdj", "NetProceed", "ServiceFee", "EffectiveCancelPrice", "SettleReconKey", "SettleFlag", "ReversalFlag", "RevBy", "LastKeyInBy", "LastKeyInDate", "CummUnitForRedeem", "ThirdPartyRefId", "EPFTransactionCode", "ReleaseControl", "BankAccountNo", "RollCost", "qMasterID", "DistTaxableInc", "DistLocalTax", "DistForeignTax", "DistNonAllowExp", "DistNonTaxableInc", "DistDE", "Remarks", "DistUnits", "DistWTHTax", "HWM"}, New String() {"qTranID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(9) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qTranID = @qTranID)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTranID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qTranID IN (SELECT Item FROM dbo.fn_GetListArray(@TrnIDLi"& _ 
                "st)))"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TrnIDList", Global.System.Data.SqlDbType.NVarChar, 4000))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qEventID = @qEventID)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qEventID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qAccountCode = @qAccountCode) AND (ReversalFlag = 0) ORDE"& _ 
                "R BY AccDate DESC, qTranID DESC"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qTrnCode LIKE @qTrnCode) AND (AccDate BETWEEN @AccDate AN"& _ 
                "D @EndDate) AND (qAccountCode LIKE @qAccountCode) AND (qAgentCode LIKE @qAgentCode) AND (q"& _ 
                "FundCode LIKE @qFundCode) ORDER BY AccDate, qTranID"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qFundCode = @qFundCode) ORDER BY AccDate, qTranID"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qFundCode = @qFundCode) AND (qAccountCode = @qAccountCode"& _ 
                ") AND (AccDate >= @AccDate) AND (ReversalFlag = 0) ORDER BY AccDate, qTranID"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT * FROM dbo.UnitTrn WHERE (qAccountCode = @qAccountCode) AND (qAgentCode = @qAgentCo"& _ 
                "de) AND (qFundCode = @qFundCode) ORDER BY AccDate, qTranID"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(8) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT DATEADD(day, CASE WHEN @qTrnCode = 'UR' THEN (CASE WHEN @Actual = 1 THEN Settlement"& _ 
                "Lag ELSE MaxSettLag END) ELSE 0 END, @ValueDate) FROM dbo.FundSdf WHERE (qFundCode = @qFun"& _ 
                "dCode)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Actual", Global.System.Data.SqlDbType.Int, 4))
            Me._commandCollection(9) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "SELECT COUNT(*) FROM dbo.UnitTrn WHERE (qAccountCode = @qAccountCode) AND (AccDate < @AccD"& _ 
                "ate)"
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetDataByTranID(ByVal qTranID As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qTranID Is Nothing, CType(Global.System.DBNull.Value, Object), qTranID)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByTrnIDList(ByVal TrnIDList As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(TrnIDList Is Nothing, CType(Global.System.DBNull.Value, Object), TrnIDList)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByEventID(ByVal qEventID As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qEventID Is Nothing, CType(Global.System.DBNull.Value, Object), qEventID)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccountCodeXReversalOrderbyDESC(ByVal qAccountCode As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataForEditingScreen(ByVal qTrnCode As String, ByVal AccDate As Date, ByVal EndDate As Date, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal qFundCode As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(EndDate,Date)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(5).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByqFundCode(ByVal qFundCode As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByFundAccountAccDaterangeXReversal(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal AccDate As Date) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(AccDate,Date)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByFundAccountAgent(ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal qFundCode As String) As dsTransaction.UnitTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.UnitTrnDataTable = New dsTransaction.UnitTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetPayDateByTrnCode(ByVal ValueDate As Date, ByVal qAgentCode As String, ByVal qFundCode As String, ByVal qTrnCode As String, ByVal qCompanyID As String, ByVal Actual As Integer) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(8)
            command.Parameters(0).Value = CType(ValueDate,Date)
            command.Parameters(1).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            command.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            command.Parameters(3).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            command.Parameters(4).Value = If(qCompanyID Is Nothing, CType(Global.System.DBNull.Value, Object), qCompanyID)
            command.Parameters(5).Value = CType(Actual,Integer)
            Dim returnValue As Object = ExecuteScalar(command)
            If ((returnValue Is Nothing) _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function GetRecNoByAccountCodeForIncDate(ByVal qAccountCode As String, ByVal AccDate As Date) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(9)
            command.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            command.Parameters(1).Value = CType(AccDate,Date)
            Dim returnValue As Object = ExecuteScalar(command)
            If ((returnValue Is Nothing) _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.UnitTrnDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    Partial Public Class UnitOrderTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "UnitOrder"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[UnitOrder] WHERE (([qOrderID] = @Original_qOrderID))", New String() {}, New String() {"qOrderID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[UnitOrder] ([qOrderID], [TradeDate], [ValueDate], [qTrnCode], [qFundCod"& _ 
                "e], [qAccountCode], [qAgentCode], [qPlanCode], [qChargecode], [qCampaignCode], [ExpSettleD"& _ 
                "ate], [ActSettleDate], [SettleMethod], [SettleFlag], [BankAccountNo], [SettleReconKey], [O"& _ 
                "rderUnits], [OrderPrice], [GrossProceed], [UPFrCharRate], [UPFrCharAmt], [GSTAmount], [Bas"& _ 
                "eCommRate], [BaseCommAmt], [BankChargesAmt], [CpgUpFrAmt], [CpgCommAmt], [UpfrontRebate], "& _ 
                "[CommAdj], [NetProceed], [Status], [ThirdPartyRefId], [EPFTransactionCode], [ReleaseContro"& _ 
                "l], [Remarks], [BreachFlag], [BreachDesc], [ApprovalRemarks], [FullRedemption], [LastCance"& _ 
                "lBy], [LastCancelDate], [LastKeyInBy], [LastKeyInDate], [LastApprovedBy], [LastApprovedDat"& _ 
                "e]) VALUES (@qOrderID, @TradeDate, @ValueDate, @qTrnCode, @qFundCode, @qAccountCode, @qAge"& _ 
                "ntCode, @qPlanCode, @qChargecode, @qCampaignCode, @ExpSettleDate, @ActSettleDate, @SettleM"& _ 
                "ethod, @SettleFlag, @BankAccountNo, @SettleReconKey, @OrderUnits, @OrderPrice, @GrossProce"& _ 
                "ed, @UPFrCharRate, @UPFrCharAmt, @GSTAmount, @BaseCommRate, @BaseCommAmt, @BankChargesAmt,"& _ 
                " @CpgUpFrAmt, @CpgCommAmt, @UpfrontRebate, @CommAdj, @NetProceed, @Status, @ThirdPartyRefI"& _ 
                "d, @EPFTransactionCode, @ReleaseControl, @Remarks, @BreachFlag, @BreachDesc, @ApprovalRema"& _ 
                "rks, @FullRedemption, @LastCancelBy, @LastCancelDate, @LastKeyInBy, @LastKeyInDate, @LastA"& _ 
                "pprovedBy, @LastApprovedDate)", New String() {"qOrderID", "TradeDate", "ValueDate", "qTrnCode", "qFundCode", "qAccountCode", "qAgentCode", "qPlanCode", "qChargecode", "qCampaignCode", "ExpSettleDate", "ActSettleDate", "SettleMethod", "SettleFlag", "BankAccountNo", "SettleReconKey", "OrderUnits", "OrderPrice", "GrossProceed", "UPFrCharRate", "UPFrCharAmt", "GSTAmount", "BaseCommRate", "BaseCommAmt", "BankChargesAmt", "CpgUpFrAmt", "CpgCommAmt", "UpfrontRebate", "CommAdj", "NetProceed", "Status", "ThirdPartyRefId", "EPFTransactionCode", "ReleaseControl", "Remarks", "BreachFlag", "BreachDesc", "ApprovalRemarks", "FullRedemption", "LastCancelBy", "LastCancelDate", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[UnitOrder] SET [qOrderID] = @qOrderID, [TradeDate] = @TradeDate, [ValueDate]"& _ 
                " = @ValueDate, [qTrnCode] = @qTrnCode, [qFundCode] = @qFundCode, [qAccountCode] = @qAccoun"& _ 
                "tCode, [qAgentCode] = @qAgentCode, [qPlanCode] = @qPlanCode, [qChargecode] = @qChargecode,"& _ 
                " [qCampaignCode] = @qCampaignCode, [ExpSettleDate] = @ExpSettleDate, [ActSettleDate] = @Ac"& _ 
                "tSettleDate, [SettleMethod] = @SettleMethod, [SettleFlag] = @SettleFlag, [BankAccountNo] ="& _ 
                " @BankAccountNo, [SettleReconKey] = @SettleReconKey, [OrderUnits] = @OrderUnits, [OrderPri"& _ 
                "ce] = @OrderPrice, [GrossProceed] = @GrossProceed, [UPFrCharRate] = @UPFrCharRate, [UPFrCh"& _ 
                "arAmt] = @UPFrCharAmt, [GSTAmount] = @GSTAmount, [BaseCommRate] = @BaseCommRate, [BaseComm"& _ 
                "Amt] = @BaseCommAmt, [BankChargesAmt] = @BankChargesAmt, [CpgUpFrAmt] = @CpgUpFrAmt, [CpgC"& _ 
                "ommAmt] = @CpgCommAmt, [UpfrontRebate] = @UpfrontRebate, [CommAdj] = @CommAdj, [NetProceed"& _ 
                "] = @NetProceed, [Status] = @Status, [ThirdPartyRefId] = @ThirdPartyRefId, [EPFTransaction"& _ 
                "Code] = @EPFTransactionCode, [ReleaseControl] = @ReleaseControl, [Remarks] = @Remarks, [Br"& _ 
                "eachFlag] = @BreachFlag, [BreachDesc] = @BreachDesc, [ApprovalRemarks] = @ApprovalRemarks,"& _ 
                " [FullRedemption] = @FullRedemption, [LastCancelBy] = @LastCancelBy, [LastCancelDate] = @L"& _ 
                "astCancelDate, [LastKeyInBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [LastApprov"& _ 
                "edBy] = @LastApprovedBy, [LastApprovedDate] = @LastApprovedDate WHERE (([qOrderID] = @Orig"& _ 
                "inal_qOrderID))", New String() {"qOrderID", "TradeDate", "ValueDate", "qTrnCode", "qFundCode", "qAccountCode", "qAgentCode", "qPlanCode", "qChargecode", "qCampaignCode", "ExpSettleDate", "ActSettleDate", "SettleMethod", "SettleFlag", "BankAccountNo", "SettleReconKey", "OrderUnits", "OrderPrice", "GrossProceed", "UPFrCharRate", "UPFrCharAmt", "GSTAmount", "BaseCommRate", "BaseCommAmt", "BankChargesAmt", "CpgUpFrAmt", "CpgCommAmt", "UpfrontRebate", "CommAdj", "NetProceed", "Status", "ThirdPartyRefId", "EPFTransactionCode", "ReleaseControl", "Remarks", "BreachFlag", "BreachDesc", "ApprovalRemarks", "FullRedemption", "LastCancelBy", "LastCancelDate", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate"}, New String() {"qOrderID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(6) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (qOrderID = @qOrderID)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qOrderID", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (Status NOT IN (SELECT Item FROM dbo.fn_GetListArray(@St"& _ 
                "atus))) ORDER BY TradeDate, qOrderID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (qAccountCode LIKE @qAccountCode) AND (qFundCode LIKE @q"& _ 
                "FundCode) AND (qAgentCode LIKE @qAgentCode) AND (TradeDate = @TradeDate) AND (Status LIKE "& _ 
                "@Status) ORDER BY qOrderID"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TradeDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (qOrderID IN (SELECT Item FROM dbo.fn_GetListArray(@Orde"& _ 
                "rIDList)))"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrderIDList", Global.System.Data.SqlDbType.NVarChar, 4000))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (Status = @Status) AND (qFundCode LIKE @qFundCode) AND ("& _ 
                "ValueDate <= @ValueDate) ORDER BY ValueDate, qOrderID"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (Status = @Status) AND (ValueDate = @ValueDate) AND (qFu"& _ 
                "ndCode LIKE @qFundCode) ORDER BY qOrderID"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT * FROM dbo.UnitOrder WHERE (Status = @Status) AND (ValueDate BETWEEN @PrevValueDate"& _ 
                " AND @ValueDate)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrevValueDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetDataByOrderID(ByVal qOrderID As String) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qOrderID Is Nothing, CType(Global.System.DBNull.Value, Object), qOrderID)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataFilterOutByStatus(ByVal Status As String) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccFundAgentTradeDateStatus(ByVal qAccountCode As String, ByVal qFundCode As String, ByVal qAgentCode As String, ByVal TradeDate As Date, ByVal Status As String) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(TradeDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByOrderIDArray(ByVal OrderIDList As String) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(OrderIDList Is Nothing, CType(Global.System.DBNull.Value, Object), OrderIDList)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByStatusNFundNLessEqualValDate(ByVal Status As String, ByVal qFundCode As String, ByVal ValueDate As Date) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(ValueDate,Date)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByStatusNValueDateNFundCode(ByVal Status As String, ByVal ValueDate As Date, ByVal qFundCode As String) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByStatusNValueDateRange(ByVal Status As String, ByVal ValueDate As Date, ByVal PrevValueDate As Date) As dsTransaction.UnitOrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(PrevValueDate,Date)
            Dim dataTable As dsTransaction.UnitOrderDataTable = New dsTransaction.UnitOrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.UnitOrderDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
    End Class
    
    Partial Public Class SwitchPadWrkTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SwitchPadWrk"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[SwitchPadWrk] WHERE (([qSwitchID] = @Original_qSwitchID))", New String() {}, New String() {"qSwitchID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[SwitchPadWrk] ([qSwitchID], [qAccountCode], [qAgentCode], [qFundFrom], "& _ 
                "[qFundTo], [ValueDate], [ValueDateTo], [AccDate], [AccDateTo], [SettleDate], [SettleDateTo"& _ 
                "], [UnitFrom], [UnitTo], [ValueFrom], [SwitchFee], [UPFrCharRate], [BaseCommRate], [FullSw"& _ 
                "itch], [status], [statusTo], [Remarks], [LastApprovedBy], [LastApprovedDate], [LastCancelB"& _ 
                "y], [LastCancelDate]) VALUES (@qSwitchID, @qAccountCode, @qAgentCode, @qFundFrom, @qFundTo"& _ 
                ", @ValueDate, @ValueDateTo, @AccDate, @AccDateTo, @SettleDate, @SettleDateTo, @UnitFrom, @"& _ 
                "UnitTo, @ValueFrom, @SwitchFee, @UPFrCharRate, @BaseCommRate, @FullSwitch, @status, @statu"& _ 
                "sTo, @Remarks, @LastApprovedBy, @LastApprovedDate, @LastCancelBy, @LastCancelDate)", New String() {"qSwitchID", "qAccountCode", "qAgentCode", "qFundFrom", "qFundTo", "ValueDate", "ValueDateTo", "AccDate", "AccDateTo", "SettleDate", "SettleDateTo", "UnitFrom", "UnitTo", "ValueFrom", "SwitchFee", "UPFrCharRate", "BaseCommRate", "FullSwitch", "status", "statusTo", "Remarks", "LastApprovedBy", "LastApprovedDate", "LastCancelBy", "LastCancelDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[SwitchPadWrk] SET [qSwitchID] = @qSwitchID, [qAccountCode] = @qAccountCode, "& _ 
                "[qAgentCode] = @qAgentCode, [qFundFrom] = @qFundFrom, [qFundTo] = @qFundTo, [ValueDate] = "& _ 
                "@ValueDate, [ValueDateTo] = @ValueDateTo, [AccDate] = @AccDate, [AccDateTo] = @AccDateTo, "& _ 
                "[SettleDate] = @SettleDate, [SettleDateTo] = @SettleDateTo, [UnitFrom] = @UnitFrom, [UnitT"& _ 
                "o] = @UnitTo, [ValueFrom] = @ValueFrom, [SwitchFee] = @SwitchFee, [UPFrCharRate] = @UPFrCh"& _ 
                "arRate, [BaseCommRate] = @BaseCommRate, [FullSwitch] = @FullSwitch, [status] = @status, [s"& _ 
                "tatusTo] = @statusTo, [Remarks] = @Remarks, [LastApprovedBy] = @LastApprovedBy, [LastAppro"& _ 
                "vedDate] = @LastApprovedDate, [LastCancelBy] = @LastCancelBy, [LastCancelDate] = @LastCanc"& _ 
                "elDate WHERE (([qSwitchID] = @Original_qSwitchID))", New String() {"qSwitchID", "qAccountCode", "qAgentCode", "qFundFrom", "qFundTo", "ValueDate", "ValueDateTo", "AccDate", "AccDateTo", "SettleDate", "SettleDateTo", "UnitFrom", "UnitTo", "ValueFrom", "SwitchFee", "UPFrCharRate", "BaseCommRate", "FullSwitch", "status", "statusTo", "Remarks", "LastApprovedBy", "LastApprovedDate", "LastCancelBy", "LastCancelDate"}, New String() {"qSwitchID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(7) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (qSwitchID = @qSwitchID)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qSwitchID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (qAccountCode LIKE @qAccountCode) AND (qFundFrom LIKE"& _ 
                " @qFundFrom) AND (qFundTo LIKE @qFundTo) AND (AccDate = @AccDate) AND (status LIKE @status"& _ 
                ") ORDER BY qSwitchID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundTo", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (AccDate = @AccDate) AND (status NOT IN (SELECT Item "& _ 
                "FROM dbo.fn_GetListArray(@status))) ORDER BY qSwitchID"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (status NOT IN (SELECT Item FROM dbo.fn_GetListArray("& _ 
                "@status))) ORDER BY AccDate, qSwitchID"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (status IN (SELECT Item FROM dbo.fn_GetListArray(@sta"& _ 
                "tus))) ORDER BY AccDate, qSwitchID"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE ((status = @status) AND (AccDate <= @AccDate)) OR ((s"& _ 
                "tatusTo = @status) AND (AccDateTo <= @AccDate)) ORDER BY AccDate, qSwitchID"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (status = @status) AND (AccDate = @AccDate) AND (qFun"& _ 
                "dFrom LIKE @qFundCode) ORDER BY qSwitchID"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT * FROM dbo.SwitchPadWrk WHERE (qSwitchID IN (SELECT Item FROM dbo.fn_GetListArray(@"& _ 
                "SwitchIDList)))"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SwitchIDList", Global.System.Data.SqlDbType.NVarChar, 4000))
        End Sub
        
        Public Overloads Overridable Function GetDataBySwitchID(ByVal qSwitchID As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qSwitchID Is Nothing, CType(Global.System.DBNull.Value, Object), qSwitchID)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccountFundFromToAccDateStatus(ByVal qAccountCode As String, ByVal qFundFrom As String, ByVal qFundTo As String, ByVal AccDate As Date, ByVal status As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundFrom Is Nothing, CType(Global.System.DBNull.Value, Object), qFundFrom)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundTo Is Nothing, CType(Global.System.DBNull.Value, Object), qFundTo)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccDateXinStatus(ByVal AccDate As Date, ByVal status As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataNotinStatus(ByVal status As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByStatus(ByVal status As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataBy2AccDate2Status(ByVal status As String, ByVal AccDate As Date) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByStatusNAccDateNFund(ByVal status As String, ByVal AccDate As Date, ByVal qFundCode As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataBySwitchIDArray(ByVal SwitchIDList As String) As dsTransaction.SwitchPadWrkDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(SwitchIDList Is Nothing, CType(Global.System.DBNull.Value, Object), SwitchIDList)
            Dim dataTable As dsTransaction.SwitchPadWrkDataTable = New dsTransaction.SwitchPadWrkDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.SwitchPadWrkDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
    End Class
    
    Partial Public Class SwitchPadWrkViewTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SwitchPadWrkView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.SwitchPadWrkView WHERE (qAccountCode LIKE @qAccountCode) AND (qFundFrom "& _ 
                "LIKE @qFundFrom) AND (qFundTo LIKE @qFundTo) AND (AccDate = @AccDate) ORDER BY qSwitchID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundTo", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.SwitchPadWrkView WHERE (qAccountCode LIKE @qAccountCode) AND (qFundFrom "& _ 
                "LIKE @qFundFrom) AND (qFundTo LIKE @qFundTo) AND (AccDate = @AccDate) AND (status LIKE @st"& _ 
                "atus) ORDER BY qSwitchID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundTo", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetSwitchpadViewByAccFundtoFromAccdate(ByVal qAccountCode As String, ByVal qFundFrom As String, ByVal qFundTo As String, ByVal AccDate As Date) As dsTransaction.SwitchPadWrkViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundFrom Is Nothing, CType(Global.System.DBNull.Value, Object), qFundFrom)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundTo Is Nothing, CType(Global.System.DBNull.Value, Object), qFundTo)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccDate,Date)
            Dim dataTable As dsTransaction.SwitchPadWrkViewDataTable = New dsTransaction.SwitchPadWrkViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByFundtoFromAccdateStatus(ByVal qAccountCode As String, ByVal qFundFrom As String, ByVal qFundTo As String, ByVal AccDate As Date, ByVal status As String) As dsTransaction.SwitchPadWrkViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundFrom Is Nothing, CType(Global.System.DBNull.Value, Object), qFundFrom)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundTo Is Nothing, CType(Global.System.DBNull.Value, Object), qFundTo)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.SwitchPadWrkViewDataTable = New dsTransaction.SwitchPadWrkViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class TransferPadTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TransferPad"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[TransferPad] WHERE (([qTranID] = @Original_qTranID))", New String() {}, New String() {"qTranID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[TransferPad] ([qTranID], [qFundCode], [AccountFrom], [AgentFrom], [Acco"& _ 
                "untTo], [AgentTo], [ValueDate], [AccDate], [Units], [Value], [TransferFee], [FullTransfer]"& _ 
                ", [ExcludeCost], [status], [Remarks], [LastApprovedBy], [LastApprovedDate], [LastCancelBy]"& _ 
                ", [LastCancelDate]) VALUES (@qTranID, @qFundCode, @AccountFrom, @AgentFrom, @AccountTo, @A"& _ 
                "gentTo, @ValueDate, @AccDate, @Units, @Value, @TransferFee, @FullTransfer, @ExcludeCost, @"& _ 
                "status, @Remarks, @LastApprovedBy, @LastApprovedDate, @LastCancelBy, @LastCancelDate)", New String() {"qTranID", "qFundCode", "AccountFrom", "AgentFrom", "AccountTo", "AgentTo", "ValueDate", "AccDate", "Units", "Value", "TransferFee", "FullTransfer", "ExcludeCost", "status", "Remarks", "LastApprovedBy", "LastApprovedDate", "LastCancelBy", "LastCancelDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[TransferPad] SET [qTranID] = @qTranID, [qFundCode] = @qFundCode, [AccountFro"& _ 
                "m] = @AccountFrom, [AgentFrom] = @AgentFrom, [AccountTo] = @AccountTo, [AgentTo] = @AgentT"& _ 
                "o, [ValueDate] = @ValueDate, [AccDate] = @AccDate, [Units] = @Units, [Value] = @Value, [Tr"& _ 
                "ansferFee] = @TransferFee, [FullTransfer] = @FullTransfer, [ExcludeCost] = @ExcludeCost, ["& _ 
                "status] = @status, [Remarks] = @Remarks, [LastApprovedBy] = @LastApprovedBy, [LastApproved"& _ 
                "Date] = @LastApprovedDate, [LastCancelBy] = @LastCancelBy, [LastCancelDate] = @LastCancelD"& _ 
                "ate WHERE (([qTranID] = @Original_qTranID))", New String() {"qTranID", "qFundCode", "AccountFrom", "AgentFrom", "AccountTo", "AgentTo", "ValueDate", "AccDate", "Units", "Value", "TransferFee", "FullTransfer", "ExcludeCost", "status", "Remarks", "LastApprovedBy", "LastApprovedDate", "LastCancelBy", "LastCancelDate"}, New String() {"qTranID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(7) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.TransferPad"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.TransferPad WHERE (AccDate = @AccDate) AND (status = @status) ORDER BY q"& _ 
                "TranID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.TransferPad WHERE (AccDate = @AccDate) AND (status <> @status) ORDER BY "& _ 
                "qTranID"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM dbo.TransferPad WHERE (qFundCode LIKE @qFundCode) AND (AccountFrom LIKE @Acc"& _ 
                "ountFrom) AND (AgentFrom LIKE @AgentFrom) AND (AccDate = @AccDate) AND (status LIKE @statu"& _ 
                "s) ORDER BY qTranID"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccountFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AgentFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT * FROM dbo.TransferPad WHERE (status = @status) ORDER BY AccDate, qTranID"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT * FROM dbo.TransferPad WHERE (qTranID = @qTranID)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTranID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT * FROM dbo.TransferPad WHERE (qTranID IN (SELECT Item FROM dbo.fn_GetListArray(@Tra"& _ 
                "nIDList)))"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TranIDList", Global.System.Data.SqlDbType.NVarChar, 4000))
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT * FROM dbo.TransferPad WHERE (AccDate = @AccDate) AND (status = @status) AND (qFund"& _ 
                "Code LIKE @qFundCode) ORDER BY qTranID"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetData() As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccDatenStatus(ByVal AccDate As Date, ByVal status As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccDateXStatus(ByVal AccDate As Date, ByVal status As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByFundAccountAgentAccDateStatus(ByVal qFundCode As String, ByVal AccountFrom As String, ByVal AgentFrom As String, ByVal AccDate As Date, ByVal status As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(AccountFrom Is Nothing, CType(Global.System.DBNull.Value, Object), AccountFrom)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(AgentFrom Is Nothing, CType(Global.System.DBNull.Value, Object), AgentFrom)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByStatus(ByVal status As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByTranID(ByVal qTranID As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qTranID Is Nothing, CType(Global.System.DBNull.Value, Object), qTranID)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByqTranIDArray(ByVal TranIDList As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(TranIDList Is Nothing, CType(Global.System.DBNull.Value, Object), TranIDList)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByAccDateNStatusNFund(ByVal AccDate As Date, ByVal status As String, ByVal qFundCode As String) As dsTransaction.TransferPadDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.TransferPadDataTable = New dsTransaction.TransferPadDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.TransferPadDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
    End Class
    
    Partial Public Class TransferPadViewTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TransferPadView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.TransferPadView WHERE (qFundCode LIKE @qFundCode) AND (AccountFrom LIKE "& _ 
                "@AccountFrom) AND (AgentFrom LIKE @AgentFrom) AND (AccDate = @AccDate) AND (status LIKE @s"& _ 
                "tatus) ORDER BY qTranID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccountFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AgentFrom", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetDataByFundAccountAgentAccdateStatus(ByVal qFundCode As String, ByVal AccountFrom As String, ByVal AgentFrom As String, ByVal AccDate As Date, ByVal status As String) As dsTransaction.TransferPadViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(AccountFrom Is Nothing, CType(Global.System.DBNull.Value, Object), AccountFrom)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(AgentFrom Is Nothing, CType(Global.System.DBNull.Value, Object), AgentFrom)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(status Is Nothing, CType(Global.System.DBNull.Value, Object), status)
            Dim dataTable As dsTransaction.TransferPadViewDataTable = New dsTransaction.TransferPadViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class UnitPricesTrnTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "UnitPricesTrn"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[UnitPricesTrn] WHERE (([qFundCode] = @Original_qFundCode) AND ([ValueDa"& _ 
                "te] = @Original_ValueDate))", New String() {}, New String() {"qFundCode", "ValueDate"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[UnitPricesTrn] ([qFundCode], [ValueDate], [BuyPrice], [RedeemPrice], [V"& _ 
                "aluePrice], [ValuePrice12D], [HWM], [GrossPerfFeePrice], [LastKeyInBy], [LastKeyInDate]) V"& _ 
                "ALUES (@qFundCode, @ValueDate, @BuyPrice, @RedeemPrice, @ValuePrice, @ValuePrice12D, @HWM,"& _ 
                " @GrossPerfFeePrice, @LastKeyInBy, @LastKeyInDate)", New String() {"qFundCode", "ValueDate", "BuyPrice", "RedeemPrice", "ValuePrice", "ValuePrice12D", "HWM", "GrossPerfFeePrice", "LastKeyInBy", "LastKeyInDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[UnitPricesTrn] SET [qFundCode] = @qFundCode, [ValueDate] = @ValueDate, [BuyP"& _ 
                "rice] = @BuyPrice, [RedeemPrice] = @RedeemPrice, [ValuePrice] = @ValuePrice, [ValuePrice12"& _ 
                "D] = @ValuePrice12D, [HWM] = @HWM, [GrossPerfFeePrice] = @GrossPerfFeePrice, [LastKeyInBy]"& _ 
                " = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate WHERE (([qFundCode] = @Original_qFundCod"& _ 
                "e) AND ([ValueDate] = @Original_ValueDate))", New String() {"qFundCode", "ValueDate", "BuyPrice", "RedeemPrice", "ValuePrice", "ValuePrice12D", "HWM", "GrossPerfFeePrice", "LastKeyInBy", "LastKeyInDate"}, New String() {"qFundCode", "ValueDate"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.UnitPricesTrn WHERE (qFundCode LIKE @qFundCode) AND (ValueDate = @ValueD"& _ 
                "ate)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.UnitPricesTrn WHERE (qFundCode LIKE @qFundCode) AND (ValueDate BETWEEN @"& _ 
                "StartDate AND @EndDate) ORDER BY qFundCode, ValueDate"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM dbo.UnitPricesTrn WHERE (ValueDate = @ValueDate)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "DELETE FROM dbo.UnitPricesTrn WHERE (ValueDate > @FromDate) AND (ValueDate <= @ToDate)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FromDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ToDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetDataByFundnValDate(ByVal qFundCode As String, ByVal ValueDate As Date) As dsTransaction.UnitPricesTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            Dim dataTable As dsTransaction.UnitPricesTrnDataTable = New dsTransaction.UnitPricesTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByFundValueDaterange(ByVal qFundCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsTransaction.UnitPricesTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(StartDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(EndDate,Date)
            Dim dataTable As dsTransaction.UnitPricesTrnDataTable = New dsTransaction.UnitPricesTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function DeleteUnitPricesTrnbyValuedate(ByVal ValueDate As Date) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(ValueDate,Date)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function DeleteUnitPricesTrnbyValueDateInterval(ByVal FromDate As Date, ByVal ToDate As Date) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            command.Parameters(0).Value = CType(FromDate,Date)
            command.Parameters(1).Value = CType(ToDate,Date)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.UnitPricesTrnDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    Partial Public Class sp_GetFundPriceTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_GetFundPrice"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetFundPrice"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetFundPriceView(ByVal ValueDate As Date, ByVal LastValueDate As Date, ByVal qFundCode As String) As dsTransaction.sp_GetFundPriceDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(LastValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.sp_GetFundPriceDataTable = New dsTransaction.sp_GetFundPriceDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class AgentTransbyCloseDateTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "AgentTransbyCloseDate"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT u.qTranID, u.qAgentCode, u.qAccountCode, a.AccountName, u.qFundCode, u.qTrnCode, u."& _ 
                "AccDate, u.ValueDate, u.TranUnits, u.TranrPrice, u.GrossProceed, u.UPFrCharRate, u.UPFrCha"& _ 
                "rAmt, u.BaseCommRate, u.BaseCommAmt, u.NetProceed, u.ReversalFlag FROM dbo.UnitTrn u LEFT "& _ 
                "JOIN dbo.AccountSdf a ON a.qAccountCode = u.qAccountCode WHERE (u.AccDate > @LastCloseDate"& _ 
                ") AND (u.AccDate <= @CloseDate) ORDER BY u.qAgentCode, u.AccDate, u.qTranID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastCloseDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetAgentTransationbyAccDaterange(ByVal LastCloseDate As Date, ByVal CloseDate As Date) As dsTransaction.AgentTransbyCloseDateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LastCloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(CloseDate,Date)
            Dim dataTable As dsTransaction.AgentTransbyCloseDateDataTable = New dsTransaction.AgentTransbyCloseDateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class sp_GetCurrentUnitnValueForRedeemptionTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_GetCurrentUnitnValueForRedeemption"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetCurrentUnitnValueForRedeemption"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StatusList", Global.System.Data.SqlDbType.NVarChar, 4000))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qOrderID", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetCurrentUnitsValueForRedeemOrder(ByVal AccDate As Date, ByVal qFundCode As String, ByVal qAccountCode As String, ByVal StatusList As String, ByVal qOrderID As String, ByVal qAgentCode As String) As dsTransaction.sp_GetCurrentUnitnValueForRedeemptionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(StatusList Is Nothing, CType(Global.System.DBNull.Value, Object), StatusList)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(qOrderID Is Nothing, CType(Global.System.DBNull.Value, Object), qOrderID)
            Me.Adapter.SelectCommand.Parameters(5).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Dim dataTable As dsTransaction.sp_GetCurrentUnitnValueForRedeemptionDataTable = New dsTransaction.sp_GetCurrentUnitnValueForRedeemptionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class sp_GetSwitchCountTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_GetSwitchCount"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetSwitchCount"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetSwitchCountbyFundCodenAccDate(ByVal qFundCode As String, ByVal AccDate As Date) As dsTransaction.sp_GetSwitchCountDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Dim dataTable As dsTransaction.sp_GetSwitchCountDataTable = New dsTransaction.sp_GetSwitchCountDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class UnitTrnReversalViewTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "UnitTrnReversalView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.UnitTrnReversalView WHERE (qTrnCode LIKE @qTrnCode) AND (AccDate BETWEEN"& _ 
                " @AccDate AND @EndDate) AND (qAccountCode LIKE @qAccountCode) AND (qAgentCode LIKE @qAgent"& _ 
                "Code) AND (qFundCode LIKE @qFundCode) ORDER BY AccDate, qTranID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetUnitTrnForReversal(ByVal qTrnCode As String, ByVal AccDate As Date, ByVal EndDate As Date, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal qFundCode As String) As dsTransaction.UnitTrnReversalViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(EndDate,Date)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(5).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.UnitTrnReversalViewDataTable = New dsTransaction.UnitTrnReversalViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class sp_ClientViewTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_ClientView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_ClientView"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetByFundAccountAgent(ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal qFundCode As String) As dsTransaction.sp_ClientViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.sp_ClientViewDataTable = New dsTransaction.sp_ClientViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class UnsettleUnitTranTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "UnsettleUnitTran"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.UnsettleUnitTran WHERE (qFundCode LIKE @qFundCode) AND (qAgentCode LIKE "& _ 
                "@qAgentCode) AND (qAccountCode LIKE @qAccountCode) AND (AccDate <= @AccDate) AND (qTrnCode"& _ 
                " LIKE @qTrnCode) ORDER BY AccDate, qTranID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
        End Sub
        
        Public Overloads Overridable Function GetUnsettleData(ByVal qFundCode As String, ByVal qAgentCode As String, ByVal qAccountCode As String, ByVal AccDate As Date, ByVal qTrnCode As String) As dsTransaction.UnsettleUnitTranDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            Dim dataTable As dsTransaction.UnsettleUnitTranDataTable = New dsTransaction.UnsettleUnitTranDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class EPF_LoadTransactionTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EPF_LoadTransaction"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.EPF_LoadTransaction"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserID", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal UserID As String) As dsTransaction.EPF_LoadTransactionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(UserID Is Nothing, CType(Global.System.DBNull.Value, Object), UserID)
            Dim dataTable As dsTransaction.EPF_LoadTransactionDataTable = New dsTransaction.EPF_LoadTransactionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class IncomeDistMethodSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "IncomeDistMethodSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[IncomeDistMethodSdf] WHERE (([qAccountCode] = @Original_qAccountCode) A"& _ 
                "ND ([qFundCode] = @Original_qFundCode))", New String() {}, New String() {"qAccountCode", "qFundCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[IncomeDistMethodSdf] ([qAccountCode], [qFundCode], [DistMethod]) VALUES"& _ 
                " (@qAccountCode, @qFundCode, @DistMethod)", New String() {"qAccountCode", "qFundCode", "DistMethod"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[IncomeDistMethodSdf] SET [qAccountCode] = @qAccountCode, [qFundCode] = @qFun"& _ 
                "dCode, [DistMethod] = @DistMethod WHERE (([qAccountCode] = @Original_qAccountCode) AND ([q"& _ 
                "FundCode] = @Original_qFundCode))", New String() {"qAccountCode", "qFundCode", "DistMethod"}, New String() {"qAccountCode", "qFundCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.IncomeDistMethodSdf WHERE (qAccountCode LIKE @qAccountCode) AND (qFundCo"& _ 
                "de LIKE @qFundCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetDataByAccountFund(ByVal qAccountCode As String, ByVal qFundCode As String) As dsTransaction.IncomeDistMethodSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.IncomeDistMethodSdfDataTable = New dsTransaction.IncomeDistMethodSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.IncomeDistMethodSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    Partial Public Class IncomeDistributionEventTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "IncomeDistributionEvent"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[IncomeDistributionEvent] WHERE (([qEventID] = @Original_qEventID))", New String() {}, New String() {"qEventID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[IncomeDistributionEvent] ([qEventID], [Description], [DistType], [DistN"& _ 
                "o], [qFundCode], [EntitlementDate], [ExDate], [PaymentDate], [ReInvestDate], [GrossDistPer"& _ 
                "Unit], [DistributionPerUnit], [TotalUnits], [TaxRate], [ReinvestAmt], [DividendEqualizatio"& _ 
                "n], [TotalDistribution], [TaxableIncome], [LocalTaxation], [ForeignTaxation], [NonAllowabl"& _ 
                "eExp], [NonTaxableInc], [NetDistAmount], [NewUnitPrice], [NAVBeforeDistribution], [WTHTaxR"& _ 
                "ate], [WTHTaxAmt], [ReinvestUnit], [WTHTaxUnit], [Status], [StatusDesc], [LastExecRecCount"& _ 
                "], [TotalRecords], [LastKeyInBy], [LastKeyInDate], [LastApprovedBy], [LastApprovedDate]) V"& _ 
                "ALUES (@qEventID, @Description, @DistType, @DistNo, @qFundCode, @EntitlementDate, @ExDate,"& _ 
                " @PaymentDate, @ReInvestDate, @GrossDistPerUnit, @DistributionPerUnit, @TotalUnits, @TaxRa"& _ 
                "te, @ReinvestAmt, @DividendEqualization, @TotalDistribution, @TaxableIncome, @LocalTaxatio"& _ 
                "n, @ForeignTaxation, @NonAllowableExp, @NonTaxableInc, @NetDistAmount, @NewUnitPrice, @NAV"& _ 
                "BeforeDistribution, @WTHTaxRate, @WTHTaxAmt, @ReinvestUnit, @WTHTaxUnit, @Status, @StatusD"& _ 
                "esc, @LastExecRecCount, @TotalRecords, @LastKeyInBy, @LastKeyInDate, @LastApprovedBy, @Las"& _ 
                "tApprovedDate)", New String() {"qEventID", "Description", "DistType", "DistNo", "qFundCode", "EntitlementDate", "ExDate", "PaymentDate", "ReInvestDate", "GrossDistPerUnit", "DistributionPerUnit", "TotalUnits", "TaxRate", "ReinvestAmt", "DividendEqualization", "TotalDistribution", "TaxableIncome", "LocalTaxation", "ForeignTaxation", "NonAllowableExp", "NonTaxableInc", "NetDistAmount", "NewUnitPrice", "NAVBeforeDistribution", "WTHTaxRate", "WTHTaxAmt", "ReinvestUnit", "WTHTaxUnit", "Status", "StatusDesc", "LastExecRecCount", "TotalRecords", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[IncomeDistributionEvent] SET [qEventID] = @qEventID, [Description] = @Descri"& _ 
                "ption, [DistType] = @DistType, [DistNo] = @DistNo, [qFundCode] = @qFundCode, [EntitlementD"& _ 
                "ate] = @EntitlementDate, [ExDate] = @ExDate, [PaymentDate] = @PaymentDate, [ReInvestDate] "& _ 
                "= @ReInvestDate, [GrossDistPerUnit] = @GrossDistPerUnit, [DistributionPerUnit] = @Distribu"& _ 
                "tionPerUnit, [TotalUnits] = @TotalUnits, [TaxRate] = @TaxRate, [ReinvestAmt] = @ReinvestAm"& _ 
                "t, [DividendEqualization] = @DividendEqualization, [TotalDistribution] = @TotalDistributio"& _ 
                "n, [TaxableIncome] = @TaxableIncome, [LocalTaxation] = @LocalTaxation, [ForeignTaxation] ="& _ 
                " @ForeignTaxation, [NonAllowableExp] = @NonAllowableExp, [NonTaxableInc] = @NonTaxableInc,"& _ 
                " [NetDistAmount] = @NetDistAmount, [NewUnitPrice] = @NewUnitPrice, [NAVBeforeDistribution]"& _ 
                " = @NAVBeforeDistribution, [WTHTaxRate] = @WTHTaxRate, [WTHTaxAmt] = @WTHTaxAmt, [Reinvest"& _ 
                "Unit] = @ReinvestUnit, [WTHTaxUnit] = @WTHTaxUnit, [Status] = @Status, [StatusDesc] = @Sta"& _ 
                "tusDesc, [LastExecRecCount] = @LastExecRecCount, [TotalRecords] = @TotalRecords, [LastKeyI"& _ 
                "nBy] = @LastKeyInBy, [LastKeyInDate] = @LastKeyInDate, [LastApprovedBy] = @LastApprovedBy,"& _ 
                " [LastApprovedDate] = @LastApprovedDate WHERE (([qEventID] = @Original_qEventID))", New String() {"qEventID", "Description", "DistType", "DistNo", "qFundCode", "EntitlementDate", "ExDate", "PaymentDate", "ReInvestDate", "GrossDistPerUnit", "DistributionPerUnit", "TotalUnits", "TaxRate", "ReinvestAmt", "DividendEqualization", "TotalDistribution", "TaxableIncome", "LocalTaxation", "ForeignTaxation", "NonAllowableExp", "NonTaxableInc", "NetDistAmount", "NewUnitPrice", "NAVBeforeDistribution", "WTHTaxRate", "WTHTaxAmt", "ReinvestUnit", "WTHTaxUnit", "Status", "StatusDesc", "LastExecRecCount", "TotalRecords", "LastKeyInBy", "LastKeyInDate", "LastApprovedBy", "LastApprovedDate"}, New String() {"qEventID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.IncomeDistributionEvent WHERE (qEventID = @qEventID)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qEventID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.IncomeDistributionEvent WHERE (CHARINDEX(CONCAT('|', qEventID, '|'), CON"& _ 
                "CAT('|', @EventIDList, '|')) > 0) ORDER BY qEventID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EventIDList", Global.System.Data.SqlDbType.NVarChar, 4000))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.IncomeDistributionEvent WHERE (ExDate = @ExDate) ORDER BY qEventID"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM dbo.IncomeDistributionEvent WHERE (ExDate = @ExDate) AND (Status = @Status) "& _ 
                "ORDER BY qEventID"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetDataByEventID(ByVal qEventID As String) As dsTransaction.IncomeDistributionEventDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qEventID Is Nothing, CType(Global.System.DBNull.Value, Object), qEventID)
            Dim dataTable As dsTransaction.IncomeDistributionEventDataTable = New dsTransaction.IncomeDistributionEventDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByEventIDArray(ByVal EventIDList As String) As dsTransaction.IncomeDistributionEventDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(EventIDList Is Nothing, CType(Global.System.DBNull.Value, Object), EventIDList)
            Dim dataTable As dsTransaction.IncomeDistributionEventDataTable = New dsTransaction.IncomeDistributionEventDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByExDate(ByVal ExDate As Date) As dsTransaction.IncomeDistributionEventDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ExDate,Date)
            Dim dataTable As dsTransaction.IncomeDistributionEventDataTable = New dsTransaction.IncomeDistributionEventDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByExDateNStatus(ByVal ExDate As Date, ByVal Status As String) As dsTransaction.IncomeDistributionEventDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ExDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Dim dataTable As dsTransaction.IncomeDistributionEventDataTable = New dsTransaction.IncomeDistributionEventDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.IncomeDistributionEventDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    Partial Public Class IncomeDistributionUnitsTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "IncomeDistributionUnits"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CAST(ISNULL(SUM(h.Units), 0) AS decimal(18,4)) AS TTLUnits, CAST(ISNULL(SUM(CASE WH"& _ 
                "EN c.DistWTHTaxFlag = 1 THEN h.Units ELSE 0 END), 0) AS decimal(18,4)) AS TTLWTHUnits FROM"& _ 
                " (SELECT u.qAccountCode, SUM(u.TranUnits) AS Units FROM dbo.UnitTrn u WHERE (u.qFundCode ="& _ 
                " @qFundCode) AND (u.AccDate <= @ExDate) GROUP BY u.qAccountCode HAVING SUM(u.TranUnits) > "& _ 
                "0) h LEFT JOIN dbo.IncomeDistMethodSdf m ON m.qAccountCode = h.qAccountCode AND m.qFundCod"& _ 
                "e = @qFundCode LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = h.qAccountCode LEFT JOIN dbo"& _ 
                ".AccountCATSdf c ON c.AccountCAT = a.AccountCAT WHERE (ISNULL(m.DistMethod, '') LIKE @Dist"& _ 
                "Method)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastMthCloseDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DistMethod", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DistPerUnit", Global.System.Data.SqlDbType.Float, 8))
        End Sub
        
        Public Overloads Overridable Function GetDistributionUnitbyFund(ByVal ExDate As Date, ByVal LastMthCloseDate As Date, ByVal qFundCode As String, ByVal DistMethod As String, ByVal DistPerUnit As Double) As dsTransaction.IncomeDistributionUnitsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ExDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(LastMthCloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(DistMethod Is Nothing, CType(Global.System.DBNull.Value, Object), DistMethod)
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(DistPerUnit,Double)
            Dim dataTable As dsTransaction.IncomeDistributionUnitsDataTable = New dsTransaction.IncomeDistributionUnitsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class spGenIncomeDistributionTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spGenIncomeDistribution"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spGenIncomeDistribution"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qEventID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GenerateIncomeDistribution(ByVal qEventID As String, ByVal UserName As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = If(qEventID Is Nothing, CType(Global.System.DBNull.Value, Object), qEventID)
            command.Parameters(1).Value = If(UserName Is Nothing, CType(Global.System.DBNull.Value, Object), UserName)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
    End Class
    
    Partial Public Class spResetIncomeDistributionTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spResetIncomeDistribution"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spResetIncomeDistribution"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qEventID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ExDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function ResetIncomeDistribution(ByVal qEventID As String, ByVal qFundCode As String, ByVal ExDate As Date, ByVal UserName As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = If(qEventID Is Nothing, CType(Global.System.DBNull.Value, Object), qEventID)
            command.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            command.Parameters(2).Value = CType(ExDate,Date)
            command.Parameters(3).Value = If(UserName Is Nothing, CType(Global.System.DBNull.Value, Object), UserName)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
    End Class
    
    Partial Public Class spIncomeDistAccUnitsDetailsTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spIncomeDistAccUnitsDetails"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spIncomeDistAccUnitsDetails"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FromDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ToDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DistMethod", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal FromDate As Date, ByVal ToDate As Date, ByVal qFundCode As String, ByVal DistMethod As String) As dsTransaction.spIncomeDistAccUnitsDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(FromDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ToDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(DistMethod Is Nothing, CType(Global.System.DBNull.Value, Object), DistMethod)
            Dim dataTable As dsTransaction.spIncomeDistAccUnitsDetailsDataTable = New dsTransaction.spIncomeDistAccUnitsDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class spEODUpdateReInvUnitTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spEODUpdateReInvUnit"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spEODUpdateReInvUnit"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReInvDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qEventID", Global.System.Data.SqlDbType.NVarChar, 19))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal ReInvDate As Date, ByVal qEventID As String, ByVal UserName As String) As dsTransaction.spEODUpdateReInvUnitDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ReInvDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qEventID Is Nothing, CType(Global.System.DBNull.Value, Object), qEventID)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(UserName Is Nothing, CType(Global.System.DBNull.Value, Object), UserName)
            Dim dataTable As dsTransaction.spEODUpdateReInvUnitDataTable = New dsTransaction.spEODUpdateReInvUnitDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class spAutoCreateMaturedFundUROrderTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spAutoCreateMaturedFundUROrder"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spAutoCreateMaturedFundUROrder"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BizDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal BizDate As Date, ByVal qCompanyID As String, ByVal UserName As String) As dsTransaction.spAutoCreateMaturedFundUROrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(BizDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qCompanyID Is Nothing, CType(Global.System.DBNull.Value, Object), qCompanyID)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(UserName Is Nothing, CType(Global.System.DBNull.Value, Object), UserName)
            Dim dataTable As dsTransaction.spAutoCreateMaturedFundUROrderDataTable = New dsTransaction.spAutoCreateMaturedFundUROrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class sp_GetAveragePriceTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_GetAveragePrice"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetAveragePrice"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LMCloseDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetAveragePricebyFundnAccountAgent(ByVal LMCloseDate As Date, ByVal AccDate As Date, ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String) As dsTransaction.sp_GetAveragePriceDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LMCloseDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Dim dataTable As dsTransaction.sp_GetAveragePriceDataTable = New dsTransaction.sp_GetAveragePriceDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class sp_RollFIFOMethodTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Public Property CommandTimeout() As Integer
            Get
                Return Me.CommandCollection(0).CommandTimeout
            End Get
            Set
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).CommandTimeout = value
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_RollFIFOMethod"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_RollFIFOMethod"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function RollFIFOMethod(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal AccDate As Date) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            command.Parameters(1).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            command.Parameters(2).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            command.Parameters(3).Value = CType(AccDate,Date)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
    End Class
    
    Partial Public Class sp_RollUnitTrnCostTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_RollUnitTrnCost"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_RollUnitTrnCost"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function RollUnitTrnCost(ByVal AccDate As Date, ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(AccDate,Date)
            command.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            command.Parameters(2).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            command.Parameters(3).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
    End Class
    
    Partial Public Class spComplianceCheckTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spComplianceCheck"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spComplianceCheck"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Amount", Global.System.Data.SqlDbType.Decimal, 9) With {.Precision = 18, .Scale = 4})
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal qTrnCode As String, ByVal ValDate As Date, ByVal Amount As Decimal) As dsTransaction.spComplianceCheckDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(ValDate,Date)
            Me.Adapter.SelectCommand.Parameters(5).Value = CType(Amount,Decimal)
            Dim dataTable As dsTransaction.spComplianceCheckDataTable = New dsTransaction.spComplianceCheckDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class sp_GetApprovalScreenViewTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_GetApprovalScreenView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetApprovalScreenView"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BreachFlag", Global.System.Data.SqlDbType.Int, 4))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Status As String, ByVal BreachFlag As Integer) As dsTransaction.sp_GetApprovalScreenViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(StartDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(EndDate,Date)
            Me.Adapter.SelectCommand.Parameters(5).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Me.Adapter.SelectCommand.Parameters(6).Value = CType(BreachFlag,Integer)
            Dim dataTable As dsTransaction.sp_GetApprovalScreenViewDataTable = New dsTransaction.sp_GetApprovalScreenViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class TransactionCodeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "TransactionCodeSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[TransactionCodeSdf] WHERE (([qTrnCode] = @Original_qTrnCode))", New String() {}, New String() {"qTrnCode"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[TransactionCodeSdf] ([qTrnCode], [TrnDesc], [EPFTrnCode], [EPFTrnCodeRe"& _ 
                "v], [RunNoPrefix], [LastKeyInDate], [LastKeyInBy]) VALUES (@qTrnCode, @TrnDesc, @EPFTrnCod"& _ 
                "e, @EPFTrnCodeRev, @RunNoPrefix, @LastKeyInDate, @LastKeyInBy)", New String() {"qTrnCode", "TrnDesc", "EPFTrnCode", "EPFTrnCodeRev", "RunNoPrefix", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[TransactionCodeSdf] SET [qTrnCode] = @qTrnCode, [TrnDesc] = @TrnDesc, [EPFTr"& _ 
                "nCode] = @EPFTrnCode, [EPFTrnCodeRev] = @EPFTrnCodeRev, [RunNoPrefix] = @RunNoPrefix, [Las"& _ 
                "tKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHERE (([qTrnCode] = @Original_"& _ 
                "qTrnCode))", New String() {"qTrnCode", "TrnDesc", "EPFTrnCode", "EPFTrnCodeRev", "RunNoPrefix", "LastKeyInDate", "LastKeyInBy"}, New String() {"qTrnCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.TransactionCodeSdf WHERE (qTrnCode LIKE @qTrnCode) ORDER BY qTrnCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
        End Sub
        
        Public Overloads Overridable Function GetDataByTrnCode(ByVal qTrnCode As String) As dsTransaction.TransactionCodeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            Dim dataTable As dsTransaction.TransactionCodeSdfDataTable = New dsTransaction.TransactionCodeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.TransactionCodeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    Partial Public Class GetEPFTrnCodeTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "GetEPFTrnCode"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.GetEPFTrnCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReversalFlag", Global.System.Data.SqlDbType.Int, 4))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal qTrnCode As String, ByVal ReversalFlag As Integer) As dsTransaction.GetEPFTrnCodeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ReversalFlag,Integer)
            Dim dataTable As dsTransaction.GetEPFTrnCodeDataTable = New dsTransaction.GetEPFTrnCodeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class pUnitOrderViewTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "pUnitOrderView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.pUnitOrderView WHERE (qFundCode LIKE @qFundCode) AND (qAccountCode LIKE "& _ 
                "@qAccountCode) AND (qAgentCode LIKE @qAgentCode) AND (TradeDate BETWEEN @StartDate AND @En"& _ 
                "dDate) ORDER BY TradeDate, qOrderID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAgentCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetDataByAccAgentFundNDate(ByVal qFundCode As String, ByVal qAccountCode As String, ByVal qAgentCode As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsTransaction.pUnitOrderViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qAccountCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAccountCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qAgentCode Is Nothing, CType(Global.System.DBNull.Value, Object), qAgentCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(StartDate,Date)
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(EndDate,Date)
            Dim dataTable As dsTransaction.pUnitOrderViewDataTable = New dsTransaction.pUnitOrderViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class pvUnitOrderDetailsTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "pvUnitOrderDetails"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.pvUnitOrderDetails WHERE (ValueDate = @ValueDate) AND (qFundCode LIKE @q"& _ 
                "FundCode) AND (Status <> @Status) ORDER BY qOrderID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 50))
        End Sub
        
        Public Overloads Overridable Function GetDataByValueDateNFilterOutStatus(ByVal ValueDate As Date, ByVal qFundCode As String, ByVal Status As String) As dsTransaction.pvUnitOrderDetailsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(Status Is Nothing, CType(Global.System.DBNull.Value, Object), Status)
            Dim dataTable As dsTransaction.pvUnitOrderDetailsDataTable = New dsTransaction.pvUnitOrderDetailsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class pGetCrCnSumbyValueDateTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "pGetCrCnSumbyValueDate"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.pGetCrCnSumbyValueDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundUniverse", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function Fill(ByVal dataTable As dsTransaction.pGetCrCnSumbyValueDateDataTable, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FundUniverse As String, ByVal qFundCode As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(StartDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(EndDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(FundUniverse Is Nothing, CType(Global.System.DBNull.Value, Object), FundUniverse)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
    End Class
    
    Partial Public Class spGetReUnitisationTranIDTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spGetReUnitisationTranID"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spGetReUnitisationTranID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal qFundCode As String, ByVal AccDate As Date) As dsTransaction.spGetReUnitisationTranIDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Dim dataTable As dsTransaction.spGetReUnitisationTranIDDataTable = New dsTransaction.spGetReUnitisationTranIDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class spGenPerfFeeEqualisationTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spGenPerfFeeEqualisation"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spGenPerfFeeEqualisation"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qMasterID", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OvrFundHWM", Global.System.Data.SqlDbType.Float, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OvrGrossPerfFeePrice", Global.System.Data.SqlDbType.Float, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NAVPrice", Global.System.Data.SqlDbType.Float, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RedeemFlag", Global.System.Data.SqlDbType.Int, 4))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RedeemID", Global.System.Data.SqlDbType.NVarChar, 19))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal ValDate As Date, ByVal AccDate As Date, ByVal qFundCode As String, ByVal qMasterID As String, ByVal UserName As String, ByVal qCompanyID As String, ByVal OvrFundHWM As Double, ByVal OvrGrossPerfFeePrice As Double, ByVal NAVPrice As Double, ByVal RedeemFlag As Integer, ByVal RedeemID As String) As dsTransaction.spGenPerfFeeEqualisationDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ValDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(AccDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(qMasterID Is Nothing, CType(Global.System.DBNull.Value, Object), qMasterID)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(UserName Is Nothing, CType(Global.System.DBNull.Value, Object), UserName)
            Me.Adapter.SelectCommand.Parameters(5).Value = If(qCompanyID Is Nothing, CType(Global.System.DBNull.Value, Object), qCompanyID)
            Me.Adapter.SelectCommand.Parameters(6).Value = CType(OvrFundHWM,Double)
            Me.Adapter.SelectCommand.Parameters(7).Value = CType(OvrGrossPerfFeePrice,Double)
            Me.Adapter.SelectCommand.Parameters(8).Value = CType(NAVPrice,Double)
            Me.Adapter.SelectCommand.Parameters(9).Value = CType(RedeemFlag,Integer)
            Me.Adapter.SelectCommand.Parameters(10).Value = If(RedeemID Is Nothing, CType(Global.System.DBNull.Value, Object), RedeemID)
            Dim dataTable As dsTransaction.spGenPerfFeeEqualisationDataTable = New dsTransaction.spGenPerfFeeEqualisationDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class spUpPerfFeeEqualisationTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spUpPerfFeeEqualisation"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spUpPerfFeeEqualisation"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qMasterID", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserName", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 5))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal ValDate As Date, ByVal qFundCode As String, ByVal qMasterID As String, ByVal UserName As String, ByVal qCompanyID As String) As dsTransaction.spUpPerfFeeEqualisationDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ValDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Me.Adapter.SelectCommand.Parameters(2).Value = If(qMasterID Is Nothing, CType(Global.System.DBNull.Value, Object), qMasterID)
            Me.Adapter.SelectCommand.Parameters(3).Value = If(UserName Is Nothing, CType(Global.System.DBNull.Value, Object), UserName)
            Me.Adapter.SelectCommand.Parameters(4).Value = If(qCompanyID Is Nothing, CType(Global.System.DBNull.Value, Object), qCompanyID)
            Dim dataTable As dsTransaction.spUpPerfFeeEqualisationDataTable = New dsTransaction.spUpPerfFeeEqualisationDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class pvPerfFeeEqualisationTrnTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "pvPerfFeeEqualisationTrn"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.pvPerfFeeEqualisationTrn WHERE (ValueDate = @ValueDate) AND (qFundCode ="& _ 
                " @qFundCode) ORDER BY qAccountCode, qEventID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
        End Sub
        
        Public Overloads Overridable Function GetData(ByVal ValueDate As Date, ByVal qFundCode As String) As dsTransaction.pvPerfFeeEqualisationTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            Dim dataTable As dsTransaction.pvPerfFeeEqualisationTrnDataTable = New dsTransaction.pvPerfFeeEqualisationTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Public Class PerfFeeEqualisationTrnTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PerfFeeEqualisationTrn"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[PerfFeeEqualisationTrn] WHERE (([qEventID] = @Original_qEventID))", New String() {}, New String() {"qEventID"})
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[PerfFeeEqualisationTrn] ([qEventID], [ValueDate], [AccDate], [qMasterID"& _ 
                "], [qAccountCode], [qAgentCode], [qFundCode], [Units], [AccountHWM], [FundHWM], [NAVPrice]"& _ 
                ", [GrossPerfFeePrice], [PerfFeeRate], [HurdleRate], [PerfFeePayable], [HurdlePrice], [Equa"& _ 
                "lCreditIssue], [EqualCreditLoss], [ContRedemption], [TrueValuePerShare], [EqualCreditAmt],"& _ 
                " [EqualCreditUnit], [ContRedeemAmt], [ContRedeemUnit], [RedeemFlag], [UploadFlag], [KeyInB"& _ 
                "y], [KeyInDate], [RedeemTrnID], [PerfFeePayableAmt]) VALUES (@qEventID, @ValueDate, @AccDa"& _ 
                "te, @qMasterID, @qAccountCode, @qAgentCode, @qFundCode, @Units, @AccountHWM, @FundHWM, @NA"& _ 
                "VPrice, @GrossPerfFeePrice, @PerfFeeRate, @HurdleRate, @PerfFeePayable, @HurdlePrice, @Equ"& _ 
                "alCreditIssue, @EqualCreditLoss, @ContRedemption, @TrueValuePerShare, @EqualCreditAmt, @Eq"& _ 
                "ualCreditUnit, @ContRedeemAmt, @ContRedeemUnit, @RedeemFlag, @UploadFlag, @KeyInBy, @KeyIn"& _ 
                "Date, @RedeemTrnID, @PerfFeePayableAmt)", New String() {"qEventID", "ValueDate", "AccDate", "qMasterID", "qAccountCode", "qAgentCode", "qFundCode", "Units", "AccountHWM", "FundHWM", "NAVPrice", "GrossPerfFeePrice", "PerfFeeRate", "HurdleRate", "PerfFeePayable", "HurdlePrice", "EqualCreditIssue", "EqualCreditLoss", "ContRedemption", "TrueValuePerShare", "EqualCreditAmt", "EqualCreditUnit", "ContRedeemAmt", "ContRedeemUnit", "RedeemFlag", "UploadFlag", "KeyInBy", "KeyInDate", "RedeemTrnID", "PerfFeePayableAmt"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[PerfFeeEqualisationTrn] SET [qEventID] = @qEventID, [ValueDate] = @ValueDate"& _ 
                ", [AccDate] = @AccDate, [qMasterID] = @qMasterID, [qAccountCode] = @qAccountCode, [qAgentC"& _ 
                "ode] = @qAgentCode, [qFundCode] = @qFundCode, [Units] = @Units, [AccountHWM] = @AccountHWM"& _ 
                ", [FundHWM] = @FundHWM, [NAVPrice] = @NAVPrice, [GrossPerfFeePrice] = @GrossPerfFeePrice, "& _ 
                "[PerfFeeRate] = @PerfFeeRate, [HurdleRate] = @HurdleRate, [PerfFeePayable] = @PerfFeePayab"& _ 
                "le, [HurdlePrice] = @HurdlePrice, [EqualCreditIssue] = @EqualCreditIssue, [EqualCreditLoss"& _ 
                "] = @EqualCreditLoss, [ContRedemption] = @ContRedemption, [TrueValuePerShare] = @TrueValue"& _ 
                "PerShare, [EqualCreditAmt] = @EqualCreditAmt, [EqualCreditUnit] = @EqualCreditUnit, [ContR"& _ 
                "edeemAmt] = @ContRedeemAmt, [ContRedeemUnit] = @ContRedeemUnit, [RedeemFlag] = @RedeemFlag"& _ 
                ", [UploadFlag] = @UploadFlag, [KeyInBy] = @KeyInBy, [KeyInDate] = @KeyInDate, [RedeemTrnID"& _ 
                "] = @RedeemTrnID, [PerfFeePayableAmt] = @PerfFeePayableAmt WHERE (([qEventID] = @Original_"& _ 
                "qEventID))", New String() {"qEventID", "ValueDate", "AccDate", "qMasterID", "qAccountCode", "qAgentCode", "qFundCode", "Units", "AccountHWM", "FundHWM", "NAVPrice", "GrossPerfFeePrice", "PerfFeeRate", "HurdleRate", "PerfFeePayable", "HurdlePrice", "EqualCreditIssue", "EqualCreditLoss", "ContRedemption", "TrueValuePerShare", "EqualCreditAmt", "EqualCreditUnit", "ContRedeemAmt", "ContRedeemUnit", "RedeemFlag", "UploadFlag", "KeyInBy", "KeyInDate", "RedeemTrnID", "PerfFeePayableAmt"}, New String() {"qEventID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.PerfFeeEqualisationTrn WHERE (qEventID = @qEventID)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qEventID", Global.System.Data.SqlDbType.NVarChar, 19))
        End Sub
        
        Public Overloads Overridable Function GetDataByEventID(ByVal qEventID As String) As dsTransaction.PerfFeeEqualisationTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = If(qEventID Is Nothing, CType(Global.System.DBNull.Value, Object), qEventID)
            Dim dataTable As dsTransaction.PerfFeeEqualisationTrnDataTable = New dsTransaction.PerfFeeEqualisationTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsTransaction.PerfFeeEqualisationTrnDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
    End Class
    
    Partial Public Class sp_GetAccHWMTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_GetAccHWM"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetAccHWM"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccDate", Global.System.Data.SqlDbType.DateTime, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qFundCode", Global.System.Data.SqlDbType.NVarChar, 15))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qTrnCode", Global.System.Data.SqlDbType.NVarChar, 5))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qMasterID", Global.System.Data.SqlDbType.NVarChar, 50))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TranPrice", Global.System.Data.SqlDbType.Float, 8))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Units", Global.System.Data.SqlDbType.Float, 8))
        End Sub
        
        Public Overloads Overridable Function GetAccHWM(ByVal AccDate As Date, ByVal qFundCode As String, ByVal qTrnCode As String, ByVal qMasterID As String, ByVal TranPrice As Double, ByVal Units As Double) As Object
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(AccDate,Date)
            command.Parameters(1).Value = If(qFundCode Is Nothing, CType(Global.System.DBNull.Value, Object), qFundCode)
            command.Parameters(2).Value = If(qTrnCode Is Nothing, CType(Global.System.DBNull.Value, Object), qTrnCode)
            command.Parameters(3).Value = If(qMasterID Is Nothing, CType(Global.System.DBNull.Value, Object), qMasterID)
            command.Parameters(4).Value = CType(TranPrice,Double)
            command.Parameters(5).Value = CType(Units,Double)
            Dim returnValue As Object = ExecuteScalar(command)
            If ((returnValue Is Nothing) _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
    End Class
    
End Namespace
