Option Strict Off
Option Explicit On

' The DSOnePortfolio TableAdapters other than BoAAAUPricingTrnTableAdapter, with the queries ClassTransaction calls.

Namespace DSOnePortfolioTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[BoAAAUPricingInputTrn] ([qFundCode], [qValDate], [FlagUnitBon"& _ 
                "us], [FlagUnitOnly], [UnitsBonus], [UnitsCreated], [UnitsReInvest], [UnitsRedeem"& _ 
                "], [DollarBonus], [DollarCreated], [DollarRedeem], [DollarReinvest], [KeyInDate]"& _ 
                ", [KeyInBy]) VALUES (@qFundCode, @qValDate, @FlagUnitBonus, @FlagUnitOnly, @Unit"& _ 
                "sBonus, @UnitsCreated, @UnitsReInvest, @UnitsRedeem, @DollarBonus, @DollarCreate"& _ 
                "d, @DollarRedeem, @DollarReinvest, @KeyInDate, @KeyInBy)", New String() {"qFundCode", "qValDate", "FlagUnitBonus", "FlagUnitOnly", "UnitsBonus", "UnitsCreated", "UnitsReInvest", "UnitsRedeem", "DollarBonus", "DollarCreated", "DollarRedeem", "DollarReinvest", "KeyInDate", "KeyInBy"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[BoAAAUPricingInputTrn] SET [qFundCode] = @qFundCode, [qValDate] = "& _ 
                "@qValDate, [FlagUnitBonus] = @FlagUnitBonus, [FlagUnitOnly] = @FlagUnitOnly, [Un"& _ 
                "itsBonus] = @UnitsBonus, [UnitsCreated] = @UnitsCreated, [UnitsReInvest] = @Unit"& _ 
                "sReInvest, [UnitsRedeem] = @UnitsRedeem, [DollarBonus] = @DollarBonus, [DollarCr"& _ 
                "eated] = @DollarCreated, [DollarRedeem] = @DollarRedeem, [DollarReinvest] = @Dol"& _ 
                "larReinvest, [KeyInDate] = @KeyInDate, [KeyInBy] = @KeyInBy WHERE ([qFundCode] ="& _ 
                " @Original_qFundCode AND [qValDate] = @Original_qValDate)", New String() {"qFundCode", "qValDate", "FlagUnitBonus", "FlagUnitOnly", "UnitsBonus", "UnitsCreated", "UnitsReInvest", "UnitsRedeem", "DollarBonus", "DollarCreated", "DollarRedeem", "DollarReinvest", "KeyInDate", "KeyInBy"}, New String() {"qFundCode", "qValDate"})
        End Sub
        
        Protected Overrides Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.OnePortConnectionString
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM BoAAAUPricingInputTrn WHERE (qFundCode = @FundCode) AND (qValDate "& _ 
                "= @ValueDate)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 0, "qValDate"))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM BoAAAUPricingInputTrn WHERE (qValDate = @ValueDate) AND (qFundCode = @FundCode)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 0, "qValDate"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
        End Sub
        
        Public Overloads Overridable Function DeleteByFundNDate(ByVal ValueDate As Date, ByVal FundCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(ValueDate,Date)
            command.Parameters(1).Value = CType(FundCode,String)
            Return ExecuteNonQuery(command)
        End Function
        
        Public Overloads Overridable Function GetDataByFundNDate(ByVal FundCode As String, ByVal ValueDate As Date) As DSOnePortfolio.BoAAAUPricingInputTrnDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (FundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(FundCode,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            Dim dataTable As DSOnePortfolio.BoAAAUPricingInputTrnDataTable = New DSOnePortfolio.BoAAAUPricingInputTrnDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As DSOnePortfolio.BoAAAUPricingInputTrnDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnSettleDateTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[BoAAAUPricingInputTrnSettleDate] ([qFundCode], [qValDate], [S"& _ 
                "ettleDate], [FlagUnitBonus], [FlagUnitOnly], [UnitsBonus], [UnitsCreated], [Unit"& _ 
                "sReInvest], [UnitsRedeem], [DollarBonus], [DollarCreated], [DollarRedeem], [Doll"& _ 
                "arReinvest], [KeyInDate], [KeyInBy]) VALUES (@qFundCode, @qValDate, @SettleDate,"& _ 
                " @FlagUnitBonus, @FlagUnitOnly, @UnitsBonus, @UnitsCreated, @UnitsReInvest, @Uni"& _ 
                "tsRedeem, @DollarBonus, @DollarCreated, @DollarRedeem, @DollarReinvest, @KeyInDa"& _ 
                "te, @KeyInBy)", New String() {"qFundCode", "qValDate", "SettleDate", "FlagUnitBonus", "FlagUnitOnly", "UnitsBonus", "UnitsCreated", "UnitsReInvest", "UnitsRedeem", "DollarBonus", "DollarCreated", "DollarRedeem", "DollarReinvest", "KeyInDate", "KeyInBy"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[BoAAAUPricingInputTrnSettleDate] SET [qFundCode] = @qFundCode, [qV"& _ 
                "alDate] = @qValDate, [SettleDate] = @SettleDate, [FlagUnitBonus] = @FlagUnitBonu"& _ 
                "s, [FlagUnitOnly] = @FlagUnitOnly, [UnitsBonus] = @UnitsBonus, [UnitsCreated] = "& _ 
                "@UnitsCreated, [UnitsReInvest] = @UnitsReInvest, [UnitsRedeem] = @UnitsRedeem, ["& _ 
                "DollarBonus] = @DollarBonus, [DollarCreated] = @DollarCreated, [DollarRedeem] = "& _ 
                "@DollarRedeem, [DollarReinvest] = @DollarReinvest, [KeyInDate] = @KeyInDate, [Ke"& _ 
                "yInBy] = @KeyInBy WHERE ([qFundCode] = @Original_qFundCode AND [qValDate] = @Ori"& _ 
                "ginal_qValDate AND [SettleDate] = @Original_SettleDate)", New String() {"qFundCode", "qValDate", "SettleDate", "FlagUnitBonus", "FlagUnitOnly", "UnitsBonus", "UnitsCreated", "UnitsReInvest", "UnitsRedeem", "DollarBonus", "DollarCreated", "DollarRedeem", "DollarReinvest", "KeyInDate", "KeyInBy"}, New String() {"qFundCode", "qValDate", "SettleDate"})
        End Sub
        
        Protected Overrides Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.OnePortConnectionString
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "DELETE FROM BoAAAUPricingInputTrnSettleDate WHERE (qValDate = @ValueDate) AND (q"& _ 
                "FundCode = @FundCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 0, "qValDate"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM BoAAAUPricingInputTrnSettleDate WHERE (qFundCode = @FundCode) AND "& _ 
                "(qValDate = @ValueDate) AND (SettleDate = @SettleDate)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 0, "qValDate"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SettleDate", Global.System.Data.SqlDbType.DateTime, 0, "SettleDate"))
        End Sub
        
        Public Overloads Overridable Function DeleteByFundNDate(ByVal ValueDate As Date, ByVal FundCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(ValueDate,Date)
            If (FundCode Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(FundCode,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByFundValDateNSettleDate(ByVal FundCode As String, ByVal ValueDate As Date, ByVal SettleDate As Date) As DSOnePortfolio.BoAAAUPricingInputTrnSettleDateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (FundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(FundCode,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(SettleDate,Date)
            Dim dataTable As DSOnePortfolio.BoAAAUPricingInputTrnSettleDateDataTable = New DSOnePortfolio.BoAAAUPricingInputTrnSettleDateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As DSOnePortfolio.BoAAAUPricingInputTrnSettleDateDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnPerfEqualTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[BoAAAUPricingInputTrnPerfEqual] ([qFundCode], [qValDate], [Se"& _ 
                "ttleDate], [FlagUnitBonus], [FlagUnitOnly], [FlagRedeemUnitOnly], [UnitsBonus], "& _ 
                "[UnitsCreated], [UnitsReInvest], [UnitsRedeem], [DollarBonus], [DollarCreated], "& _ 
                "[DollarRedeem], [DollarReinvest], [EqualCreditUnit], [EqualCreditAmt], [ContRede"& _ 
                "emUnit], [ContRedeemAmt], [KeyInDate], [KeyInBy]) VALUES (@qFundCode, @qValDate,"& _ 
                " @SettleDate, @FlagUnitBonus, @FlagUnitOnly, @FlagRedeemUnitOnly, @UnitsBonus, @"& _ 
                "UnitsCreated, @UnitsReInvest, @UnitsRedeem, @DollarBonus, @DollarCreated, @Dolla"& _ 
                "rRedeem, @DollarReinvest, @EqualCreditUnit, @EqualCreditAmt, @ContRedeemUnit, @C"& _ 
                "ontRedeemAmt, @KeyInDate, @KeyInBy)", New String() {"qFundCode", "qValDate", "SettleDate", "FlagUnitBonus", "FlagUnitOnly", "FlagRedeemUnitOnly", "UnitsBonus", "UnitsCreated", "UnitsReInvest", "UnitsRedeem", "DollarBonus", "DollarCreated", "DollarRedeem", "DollarReinvest", "EqualCreditUnit", "EqualCreditAmt", "ContRedeemUnit", "ContRedeemAmt", "KeyInDate", "KeyInBy"}, New String() {})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[BoAAAUPricingInputTrnPerfEqual] SET [qFundCode] = @qFundCode, [qVa"& _ 
                "lDate] = @qValDate, [SettleDate] = @SettleDate, [FlagUnitBonus] = @FlagUnitBonus"& _ 
                ", [FlagUnitOnly] = @FlagUnitOnly, [FlagRedeemUnitOnly] = @FlagRedeemUnitOnly, [U"& _ 
                "nitsBonus] = @UnitsBonus, [UnitsCreated] = @UnitsCreated, [UnitsReInvest] = @Uni"& _ 
                "tsReInvest, [UnitsRedeem] = @UnitsRedeem, [DollarBonus] = @DollarBonus, [DollarC"& _ 
                "reated] = @DollarCreated, [DollarRedeem] = @DollarRedeem, [DollarReinvest] = @Do"& _ 
                "llarReinvest, [EqualCreditUnit] = @EqualCreditUnit, [EqualCreditAmt] = @EqualCre"& _ 
                "ditAmt, [ContRedeemUnit] = @ContRedeemUnit, [ContRedeemAmt] = @ContRedeemAmt, [K"& _ 
                "eyInDate] = @KeyInDate, [KeyInBy] = @KeyInBy WHERE ([qFundCode] = @Original_qFun"& _ 
                "dCode AND [qValDate] = @Original_qValDate AND [SettleDate] = @Original_SettleDat"& _ 
                "e)", New String() {"qFundCode", "qValDate", "SettleDate", "FlagUnitBonus", "FlagUnitOnly", "FlagRedeemUnitOnly", "UnitsBonus", "UnitsCreated", "UnitsReInvest", "UnitsRedeem", "DollarBonus", "DollarCreated", "DollarRedeem", "DollarReinvest", "EqualCreditUnit", "EqualCreditAmt", "ContRedeemUnit", "ContRedeemAmt", "KeyInDate", "KeyInBy"}, New String() {"qFundCode", "qValDate", "SettleDate"})
        End Sub
        
        Protected Overrides Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.OnePortConnectionString
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "DELETE FROM BoAAAUPricingInputTrnPerfEqual WHERE (qValDate = @ValueDate) AND (qF"& _ 
                "undCode = @FundCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 0, "qValDate"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM BoAAAUPricingInputTrnPerfEqual WHERE (qFundCode = @FundCode) AND ("& _ 
                "qValDate = @ValueDate) AND (SettleDate = @SettleDate)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ValueDate", Global.System.Data.SqlDbType.DateTime, 0, "qValDate"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SettleDate", Global.System.Data.SqlDbType.DateTime, 0, "SettleDate"))
        End Sub
        
        Public Overloads Overridable Function DeleteByFundNDate(ByVal ValueDate As Date, ByVal FundCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(ValueDate,Date)
            If (FundCode Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(FundCode,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function GetDataByFundValDateNSettleDate(ByVal FundCode As String, ByVal ValueDate As Date, ByVal SettleDate As Date) As DSOnePortfolio.BoAAAUPricingInputTrnPerfEqualDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (FundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(FundCode,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ValueDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(SettleDate,Date)
            Dim dataTable As DSOnePortfolio.BoAAAUPricingInputTrnPerfEqualDataTable = New DSOnePortfolio.BoAAAUPricingInputTrnPerfEqualDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As DSOnePortfolio.BoAAAUPricingInputTrnPerfEqualDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _SettingTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.OnePortConnectionString
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM _Setting WHERE (S_Name = @SettingName)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SettingName", Global.System.Data.SqlDbType.NVarChar, 0, "S_Name"))
        End Sub
        
        Public Overloads Overridable Function GetDataBySettingName(ByVal SettingName As String) As DSOnePortfolio._SettingDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (SettingName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SettingName,String)
            End If
            Dim dataTable As DSOnePortfolio._SettingDataTable = New DSOnePortfolio._SettingDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAAFundSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.OnePortConnectionString
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM aaAAAFundSdf WHERE (qFundCode = @FundCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByFundCode(ByVal FundCode As String) As DSOnePortfolio.aaAAAFundSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (FundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(FundCode,String)
            End If
            Dim dataTable As DSOnePortfolio.aaAAAFundSdfDataTable = New DSOnePortfolio.aaAAAFundSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
