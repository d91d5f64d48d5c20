Option Strict Off
Option Explicit On

'TableAdapters of dsCommonSdf: written by hand in the pattern of the Visual Studio generated code, with only
'the queries the code calls. The SQL runs against the objects of database/UNITREG.sql.
Namespace dsCommonSdfTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class GlobalSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "GlobalSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[GlobalSdf] ([qCompanyID], [BizDate], [LstBizDate], [CloseDate"& _ 
                "], [EODLock], [CurrSequence], [CurrCloseSequence], [GSTRate], [GlobalCurrency], "& _ 
                "[ProcessType], [RptPathStr], [SkipWeekendHoliday]) VALUES (@qCompanyID, @BizDate"& _ 
                ", @LstBizDate, @CloseDate, @EODLock, @CurrSequence, @CurrCloseSequence, @GSTRate"& _ 
                ", @GlobalCurrency, @ProcessType, @RptPathStr, @SkipWeekendHoliday)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID")
            Me._adapter.InsertCommand.Parameters.Add("@BizDate", Global.System.Data.SqlDbType.DateTime, 0, "BizDate")
            Me._adapter.InsertCommand.Parameters.Add("@LstBizDate", Global.System.Data.SqlDbType.DateTime, 0, "LstBizDate")
            Me._adapter.InsertCommand.Parameters.Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 0, "CloseDate")
            Me._adapter.InsertCommand.Parameters.Add("@EODLock", Global.System.Data.SqlDbType.Bit, 0, "EODLock")
            Me._adapter.InsertCommand.Parameters.Add("@CurrSequence", Global.System.Data.SqlDbType.Int, 0, "CurrSequence")
            Me._adapter.InsertCommand.Parameters.Add("@CurrCloseSequence", Global.System.Data.SqlDbType.Int, 0, "CurrCloseSequence")
            Me._adapter.InsertCommand.Parameters.Add("@GSTRate", Global.System.Data.SqlDbType.Float, 0, "GSTRate")
            Me._adapter.InsertCommand.Parameters.Add("@GlobalCurrency", Global.System.Data.SqlDbType.NVarChar, 0, "GlobalCurrency")
            Me._adapter.InsertCommand.Parameters.Add("@ProcessType", Global.System.Data.SqlDbType.NVarChar, 0, "ProcessType")
            Me._adapter.InsertCommand.Parameters.Add("@RptPathStr", Global.System.Data.SqlDbType.NVarChar, 0, "RptPathStr")
            Me._adapter.InsertCommand.Parameters.Add("@SkipWeekendHoliday", Global.System.Data.SqlDbType.Bit, 0, "SkipWeekendHoliday")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[GlobalSdf] WHERE ([qCompanyID] = @Original_qCompanyID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[GlobalSdf] SET [qCompanyID] = @qCompanyID, [BizDate] = @BizDate, ["& _ 
                "LstBizDate] = @LstBizDate, [CloseDate] = @CloseDate, [EODLock] = @EODLock, [Curr"& _ 
                "Sequence] = @CurrSequence, [CurrCloseSequence] = @CurrCloseSequence, [GSTRate] ="& _ 
                " @GSTRate, [GlobalCurrency] = @GlobalCurrency, [ProcessType] = @ProcessType, [Rp"& _ 
                "tPathStr] = @RptPathStr, [SkipWeekendHoliday] = @SkipWeekendHoliday WHERE ([qCom"& _ 
                "panyID] = @Original_qCompanyID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID")
            Me._adapter.UpdateCommand.Parameters.Add("@BizDate", Global.System.Data.SqlDbType.DateTime, 0, "BizDate")
            Me._adapter.UpdateCommand.Parameters.Add("@LstBizDate", Global.System.Data.SqlDbType.DateTime, 0, "LstBizDate")
            Me._adapter.UpdateCommand.Parameters.Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 0, "CloseDate")
            Me._adapter.UpdateCommand.Parameters.Add("@EODLock", Global.System.Data.SqlDbType.Bit, 0, "EODLock")
            Me._adapter.UpdateCommand.Parameters.Add("@CurrSequence", Global.System.Data.SqlDbType.Int, 0, "CurrSequence")
            Me._adapter.UpdateCommand.Parameters.Add("@CurrCloseSequence", Global.System.Data.SqlDbType.Int, 0, "CurrCloseSequence")
            Me._adapter.UpdateCommand.Parameters.Add("@GSTRate", Global.System.Data.SqlDbType.Float, 0, "GSTRate")
            Me._adapter.UpdateCommand.Parameters.Add("@GlobalCurrency", Global.System.Data.SqlDbType.NVarChar, 0, "GlobalCurrency")
            Me._adapter.UpdateCommand.Parameters.Add("@ProcessType", Global.System.Data.SqlDbType.NVarChar, 0, "ProcessType")
            Me._adapter.UpdateCommand.Parameters.Add("@RptPathStr", Global.System.Data.SqlDbType.NVarChar, 0, "RptPathStr")
            Me._adapter.UpdateCommand.Parameters.Add("@SkipWeekendHoliday", Global.System.Data.SqlDbType.Bit, 0, "SkipWeekendHoliday")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.GlobalSdf"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.GlobalSdf WHERE qCompanyID = @CompanyID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@CompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetData() As dsCommonSdf.GlobalSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCommonSdf.GlobalSdfDataTable = New dsCommonSdf.GlobalSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByCompanyID(ByVal CompanyID As String) As dsCommonSdf.GlobalSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (CompanyID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CompanyID,String)
            End If
            Dim dataTable As dsCommonSdf.GlobalSdfDataTable = New dsCommonSdf.GlobalSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCommonSdf.GlobalSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ClosingDateHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ClosingDateHst"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[ClosingDateHst] ([ClosingDate]) VALUES (@ClosingDate)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@ClosingDate", Global.System.Data.SqlDbType.DateTime, 0, "ClosingDate")
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.ClosingDateHst WHERE ClosingDate >= @Date ORDER BY ClosingDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@Date", Global.System.Data.SqlDbType.DateTime, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT TOP 1 * FROM dbo.ClosingDateHst WHERE ClosingDate < @Date ORDER BY Closin"& _ 
                "gDate DESC"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@Date", Global.System.Data.SqlDbType.DateTime, 0, "")
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT MAX(ClosingDate) FROM dbo.ClosingDateHst WHERE ClosingDate < @Date"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add("@Date", Global.System.Data.SqlDbType.DateTime, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByDate(ByVal [Date] As Date) As dsCommonSdf.ClosingDateHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType([Date],Date)
            Dim dataTable As dsCommonSdf.ClosingDateHstDataTable = New dsCommonSdf.ClosingDateHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetClosingDateHst(ByVal [Date] As Date) As dsCommonSdf.ClosingDateHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType([Date],Date)
            Dim dataTable As dsCommonSdf.ClosingDateHstDataTable = New dsCommonSdf.ClosingDateHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetLstMonthCloseDate(ByVal [Date] As Date) As Global.System.Nullable(Of Date)
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType([Date],Date)
            Dim returnValue As Object = ExecuteScalar(command)
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Date)()
            Else
                Return New Global.System.Nullable(Of Date)(CType(returnValue,Date))
            End If
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCommonSdf.ClosingDateHstDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class ProcessSequenceSdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ProcessSequenceSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[ProcessSequenceSdf] SET [qScriptID] = @qScriptID, [Sequence] = @Se"& _ 
                "quence, [LastKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy, [RootScr"& _ 
                "ipt] = @RootScript, [ScriptDesc] = @ScriptDesc WHERE ([qScriptID] = @Original_qS"& _ 
                "criptID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qScriptID", Global.System.Data.SqlDbType.NVarChar, 0, "qScriptID")
            Me._adapter.UpdateCommand.Parameters.Add("@Sequence", Global.System.Data.SqlDbType.Int, 0, "Sequence")
            Me._adapter.UpdateCommand.Parameters.Add("@LastKeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "LastKeyInDate")
            Me._adapter.UpdateCommand.Parameters.Add("@LastKeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "LastKeyInBy")
            Me._adapter.UpdateCommand.Parameters.Add("@RootScript", Global.System.Data.SqlDbType.NVarChar, 0, "RootScript")
            Me._adapter.UpdateCommand.Parameters.Add("@ScriptDesc", Global.System.Data.SqlDbType.NVarChar, 0, "ScriptDesc")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qScriptID", Global.System.Data.SqlDbType.NVarChar, 0, "qScriptID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(4) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.ProcessSequenceSdf WHERE RootScript = @RootScript AND Sequence"& _ 
                " > 0 ORDER BY Sequence"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@RootScript", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.ProcessSequenceSdf WHERE RootScript = @RootScript AND Sequence"& _ 
                " = 0 ORDER BY qScriptID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@RootScript", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.ProcessSequenceSdf WHERE RootScript = @RootScript ORDER BY Seq"& _ 
                "uence"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add("@RootScript", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "UPDATE dbo.ProcessSequenceSdf SET Sequence = 0 WHERE RootScript = @RootScript"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add("@RootScript", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT * FROM dbo.ProcessSequenceSdf WHERE qScriptID = @ScriptID"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add("@ScriptID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByRootScript(ByVal RootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (RootScript Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RootScript,String)
            End If
            Dim dataTable As dsCommonSdf.ProcessSequenceSdfDataTable = New dsCommonSdf.ProcessSequenceSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetNonSelectedScript(ByVal RootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (RootScript Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RootScript,String)
            End If
            Dim dataTable As dsCommonSdf.ProcessSequenceSdfDataTable = New dsCommonSdf.ProcessSequenceSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetAllDataByRootScript(ByVal RootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (RootScript Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RootScript,String)
            End If
            Dim dataTable As dsCommonSdf.ProcessSequenceSdfDataTable = New dsCommonSdf.ProcessSequenceSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function ResetProcessSequence(ByVal RootScript As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            If (RootScript Is Nothing) Then
                command.Parameters(0).Value = Global.System.DBNull.Value
            Else
                command.Parameters(0).Value = CType(RootScript,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function GetDataByScriptID(ByVal ScriptID As String) As dsCommonSdf.ProcessSequenceSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (ScriptID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ScriptID,String)
            End If
            Dim dataTable As dsCommonSdf.ProcessSequenceSdfDataTable = New dsCommonSdf.ProcessSequenceSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCommonSdf.ProcessSequenceSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class WorkDayTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "WorkDay"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetWorkDay"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@Date", Global.System.Data.SqlDbType.DateTime, 0, "")
            Me._commandCollection(0).Parameters.Add("@Interval", Global.System.Data.SqlDbType.Int, 0, "")
            Me._commandCollection(0).Parameters.Add("@CountryID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@IncludeWeekend", Global.System.Data.SqlDbType.Bit, 0, "")
        End Sub

        Public Overloads Overridable Function GetWorkDay(ByVal [Date] As Date, ByVal Interval As Integer, ByVal CountryID As String, ByVal IncludeWeekend As Boolean) As dsCommonSdf.WorkDayDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType([Date],Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Interval,Integer)
            If (CountryID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(CountryID,String)
            End If
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(IncludeWeekend,Boolean)
            Dim dataTable As dsCommonSdf.WorkDayDataTable = New dsCommonSdf.WorkDayDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class WeekDayTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "WeekDay"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GetWeekDayMonthEndIncluded"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@Interval", Global.System.Data.SqlDbType.Int, 0, "")
            Me._commandCollection(0).Parameters.Add("@Date", Global.System.Data.SqlDbType.DateTime, 0, "")
            Me._commandCollection(0).Parameters.Add("@CompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@IncludeHoliday", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetWeekDayMonthEndIncluded(ByVal Interval As Integer, ByVal [Date] As Date, ByVal CompanyID As String, ByVal IncludeHoliday As String) As dsCommonSdf.WeekDayDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Interval,Integer)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType([Date],Date)
            If (CompanyID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(CompanyID,String)
            End If
            If (IncludeHoliday Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(IncludeHoliday,String)
            End If
            Dim dataTable As dsCommonSdf.WeekDayDataTable = New dsCommonSdf.WeekDayDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_CheckWeekendHolidayTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_CheckWeekendHoliday"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_CheckWeekendHoliday"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@CountryID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Date", Global.System.Data.SqlDbType.DateTime, 0, "")
        End Sub

        Public Overloads Overridable Function CheckWeekendHoliday(ByVal CountryID As String, ByVal [Date] As Date) As dsCommonSdf.sp_CheckWeekendHolidayDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CountryID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(CountryID,String)
            End If
            Me.Adapter.SelectCommand.Parameters(2).Value = CType([Date],Date)
            Dim dataTable As dsCommonSdf.sp_CheckWeekendHolidayDataTable = New dsCommonSdf.sp_CheckWeekendHolidayDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_ComponentDefaultLookUpTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_ComponentDefaultLookUp"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_ComponentDefaultLookUp"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@ColumnsList", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@TableName", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Option", Global.System.Data.SqlDbType.Int, 0, "")
            Me._commandCollection(0).Parameters.Add("@Key", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Criteria", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@OrderBy", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@FilterBy", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetData(ByVal ColumnsList As String, ByVal TableName As String, ByVal [Option] As Integer, ByVal Key As String, ByVal Criteria As String, ByVal OrderBy As String, ByVal FilterBy As String) As dsCommonSdf.sp_ComponentDefaultLookUpDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (ColumnsList Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(ColumnsList,String)
            End If
            If (TableName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(TableName,String)
            End If
            Me.Adapter.SelectCommand.Parameters(3).Value = CType([Option],Integer)
            If (Key Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(Key,String)
            End If
            If (Criteria Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(Criteria,String)
            End If
            If (OrderBy Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(6).Value = CType(OrderBy,String)
            End If
            If (FilterBy Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(7).Value = CType(FilterBy,String)
            End If
            Dim dataTable As dsCommonSdf.sp_ComponentDefaultLookUpDataTable = New dsCommonSdf.sp_ComponentDefaultLookUpDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_DynamicLoopUpTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_DynamicLoopUp"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_DynamicLoopUp"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@ColumnsList", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@TableName", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Key", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Criteria", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@OrderBy", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@FilterBy", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetData(ByVal ColumnsList As String, ByVal TableName As String, ByVal Key As String, ByVal Criteria As String, ByVal OrderBy As String, ByVal FilterBy As String) As dsCommonSdf.sp_DynamicLoopUpDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (ColumnsList Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(ColumnsList,String)
            End If
            If (TableName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(TableName,String)
            End If
            If (Key Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(Key,String)
            End If
            If (Criteria Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(Criteria,String)
            End If
            If (OrderBy Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(5).Value = CType(OrderBy,String)
            End If
            If (FilterBy Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(6).Value = CType(FilterBy,String)
            End If
            Dim dataTable As dsCommonSdf.sp_DynamicLoopUpDataTable = New dsCommonSdf.sp_DynamicLoopUpDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_DeleteTableRowTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_DeleteTableRow"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@TableName", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Col", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Key", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Criteria", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function DeleteTableRow(ByVal TableName As String, ByVal Col As String, ByVal Key As String, ByVal Criteria As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            If (TableName Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(TableName,String)
            End If
            If (Col Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(Col,String)
            End If
            If (Key Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(Key,String)
            End If
            If (Criteria Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(Criteria,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class sp_ClosingDateHstFormatTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "sp_ClosingDateHstFormat"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_ClosingDateHstFormat"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(0).Parameters.Add("@Filter", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetClosingDateinString(ByVal Filter As String) As dsCommonSdf.sp_ClosingDateHstFormatDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Filter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Filter,String)
            End If
            Dim dataTable As dsCommonSdf.sp_ClosingDateHstFormatDataTable = New dsCommonSdf.sp_ClosingDateHstFormatDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAACompanySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "aaAAACompanySdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[aaAAACompanySdf] ([qCompanyID], [CompanyName], [RegNo], [Addr"& _ 
                "ess], [Tel], [Email], [qCountryID]) VALUES (@qCompanyID, @CompanyName, @RegNo, @"& _ 
                "Address, @Tel, @Email, @qCountryID)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID")
            Me._adapter.InsertCommand.Parameters.Add("@CompanyName", Global.System.Data.SqlDbType.NVarChar, 0, "CompanyName")
            Me._adapter.InsertCommand.Parameters.Add("@RegNo", Global.System.Data.SqlDbType.NVarChar, 0, "RegNo")
            Me._adapter.InsertCommand.Parameters.Add("@Address", Global.System.Data.SqlDbType.NVarChar, 0, "Address")
            Me._adapter.InsertCommand.Parameters.Add("@Tel", Global.System.Data.SqlDbType.NVarChar, 0, "Tel")
            Me._adapter.InsertCommand.Parameters.Add("@Email", Global.System.Data.SqlDbType.NVarChar, 0, "Email")
            Me._adapter.InsertCommand.Parameters.Add("@qCountryID", Global.System.Data.SqlDbType.NVarChar, 0, "qCountryID")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[aaAAACompanySdf] WHERE ([qCompanyID] = @Original_qCompanyID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[aaAAACompanySdf] SET [qCompanyID] = @qCompanyID, [CompanyName] = @"& _ 
                "CompanyName, [RegNo] = @RegNo, [Address] = @Address, [Tel] = @Tel, [Email] = @Em"& _ 
                "ail, [qCountryID] = @qCountryID WHERE ([qCompanyID] = @Original_qCompanyID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID")
            Me._adapter.UpdateCommand.Parameters.Add("@CompanyName", Global.System.Data.SqlDbType.NVarChar, 0, "CompanyName")
            Me._adapter.UpdateCommand.Parameters.Add("@RegNo", Global.System.Data.SqlDbType.NVarChar, 0, "RegNo")
            Me._adapter.UpdateCommand.Parameters.Add("@Address", Global.System.Data.SqlDbType.NVarChar, 0, "Address")
            Me._adapter.UpdateCommand.Parameters.Add("@Tel", Global.System.Data.SqlDbType.NVarChar, 0, "Tel")
            Me._adapter.UpdateCommand.Parameters.Add("@Email", Global.System.Data.SqlDbType.NVarChar, 0, "Email")
            Me._adapter.UpdateCommand.Parameters.Add("@qCountryID", Global.System.Data.SqlDbType.NVarChar, 0, "qCountryID")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.aaAAACompanySdf WHERE qCompanyID = @qCompanyID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByqCompanyID(ByVal qCompanyID As String) As dsCommonSdf.aaAAACompanySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qCompanyID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qCompanyID,String)
            End If
            Dim dataTable As dsCommonSdf.aaAAACompanySdfDataTable = New dsCommonSdf.aaAAACompanySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCommonSdf.aaAAACompanySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class GlobalSdfViewTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "GlobalSdfView"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.GlobalSdfView"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function GetGlobalSdfView() As dsCommonSdf.GlobalSdfViewDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCommonSdf.GlobalSdfViewDataTable = New dsCommonSdf.GlobalSdfViewDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class v_GlobalSequenceTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_GlobalSequence"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.v_GlobalSequence WHERE qCompanyID = @CompanyID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@CompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetGlobalSequencebyCoID(ByVal CompanyID As String) As dsCommonSdf.v_GlobalSequenceDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CompanyID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CompanyID,String)
            End If
            Dim dataTable As dsCommonSdf.v_GlobalSequenceDataTable = New dsCommonSdf.v_GlobalSequenceDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAACommonHolidaySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "aaAAACommonHolidaySdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[aaAAACommonHolidaySdf] ([qComHolidayID], [ComHolidayDesc], [C"& _ 
                "omHolidayDate], [qCountryID], [KeyInDate], [KeyInBy]) VALUES (@qComHolidayID, @C"& _ 
                "omHolidayDesc, @ComHolidayDate, @qCountryID, @KeyInDate, @KeyInBy)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qComHolidayID", Global.System.Data.SqlDbType.NVarChar, 0, "qComHolidayID")
            Me._adapter.InsertCommand.Parameters.Add("@ComHolidayDesc", Global.System.Data.SqlDbType.NVarChar, 0, "ComHolidayDesc")
            Me._adapter.InsertCommand.Parameters.Add("@ComHolidayDate", Global.System.Data.SqlDbType.NVarChar, 0, "ComHolidayDate")
            Me._adapter.InsertCommand.Parameters.Add("@qCountryID", Global.System.Data.SqlDbType.NVarChar, 0, "qCountryID")
            Me._adapter.InsertCommand.Parameters.Add("@KeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "KeyInDate")
            Me._adapter.InsertCommand.Parameters.Add("@KeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "KeyInBy")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[aaAAACommonHolidaySdf] WHERE ([qComHolidayID] = @Original_qCo"& _ 
                "mHolidayID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qComHolidayID", Global.System.Data.SqlDbType.NVarChar, 0, "qComHolidayID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[aaAAACommonHolidaySdf] SET [qComHolidayID] = @qComHolidayID, [ComH"& _ 
                "olidayDesc] = @ComHolidayDesc, [ComHolidayDate] = @ComHolidayDate, [qCountryID] "& _ 
                "= @qCountryID, [KeyInDate] = @KeyInDate, [KeyInBy] = @KeyInBy WHERE ([qComHolida"& _ 
                "yID] = @Original_qComHolidayID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qComHolidayID", Global.System.Data.SqlDbType.NVarChar, 0, "qComHolidayID")
            Me._adapter.UpdateCommand.Parameters.Add("@ComHolidayDesc", Global.System.Data.SqlDbType.NVarChar, 0, "ComHolidayDesc")
            Me._adapter.UpdateCommand.Parameters.Add("@ComHolidayDate", Global.System.Data.SqlDbType.NVarChar, 0, "ComHolidayDate")
            Me._adapter.UpdateCommand.Parameters.Add("@qCountryID", Global.System.Data.SqlDbType.NVarChar, 0, "qCountryID")
            Me._adapter.UpdateCommand.Parameters.Add("@KeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "KeyInDate")
            Me._adapter.UpdateCommand.Parameters.Add("@KeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "KeyInBy")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qComHolidayID", Global.System.Data.SqlDbType.NVarChar, 0, "qComHolidayID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.aaAAACommonHolidaySdf WHERE qCountryID = @CountryID ORDER BY C"& _ 
                "omHolidayDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@CountryID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.aaAAACommonHolidaySdf WHERE qCountryID = @CountryID AND ComHol"& _ 
                "idayDate = @Date"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@CountryID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1).Parameters.Add("@Date", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetComHolByCountryID(ByVal CountryID As String) As dsCommonSdf.aaAAACommonHolidaySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CountryID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CountryID,String)
            End If
            Dim dataTable As dsCommonSdf.aaAAACommonHolidaySdfDataTable = New dsCommonSdf.aaAAACommonHolidaySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetComHolByCountryNDate(ByVal CountryID As String, ByVal [Date] As String) As dsCommonSdf.aaAAACommonHolidaySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (CountryID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CountryID,String)
            End If
            If ([Date] Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType([Date],String)
            End If
            Dim dataTable As dsCommonSdf.aaAAACommonHolidaySdfDataTable = New dsCommonSdf.aaAAACommonHolidaySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCommonSdf.aaAAACommonHolidaySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAAHolidaySdfTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "aaAAAHolidaySdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[aaAAAHolidaySdf] ([qHolidayCodeID], [HolidayDesc], [qStateID]"& _ 
                ", [HolidayDate], [qCountryID], [KeyInDate], [KeyInBy]) VALUES (@qHolidayCodeID, "& _ 
                "@HolidayDesc, @qStateID, @HolidayDate, @qCountryID, @KeyInDate, @KeyInBy)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qHolidayCodeID", Global.System.Data.SqlDbType.NVarChar, 0, "qHolidayCodeID")
            Me._adapter.InsertCommand.Parameters.Add("@HolidayDesc", Global.System.Data.SqlDbType.NVarChar, 0, "HolidayDesc")
            Me._adapter.InsertCommand.Parameters.Add("@qStateID", Global.System.Data.SqlDbType.NVarChar, 0, "qStateID")
            Me._adapter.InsertCommand.Parameters.Add("@HolidayDate", Global.System.Data.SqlDbType.DateTime, 0, "HolidayDate")
            Me._adapter.InsertCommand.Parameters.Add("@qCountryID", Global.System.Data.SqlDbType.NVarChar, 0, "qCountryID")
            Me._adapter.InsertCommand.Parameters.Add("@KeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "KeyInDate")
            Me._adapter.InsertCommand.Parameters.Add("@KeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "KeyInBy")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[aaAAAHolidaySdf] WHERE ([qHolidayCodeID] = @Original_qHoliday"& _ 
                "CodeID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qHolidayCodeID", Global.System.Data.SqlDbType.NVarChar, 0, "qHolidayCodeID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[aaAAAHolidaySdf] SET [qHolidayCodeID] = @qHolidayCodeID, [HolidayD"& _ 
                "esc] = @HolidayDesc, [qStateID] = @qStateID, [HolidayDate] = @HolidayDate, [qCou"& _ 
                "ntryID] = @qCountryID, [KeyInDate] = @KeyInDate, [KeyInBy] = @KeyInBy WHERE ([qH"& _ 
                "olidayCodeID] = @Original_qHolidayCodeID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qHolidayCodeID", Global.System.Data.SqlDbType.NVarChar, 0, "qHolidayCodeID")
            Me._adapter.UpdateCommand.Parameters.Add("@HolidayDesc", Global.System.Data.SqlDbType.NVarChar, 0, "HolidayDesc")
            Me._adapter.UpdateCommand.Parameters.Add("@qStateID", Global.System.Data.SqlDbType.NVarChar, 0, "qStateID")
            Me._adapter.UpdateCommand.Parameters.Add("@HolidayDate", Global.System.Data.SqlDbType.DateTime, 0, "HolidayDate")
            Me._adapter.UpdateCommand.Parameters.Add("@qCountryID", Global.System.Data.SqlDbType.NVarChar, 0, "qCountryID")
            Me._adapter.UpdateCommand.Parameters.Add("@KeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "KeyInDate")
            Me._adapter.UpdateCommand.Parameters.Add("@KeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "KeyInBy")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qHolidayCodeID", Global.System.Data.SqlDbType.NVarChar, 0, "qHolidayCodeID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.aaAAAHolidaySdf WHERE qCountryID = @CountryID AND qStateID = @"& _ 
                "StateID AND HolidayDate BETWEEN @MinDate AND @MaxDate ORDER BY HolidayDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@CountryID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@StateID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@MinDate", Global.System.Data.SqlDbType.DateTime, 0, "")
            Me._commandCollection(0).Parameters.Add("@MaxDate", Global.System.Data.SqlDbType.DateTime, 0, "")
        End Sub

        Public Overloads Overridable Function GetHolByCountryStateIDMinMaxDate(ByVal CountryID As String, ByVal StateID As String, ByVal MinDate As Date, ByVal MaxDate As Date) As dsCommonSdf.aaAAAHolidaySdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (CountryID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CountryID,String)
            End If
            If (StateID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(StateID,String)
            End If
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(MinDate,Date)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(MaxDate,Date)
            Dim dataTable As dsCommonSdf.aaAAAHolidaySdfDataTable = New dsCommonSdf.aaAAAHolidaySdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCommonSdf.aaAAAHolidaySdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class
End Namespace
