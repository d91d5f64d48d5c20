Option Strict Off
Option Explicit On

' The dsGeneralSDF TableAdapters, with the queries and stored procedures the code calls and, where a
' service saves a table, its Insert, Update and Delete commands.

Namespace dsGeneralSDFTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_GetBizDateTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetBizDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@BizDate", Global.System.Data.SqlDbType.DateTime, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Interval", Global.System.Data.SqlDbType.Int, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CountryID", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProcessType", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CompanyID", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IncludeWeekend", Global.System.Data.SqlDbType.Int, 0, ""))
        End Sub
        
        Public Overloads Overridable Function GetBusinessDate(ByVal BizDate As Date, ByVal Interval As Integer, ByVal CountryID As String, ByVal ProcessType As String, ByVal CompanyID As String, ByVal IncludeWeekend As Integer) As dsGeneralSDF.sp_GetBizDateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(BizDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Interval,Integer)
            If (CountryID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(CountryID,String)
            End If
            If (ProcessType Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(ProcessType,String)
            End If
            If (CompanyID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(CompanyID,String)
            End If
            Me.Adapter.SelectCommand.Parameters(6).Value = CType(IncludeWeekend,Integer)
            Dim dataTable As dsGeneralSDF.sp_GetBizDateDataTable = New dsGeneralSDF.sp_GetBizDateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ClosingDateHstTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT TOP 1 * FROM ClosingDateHst WHERE (ClosingDate < @ClosingDate) ORDER BY C"& _ 
                "losingDate DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClosingDate", Global.System.Data.SqlDbType.DateTime, 0, "ClosingDate"))
        End Sub
        
        Public Overloads Overridable Function GetLastAvailableDate(ByVal ClosingDate As Date) As dsGeneralSDF.ClosingDateHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(ClosingDate,Date)
            Dim dataTable As dsGeneralSDF.ClosingDateHstDataTable = New dsGeneralSDF.ClosingDateHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_GetCommisionChargesRateTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetCommisionChargesRate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccountCode", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CampaignCode", Global.System.Data.SqlDbType.NVarChar, 0, ""))
        End Sub
        
        Public Overloads Overridable Function GetCommisionChargeRate(ByVal FundCode As String, ByVal AgentCode As String, ByVal AccountCode As String, ByVal CampaignCode As String) As dsGeneralSDF.sp_GetCommisionChargesRateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (FundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(FundCode,String)
            End If
            If (AgentCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(AgentCode,String)
            End If
            If (AccountCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccountCode,String)
            End If
            If (CampaignCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(CampaignCode,String)
            End If
            Dim dataTable As dsGeneralSDF.sp_GetCommisionChargesRateDataTable = New dsGeneralSDF.sp_GetCommisionChargesRateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAAFileUploadOptionSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM aaAAAFileUploadOptionSdf WHERE (qOptionCode = @OptionCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OptionCode", Global.System.Data.SqlDbType.NVarChar, 0, "qOptionCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByOptionCode(ByVal OptionCode As String) As dsGeneralSDF.aaAAAFileUploadOptionSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (OptionCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(OptionCode,String)
            End If
            Dim dataTable As dsGeneralSDF.aaAAAFileUploadOptionSdfDataTable = New dsGeneralSDF.aaAAAFileUploadOptionSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAAFileUploadHstTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "INSERT INTO aaAAAFileUploadHst (qOptionCode, FilePath, UploadBy, UploadDate) VAL"& _ 
                "UES (@OptionCode, @FilePath, @UploadBy, @UploadDate)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OptionCode", Global.System.Data.SqlDbType.NVarChar, 0, "qOptionCode"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FilePath", Global.System.Data.SqlDbType.NVarChar, 0, "FilePath"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UploadBy", Global.System.Data.SqlDbType.NVarChar, 0, "UploadBy"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UploadDate", Global.System.Data.SqlDbType.DateTime, 0, "UploadDate"))
        End Sub
        
        Public Overloads Overridable Function Insert(ByVal OptionCode As String, ByVal FilePath As String, ByVal UploadBy As String, ByVal UploadDate As Date) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            If (OptionCode Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(OptionCode,String)
            End If
            If (FilePath Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(FilePath,String)
            End If
            If (UploadBy Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(UploadBy,String)
            End If
            command.Parameters(3).Value = CType(UploadDate,Date)
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class CounterPartySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[CounterPartySdf] ([qCPCode], [CPName], [LastKeyInDate], [Last"& _ 
                "KeyInBy]) VALUES (@qCPCode, @CPName, @LastKeyInDate, @LastKeyInBy)", New String() {"qCPCode", "CPName", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[CounterPartySdf] WHERE ([qCPCode] = @Original_qCPCode)", New String() {}, New String() {"qCPCode"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[CounterPartySdf] SET [qCPCode] = @qCPCode, [CPName] = @CPName, [La"& _ 
                "stKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHERE ([qCPCode] = @"& _ 
                "Original_qCPCode)", New String() {"qCPCode", "CPName", "LastKeyInDate", "LastKeyInBy"}, New String() {"qCPCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM CounterPartySdf WHERE (qCPCode = @CPCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CPCode", Global.System.Data.SqlDbType.NVarChar, 0, "qCPCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByCPCode(ByVal CPCode As String) As dsGeneralSDF.CounterPartySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CPCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CPCode,String)
            End If
            Dim dataTable As dsGeneralSDF.CounterPartySdfDataTable = New dsGeneralSDF.CounterPartySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.CounterPartySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class CurrencySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[CurrencySdf] ([qCurrencyCode], [CurrencyDesc], [LastKeyInDate"& _ 
                "], [LastKeyInBy]) VALUES (@qCurrencyCode, @CurrencyDesc, @LastKeyInDate, @LastKe"& _ 
                "yInBy)", New String() {"qCurrencyCode", "CurrencyDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[CurrencySdf] WHERE ([qCurrencyCode] = @Original_qCurrencyCode"& _ 
                ")", New String() {}, New String() {"qCurrencyCode"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[CurrencySdf] SET [qCurrencyCode] = @qCurrencyCode, [CurrencyDesc] "& _ 
                "= @CurrencyDesc, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy "& _ 
                "WHERE ([qCurrencyCode] = @Original_qCurrencyCode)", New String() {"qCurrencyCode", "CurrencyDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {"qCurrencyCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM CurrencySdf WHERE (qCurrencyCode = @CurrCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CurrCode", Global.System.Data.SqlDbType.NVarChar, 0, "qCurrencyCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByCurrCode(ByVal CurrCode As String) As dsGeneralSDF.CurrencySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CurrCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CurrCode,String)
            End If
            Dim dataTable As dsGeneralSDF.CurrencySdfDataTable = New dsGeneralSDF.CurrencySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.CurrencySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAACurrencyRateSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[aaAAACurrencyRateSdf] ([CurrDate], [qCommCurrency], [qPriceCu"& _ 
                "rrency], [FXSource], [ExchangeRate], [LastKeyInDate], [LastKeyInBy]) VALUES (@Cu"& _ 
                "rrDate, @qCommCurrency, @qPriceCurrency, @FXSource, @ExchangeRate, @LastKeyInDat"& _ 
                "e, @LastKeyInBy)", New String() {"CurrDate", "qCommCurrency", "qPriceCurrency", "FXSource", "ExchangeRate", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[aaAAACurrencyRateSdf] WHERE ([CurrDate] = @Original_CurrDate "& _ 
                "AND [qCommCurrency] = @Original_qCommCurrency AND [qPriceCurrency] = @Original_q"& _ 
                "PriceCurrency AND [FXSource] = @Original_FXSource)", New String() {}, New String() {"CurrDate", "qCommCurrency", "qPriceCurrency", "FXSource"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[aaAAACurrencyRateSdf] SET [CurrDate] = @CurrDate, [qCommCurrency] "& _ 
                "= @qCommCurrency, [qPriceCurrency] = @qPriceCurrency, [FXSource] = @FXSource, [E"& _ 
                "xchangeRate] = @ExchangeRate, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = "& _ 
                "@LastKeyInBy WHERE ([CurrDate] = @Original_CurrDate AND [qCommCurrency] = @Origi"& _ 
                "nal_qCommCurrency AND [qPriceCurrency] = @Original_qPriceCurrency AND [FXSource]"& _ 
                " = @Original_FXSource)", New String() {"CurrDate", "qCommCurrency", "qPriceCurrency", "FXSource", "ExchangeRate", "LastKeyInDate", "LastKeyInBy"}, New String() {"CurrDate", "qCommCurrency", "qPriceCurrency", "FXSource"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM aaAAACurrencyRateSdf WHERE (CurrDate = @CurrDate) AND (qCommCurren"& _ 
                "cy = @CommCurr) AND (qPriceCurrency = @PriceCurr) AND (FXSource = @FXSource)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CurrDate", Global.System.Data.SqlDbType.DateTime, 0, "CurrDate"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CommCurr", Global.System.Data.SqlDbType.NVarChar, 0, "qCommCurrency"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PriceCurr", Global.System.Data.SqlDbType.NVarChar, 0, "qPriceCurrency"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FXSource", Global.System.Data.SqlDbType.Int, 0, "FXSource"))
        End Sub
        
        Public Overloads Overridable Function GetDataByDateCommPriceCurr(ByVal CurrDate As Date, ByVal CommCurr As String, ByVal PriceCurr As String, ByVal FXSource As Integer) As dsGeneralSDF.aaAAACurrencyRateSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(CurrDate,Date)
            If (CommCurr Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(CommCurr,String)
            End If
            If (PriceCurr Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(PriceCurr,String)
            End If
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(FXSource,Integer)
            Dim dataTable As dsGeneralSDF.aaAAACurrencyRateSdfDataTable = New dsGeneralSDF.aaAAACurrencyRateSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.aaAAACurrencyRateSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class BenchMarkSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[BenchMarkSdf] ([qBenchmark], [BenchmarkDesc], [LastKeyInDate]"& _ 
                ", [LastKeyInBy]) VALUES (@qBenchmark, @BenchmarkDesc, @LastKeyInDate, @LastKeyIn"& _ 
                "By)", New String() {"qBenchmark", "BenchmarkDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[BenchMarkSdf] WHERE ([qBenchmark] = @Original_qBenchmark)", New String() {}, New String() {"qBenchmark"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[BenchMarkSdf] SET [qBenchmark] = @qBenchmark, [BenchmarkDesc] = @B"& _ 
                "enchmarkDesc, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHE"& _ 
                "RE ([qBenchmark] = @Original_qBenchmark)", New String() {"qBenchmark", "BenchmarkDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {"qBenchmark"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM BenchMarkSdf WHERE (qBenchmark = @Benchmark)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Benchmark", Global.System.Data.SqlDbType.NVarChar, 0, "qBenchmark"))
        End Sub
        
        Public Overloads Overridable Function GetDataByBenchmark(ByVal Benchmark As String) As dsGeneralSDF.BenchMarkSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Benchmark Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Benchmark,String)
            End If
            Dim dataTable As dsGeneralSDF.BenchMarkSdfDataTable = New dsGeneralSDF.BenchMarkSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.BenchMarkSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class CampaignSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[CampaignSdf] ([qCampaignCode], [CampaignDesc], [qFundCode], ["& _ 
                "qAgentCode], [qAccountCode], [StartDate], [EndDate], [CampaignUpfrontRate], [Cam"& _ 
                "paignCommRate], [LastKeyInDate], [LastKeyInBy]) VALUES (@qCampaignCode, @Campaig"& _ 
                "nDesc, @qFundCode, @qAgentCode, @qAccountCode, @StartDate, @EndDate, @CampaignUp"& _ 
                "frontRate, @CampaignCommRate, @LastKeyInDate, @LastKeyInBy)", New String() {"qCampaignCode", "CampaignDesc", "qFundCode", "qAgentCode", "qAccountCode", "StartDate", "EndDate", "CampaignUpfrontRate", "CampaignCommRate", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[CampaignSdf] WHERE ([qCampaignCode] = @Original_qCampaignCode"& _ 
                ")", New String() {}, New String() {"qCampaignCode"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[CampaignSdf] SET [qCampaignCode] = @qCampaignCode, [CampaignDesc] "& _ 
                "= @CampaignDesc, [qFundCode] = @qFundCode, [qAgentCode] = @qAgentCode, [qAccount"& _ 
                "Code] = @qAccountCode, [StartDate] = @StartDate, [EndDate] = @EndDate, [Campaign"& _ 
                "UpfrontRate] = @CampaignUpfrontRate, [CampaignCommRate] = @CampaignCommRate, [La"& _ 
                "stKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHERE ([qCampaignCod"& _ 
                "e] = @Original_qCampaignCode)", New String() {"qCampaignCode", "CampaignDesc", "qFundCode", "qAgentCode", "qAccountCode", "StartDate", "EndDate", "CampaignUpfrontRate", "CampaignCommRate", "LastKeyInDate", "LastKeyInBy"}, New String() {"qCampaignCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM CampaignSdf WHERE (qCampaignCode = @CampaignCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CampaignCode", Global.System.Data.SqlDbType.NVarChar, 0, "qCampaignCode"))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM CampaignSdf WHERE (@TradeDate BETWEEN StartDate AND EndDate) AND ("& _ 
                "qAgentCode = @AgentCode) AND (qFundCode = @FundCode) AND (ISNULL(qAccountCode, '"& _ 
                "') = '' OR qAccountCode = @AccountCode) ORDER BY qCampaignCode"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TradeDate", Global.System.Data.SqlDbType.DateTime, 0, "StartDate"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 0, "qAgentCode"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FundCode", Global.System.Data.SqlDbType.NVarChar, 0, "qFundCode"))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AccountCode", Global.System.Data.SqlDbType.NVarChar, 0, "qAccountCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByCampaignCode(ByVal CampaignCode As String) As dsGeneralSDF.CampaignSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CampaignCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CampaignCode,String)
            End If
            Dim dataTable As dsGeneralSDF.CampaignSdfDataTable = New dsGeneralSDF.CampaignSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function FillActiveCampaignCode(ByVal dataTable As dsGeneralSDF.CampaignSdfDataTable, ByVal TradeDate As Date, ByVal AgentCode As String, ByVal FundCode As String, ByVal AccountCode As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(TradeDate,Date)
            If (AgentCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(AgentCode,String)
            End If
            If (FundCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(FundCode,String)
            End If
            If (AccountCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(AccountCode,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.CampaignSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ChargeCodeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[ChargeCodeSdf] ([qChargeCode], [ChargeDesc], [CalcBasis], [Th"& _ 
                "resholdAmt1], [ThresholdAmt2], [ThresholdAmt3], [ThresholdAmt4], [ChargeRate1], "& _ 
                "[ChargeRate2], [ChargeRate3], [ChargeRate4], [FixAmt1], [FixAmt2], [FixAmt3], [F"& _ 
                "ixAmt4], [Maximum], [Minimum], [LastKeyInDate], [LastKeyInBy]) VALUES (@qChargeC"& _ 
                "ode, @ChargeDesc, @CalcBasis, @ThresholdAmt1, @ThresholdAmt2, @ThresholdAmt3, @T"& _ 
                "hresholdAmt4, @ChargeRate1, @ChargeRate2, @ChargeRate3, @ChargeRate4, @FixAmt1, "& _ 
                "@FixAmt2, @FixAmt3, @FixAmt4, @Maximum, @Minimum, @LastKeyInDate, @LastKeyInBy)", New String() {"qChargeCode", "ChargeDesc", "CalcBasis", "ThresholdAmt1", "ThresholdAmt2", "ThresholdAmt3", "ThresholdAmt4", "ChargeRate1", "ChargeRate2", "ChargeRate3", "ChargeRate4", "FixAmt1", "FixAmt2", "FixAmt3", "FixAmt4", "Maximum", "Minimum", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[ChargeCodeSdf] WHERE ([qChargeCode] = @Original_qChargeCode)", New String() {}, New String() {"qChargeCode"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[ChargeCodeSdf] SET [qChargeCode] = @qChargeCode, [ChargeDesc] = @C"& _ 
                "hargeDesc, [CalcBasis] = @CalcBasis, [ThresholdAmt1] = @ThresholdAmt1, [Threshol"& _ 
                "dAmt2] = @ThresholdAmt2, [ThresholdAmt3] = @ThresholdAmt3, [ThresholdAmt4] = @Th"& _ 
                "resholdAmt4, [ChargeRate1] = @ChargeRate1, [ChargeRate2] = @ChargeRate2, [Charge"& _ 
                "Rate3] = @ChargeRate3, [ChargeRate4] = @ChargeRate4, [FixAmt1] = @FixAmt1, [FixA"& _ 
                "mt2] = @FixAmt2, [FixAmt3] = @FixAmt3, [FixAmt4] = @FixAmt4, [Maximum] = @Maximu"& _ 
                "m, [Minimum] = @Minimum, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @Last"& _ 
                "KeyInBy WHERE ([qChargeCode] = @Original_qChargeCode)", New String() {"qChargeCode", "ChargeDesc", "CalcBasis", "ThresholdAmt1", "ThresholdAmt2", "ThresholdAmt3", "ThresholdAmt4", "ChargeRate1", "ChargeRate2", "ChargeRate3", "ChargeRate4", "FixAmt1", "FixAmt2", "FixAmt3", "FixAmt4", "Maximum", "Minimum", "LastKeyInDate", "LastKeyInBy"}, New String() {"qChargeCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM ChargeCodeSdf WHERE (qChargeCode = @ChargeCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ChargeCode", Global.System.Data.SqlDbType.NVarChar, 0, "qChargeCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByChargeCode(ByVal ChargeCode As String) As dsGeneralSDF.ChargeCodeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (ChargeCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ChargeCode,String)
            End If
            Dim dataTable As dsGeneralSDF.ChargeCodeSdfDataTable = New dsGeneralSDF.ChargeCodeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.ChargeCodeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class PlanSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[PlanSdf] ([qPlanCode], [PlanDesc], [LastKeyInDate], [LastKeyI"& _ 
                "nBy]) VALUES (@qPlanCode, @PlanDesc, @LastKeyInDate, @LastKeyInBy)", New String() {"qPlanCode", "PlanDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[PlanSdf] WHERE ([qPlanCode] = @Original_qPlanCode)", New String() {}, New String() {"qPlanCode"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[PlanSdf] SET [qPlanCode] = @qPlanCode, [PlanDesc] = @PlanDesc, [La"& _ 
                "stKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHERE ([qPlanCode] ="& _ 
                " @Original_qPlanCode)", New String() {"qPlanCode", "PlanDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {"qPlanCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM PlanSdf WHERE (qPlanCode = @PlanCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PlanCode", Global.System.Data.SqlDbType.NVarChar, 0, "qPlanCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByPlanCode(ByVal PlanCode As String) As dsGeneralSDF.PlanSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (PlanCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(PlanCode,String)
            End If
            Dim dataTable As dsGeneralSDF.PlanSdfDataTable = New dsGeneralSDF.PlanSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.PlanSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAARunningNoPrefSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[aaAAARunningNoPrefSdf] ([qPrefix], [PrefixSep], [ResetByYear]"& _ 
                ", [FinYear], [ResetByMth], [FinMth], [NoOfYear], [RunNoLength], [CurRunNo]) VALU"& _ 
                "ES (@qPrefix, @PrefixSep, @ResetByYear, @FinYear, @ResetByMth, @FinMth, @NoOfYea"& _ 
                "r, @RunNoLength, @CurRunNo)", New String() {"qPrefix", "PrefixSep", "ResetByYear", "FinYear", "ResetByMth", "FinMth", "NoOfYear", "RunNoLength", "CurRunNo"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[aaAAARunningNoPrefSdf] WHERE ([qPrefix] = @Original_qPrefix)", New String() {}, New String() {"qPrefix"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[aaAAARunningNoPrefSdf] SET [qPrefix] = @qPrefix, [PrefixSep] = @Pr"& _ 
                "efixSep, [ResetByYear] = @ResetByYear, [FinYear] = @FinYear, [ResetByMth] = @Res"& _ 
                "etByMth, [FinMth] = @FinMth, [NoOfYear] = @NoOfYear, [RunNoLength] = @RunNoLengt"& _ 
                "h, [CurRunNo] = @CurRunNo WHERE ([qPrefix] = @Original_qPrefix)", New String() {"qPrefix", "PrefixSep", "ResetByYear", "FinYear", "ResetByMth", "FinMth", "NoOfYear", "RunNoLength", "CurRunNo"}, New String() {"qPrefix"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM aaAAARunningNoPrefSdf WHERE (qPrefix = @Prefix)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prefix", Global.System.Data.SqlDbType.NVarChar, 0, "qPrefix"))
        End Sub
        
        Public Overloads Overridable Function GetDataByPrefix(ByVal Prefix As String) As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Prefix Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Prefix,String)
            End If
            Dim dataTable As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable = New dsGeneralSDF.aaAAARunningNoPrefSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ReportWizardSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[ReportWizardSdf] ([qRepID], [qRepGrp], [RepName], [RepFileNam"& _ 
                "e], [ReportType], [SeqNo], [LastKeyInDate], [LastKeyInBy]) VALUES (@qRepID, @qRe"& _ 
                "pGrp, @RepName, @RepFileName, @ReportType, @SeqNo, @LastKeyInDate, @LastKeyInBy)", New String() {"qRepID", "qRepGrp", "RepName", "RepFileName", "ReportType", "SeqNo", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[ReportWizardSdf] WHERE ([qRepID] = @Original_qRepID)", New String() {}, New String() {"qRepID"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[ReportWizardSdf] SET [qRepID] = @qRepID, [qRepGrp] = @qRepGrp, [Re"& _ 
                "pName] = @RepName, [RepFileName] = @RepFileName, [ReportType] = @ReportType, [Se"& _ 
                "qNo] = @SeqNo, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WH"& _ 
                "ERE ([qRepID] = @Original_qRepID)", New String() {"qRepID", "qRepGrp", "RepName", "RepFileName", "ReportType", "SeqNo", "LastKeyInDate", "LastKeyInBy"}, New String() {"qRepID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(4) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM ReportWizardSdf WHERE (qRepGrp LIKE CONCAT(@RepGrp, '%')) ORDER BY"& _ 
                " qRepGrp, SeqNo"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RepGrp", Global.System.Data.SqlDbType.NVarChar, 0, "qRepGrp"))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM ReportWizardSdf ORDER BY qRepGrp, SeqNo"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM ReportWizardSdf WHERE (qRepGrp = @RepGrp) ORDER BY SeqNo"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RepGrp", Global.System.Data.SqlDbType.NVarChar, 0, "qRepGrp"))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT * FROM ReportWizardSdf WHERE (qRepID = @RepID)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RepID", Global.System.Data.SqlDbType.NVarChar, 0, "qRepID"))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "dbo.RoleReportPermission_GetByUser"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UserId", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReportType", Global.System.Data.SqlDbType.NVarChar, 0, ""))
        End Sub
        
        Public Overloads Overridable Function GetReportTreeView(ByVal RepGrp As String) As dsGeneralSDF.ReportWizardSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (RepGrp Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RepGrp,String)
            End If
            Dim dataTable As dsGeneralSDF.ReportWizardSdfDataTable = New dsGeneralSDF.ReportWizardSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetData() As dsGeneralSDF.ReportWizardSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As dsGeneralSDF.ReportWizardSdfDataTable = New dsGeneralSDF.ReportWizardSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByqRepGrp(ByVal RepGrp As String) As dsGeneralSDF.ReportWizardSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (RepGrp Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RepGrp,String)
            End If
            Dim dataTable As dsGeneralSDF.ReportWizardSdfDataTable = New dsGeneralSDF.ReportWizardSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataByRepID(ByVal RepID As String) As dsGeneralSDF.ReportWizardSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (RepID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RepID,String)
            End If
            Dim dataTable As dsGeneralSDF.ReportWizardSdfDataTable = New dsGeneralSDF.ReportWizardSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function RoleReportPermission_GetByUser(ByVal UserId As String, ByVal ReportType As String) As dsGeneralSDF.ReportWizardSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (UserId Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(UserId,String)
            End If
            If (ReportType Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ReportType,String)
            End If
            Dim dataTable As dsGeneralSDF.ReportWizardSdfDataTable = New dsGeneralSDF.ReportWizardSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.ReportWizardSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _EmailSettingTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[_EmailSetting] ([qEmailSettingID], [EmailAddress], [EmailUser"& _ 
                "], [EmailPassword], [EmailHost], [EmailPort], [LastKeyInDate], [LastKeyInBy]) VA"& _ 
                "LUES (@qEmailSettingID, @EmailAddress, @EmailUser, @EmailPassword, @EmailHost, @"& _ 
                "EmailPort, @LastKeyInDate, @LastKeyInBy)", New String() {"qEmailSettingID", "EmailAddress", "EmailUser", "EmailPassword", "EmailHost", "EmailPort", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[_EmailSetting] WHERE ([qEmailSettingID] = @Original_qEmailSet"& _ 
                "tingID)", New String() {}, New String() {"qEmailSettingID"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[_EmailSetting] SET [qEmailSettingID] = @qEmailSettingID, [EmailAdd"& _ 
                "ress] = @EmailAddress, [EmailUser] = @EmailUser, [EmailPassword] = @EmailPasswor"& _ 
                "d, [EmailHost] = @EmailHost, [EmailPort] = @EmailPort, [LastKeyInDate] = @LastKe"& _ 
                "yInDate, [LastKeyInBy] = @LastKeyInBy WHERE ([qEmailSettingID] = @Original_qEmai"& _ 
                "lSettingID)", New String() {"qEmailSettingID", "EmailAddress", "EmailUser", "EmailPassword", "EmailHost", "EmailPort", "LastKeyInDate", "LastKeyInBy"}, New String() {"qEmailSettingID"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM _EmailSetting"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM _EmailSetting WHERE (qEmailSettingID = @SettID)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SettID", Global.System.Data.SqlDbType.NVarChar, 0, "qEmailSettingID"))
        End Sub
        
        Public Overloads Overridable Function GetData() As dsGeneralSDF._EmailSettingDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsGeneralSDF._EmailSettingDataTable = New dsGeneralSDF._EmailSettingDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetDataBySettID(ByVal SettID As String) As dsGeneralSDF._EmailSettingDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (SettID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SettID,String)
            End If
            Dim dataTable As dsGeneralSDF._EmailSettingDataTable = New dsGeneralSDF._EmailSettingDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF._EmailSettingDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class AttributeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AttributeSdf] ([qAttributeCode], [qAttribute], [AttributeDesc"& _ 
                "], [LastKeyInDate], [LastKeyInBy]) VALUES (@qAttributeCode, @qAttribute, @Attrib"& _ 
                "uteDesc, @LastKeyInDate, @LastKeyInBy)", New String() {"qAttributeCode", "qAttribute", "AttributeDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AttributeSdf] WHERE ([qAttributeCode] = @Original_qAttributeC"& _ 
                "ode AND [qAttribute] = @Original_qAttribute)", New String() {}, New String() {"qAttributeCode", "qAttribute"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AttributeSdf] SET [qAttributeCode] = @qAttributeCode, [qAttribute]"& _ 
                " = @qAttribute, [AttributeDesc] = @AttributeDesc, [LastKeyInDate] = @LastKeyInDa"& _ 
                "te, [LastKeyInBy] = @LastKeyInBy WHERE ([qAttributeCode] = @Original_qAttributeC"& _ 
                "ode AND [qAttribute] = @Original_qAttribute)", New String() {"qAttributeCode", "qAttribute", "AttributeDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {"qAttributeCode", "qAttribute"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AttributeSdf WHERE (qAttributeCode = @AttributeCode) AND (qAttribu"& _ 
                "te = @Attribute)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AttributeCode", Global.System.Data.SqlDbType.NVarChar, 0, "qAttributeCode"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Attribute", Global.System.Data.SqlDbType.NVarChar, 0, "qAttribute"))
        End Sub
        
        Public Overloads Overridable Function GetDataByAttriCodeByAttri(ByVal AttributeCode As String, ByVal Attribute As String) As dsGeneralSDF.AttributeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (AttributeCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(AttributeCode,String)
            End If
            If (Attribute Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Attribute,String)
            End If
            Dim dataTable As dsGeneralSDF.AttributeSdfDataTable = New dsGeneralSDF.AttributeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.AttributeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class AttributeCodeSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[AttributeCodeSdf] ([qAttributeCode], [AttributeCodeDesc], [La"& _ 
                "stKeyInDate], [LastKeyInBy]) VALUES (@qAttributeCode, @AttributeCodeDesc, @LastK"& _ 
                "eyInDate, @LastKeyInBy)", New String() {"qAttributeCode", "AttributeCodeDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {})
            Me._adapter.DeleteCommand = AdapterCommand.Create(Me.Connection, "DELETE FROM [dbo].[AttributeCodeSdf] WHERE ([qAttributeCode] = @Original_qAttrib"& _ 
                "uteCode)", New String() {}, New String() {"qAttributeCode"})
            Me._adapter.UpdateCommand = AdapterCommand.Create(Me.Connection, "UPDATE [dbo].[AttributeCodeSdf] SET [qAttributeCode] = @qAttributeCode, [Attribu"& _ 
                "teCodeDesc] = @AttributeCodeDesc, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy"& _ 
                "] = @LastKeyInBy WHERE ([qAttributeCode] = @Original_qAttributeCode)", New String() {"qAttributeCode", "AttributeCodeDesc", "LastKeyInDate", "LastKeyInBy"}, New String() {"qAttributeCode"})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM AttributeCodeSdf WHERE (qAttributeCode = @AttributeCode)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AttributeCode", Global.System.Data.SqlDbType.NVarChar, 0, "qAttributeCode"))
        End Sub
        
        Public Overloads Overridable Function GetDataByAttributeCode(ByVal AttributeCode As String) As dsGeneralSDF.AttributeCodeSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (AttributeCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(AttributeCode,String)
            End If
            Dim dataTable As dsGeneralSDF.AttributeCodeSdfDataTable = New dsGeneralSDF.AttributeCodeSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF.AttributeCodeSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _EmailNotificationTableAdapter
        Inherits Global.URServer.TableAdapterBase
        
        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Me._adapter.InsertCommand = AdapterCommand.Create(Me.Connection, "INSERT INTO [dbo].[_EmailNotification] ([GroupIdentifier], [EmailTo], [EmailCc],"& _ 
                " [EmailSubject], [EmailBody], [Status], [StatusReason], [MsgId], [LastKeyInDate]"& _ 
                ", [LastKeyInBy], [ReportType], [qFundCode], [Attachment]) VALUES (@GroupIdentifi"& _ 
                "er, @EmailTo, @EmailCc, @EmailSubject, @EmailBody, @Status, @StatusReason, @MsgI"& _ 
                "d, @LastKeyInDate, @LastKeyInBy, @ReportType, @qFundCode, @Attachment)", New String() {"GroupIdentifier", "EmailTo", "EmailCc", "EmailSubject", "EmailBody", "Status", "StatusReason", "MsgId", "LastKeyInDate", "LastKeyInBy", "ReportType", "qFundCode", "Attachment"}, New String() {})
        End Sub
        
        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "UPDATE _EmailNotification SET Status = @Status, StatusReason = @StatusReason WHE"& _ 
                "RE (MsgId = @MsgId)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 0, "Status"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StatusReason", Global.System.Data.SqlDbType.NVarChar, 0, "StatusReason"))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MsgId", Global.System.Data.SqlDbType.NVarChar, 0, "MsgId"))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.Email_GetLog"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StartDate", Global.System.Data.SqlDbType.DateTime, 0, ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EndDate", Global.System.Data.SqlDbType.DateTime, 0, ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@qAccountCode", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ReportType", Global.System.Data.SqlDbType.NVarChar, 0, ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Status", Global.System.Data.SqlDbType.NVarChar, 0, ""))
        End Sub
        
        Public Overloads Overridable Function UpdateStatusWithMsgId(ByVal Status As String, ByVal StatusReason As String, ByVal MsgId As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            If (Status Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(Status,String)
            End If
            If (StatusReason Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(StatusReason,String)
            End If
            If (MsgId Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(MsgId,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
        
        Public Overloads Overridable Function Email_GetLog(ByVal StartDate As Date, ByVal EndDate As Date, ByVal qAccountCode As String, ByVal ReportType As String, ByVal Status As String) As dsGeneralSDF._EmailNotificationDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(StartDate,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(EndDate,Date)
            If (qAccountCode Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(qAccountCode,String)
            End If
            If (ReportType Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(ReportType,String)
            End If
            If (Status Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(Status,String)
            End If
            Dim dataTable As dsGeneralSDF._EmailNotificationDataTable = New dsGeneralSDF._EmailNotificationDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As dsGeneralSDF._EmailNotificationDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
    
End Namespace
