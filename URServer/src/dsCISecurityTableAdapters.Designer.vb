Option Strict Off
Option Explicit On

'TableAdapters of dsCISecurity: written by hand in the pattern of the Visual Studio generated code, with only
'the queries the code calls. The SQL runs against the objects of database/UNITREG.sql.
Namespace dsCISecurityTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAAAuditLogTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "aaAAAAuditLog"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[aaAAAAuditLog] ([ActionDate], [ActionType], [StatementQuery],"& _ 
                " [StatementValues], [Category], [TableName], [UserID], [remark], [IPAddress]) VA"& _ 
                "LUES (@ActionDate, @ActionType, @StatementQuery, @StatementValues, @Category, @T"& _ 
                "ableName, @UserID, @remark, @IPAddress)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@ActionDate", Global.System.Data.SqlDbType.DateTime, 0, "ActionDate")
            Me._adapter.InsertCommand.Parameters.Add("@ActionType", Global.System.Data.SqlDbType.NVarChar, 0, "ActionType")
            Me._adapter.InsertCommand.Parameters.Add("@StatementQuery", Global.System.Data.SqlDbType.NVarChar, 0, "StatementQuery")
            Me._adapter.InsertCommand.Parameters.Add("@StatementValues", Global.System.Data.SqlDbType.NVarChar, 0, "StatementValues")
            Me._adapter.InsertCommand.Parameters.Add("@Category", Global.System.Data.SqlDbType.NVarChar, 0, "Category")
            Me._adapter.InsertCommand.Parameters.Add("@TableName", Global.System.Data.SqlDbType.NVarChar, 0, "TableName")
            Me._adapter.InsertCommand.Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "UserID")
            Me._adapter.InsertCommand.Parameters.Add("@remark", Global.System.Data.SqlDbType.NVarChar, 0, "remark")
            Me._adapter.InsertCommand.Parameters.Add("@IPAddress", Global.System.Data.SqlDbType.NVarChar, 0, "IPAddress")
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(-1) {}
        End Sub

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.aaAAAAuditLogDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class aaAAAEventLogTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "aaAAAEventLog"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[aaAAAEventLog] ([qEventId], [qEventType], [EventComputer], [E"& _ 
                "ventDateTime], [EventDesc], [EventMethod], [EventNum], [EventSource], [EventUser"& _ 
                "ID]) VALUES (@qEventId, @qEventType, @EventComputer, @EventDateTime, @EventDesc,"& _ 
                " @EventMethod, @EventNum, @EventSource, @EventUserID)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qEventId", Global.System.Data.SqlDbType.NVarChar, 0, "qEventId")
            Me._adapter.InsertCommand.Parameters.Add("@qEventType", Global.System.Data.SqlDbType.NVarChar, 0, "qEventType")
            Me._adapter.InsertCommand.Parameters.Add("@EventComputer", Global.System.Data.SqlDbType.NVarChar, 0, "EventComputer")
            Me._adapter.InsertCommand.Parameters.Add("@EventDateTime", Global.System.Data.SqlDbType.DateTime, 0, "EventDateTime")
            Me._adapter.InsertCommand.Parameters.Add("@EventDesc", Global.System.Data.SqlDbType.NVarChar, 0, "EventDesc")
            Me._adapter.InsertCommand.Parameters.Add("@EventMethod", Global.System.Data.SqlDbType.NVarChar, 0, "EventMethod")
            Me._adapter.InsertCommand.Parameters.Add("@EventNum", Global.System.Data.SqlDbType.NVarChar, 0, "EventNum")
            Me._adapter.InsertCommand.Parameters.Add("@EventSource", Global.System.Data.SqlDbType.NVarChar, 0, "EventSource")
            Me._adapter.InsertCommand.Parameters.Add("@EventUserID", Global.System.Data.SqlDbType.NVarChar, 0, "EventUserID")
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(-1) {}
        End Sub

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.aaAAAEventLogDataTable) As Integer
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
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "aaAAARunningNoPrefSdf"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[aaAAARunningNoPrefSdf] SET [qPrefix] = @qPrefix, [PrefixSep] = @Pr"& _ 
                "efixSep, [ResetByYear] = @ResetByYear, [FinYear] = @FinYear, [NoOfYear] = @NoOfY"& _ 
                "ear, [ResetByMth] = @ResetByMth, [FinMth] = @FinMth, [CurRunNo] = @CurRunNo, [Ru"& _ 
                "nNoLength] = @RunNoLength WHERE ([qPrefix] = @Original_qPrefix)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qPrefix", Global.System.Data.SqlDbType.NVarChar, 0, "qPrefix")
            Me._adapter.UpdateCommand.Parameters.Add("@PrefixSep", Global.System.Data.SqlDbType.NVarChar, 0, "PrefixSep")
            Me._adapter.UpdateCommand.Parameters.Add("@ResetByYear", Global.System.Data.SqlDbType.Int, 0, "ResetByYear")
            Me._adapter.UpdateCommand.Parameters.Add("@FinYear", Global.System.Data.SqlDbType.Int, 0, "FinYear")
            Me._adapter.UpdateCommand.Parameters.Add("@NoOfYear", Global.System.Data.SqlDbType.Int, 0, "NoOfYear")
            Me._adapter.UpdateCommand.Parameters.Add("@ResetByMth", Global.System.Data.SqlDbType.Int, 0, "ResetByMth")
            Me._adapter.UpdateCommand.Parameters.Add("@FinMth", Global.System.Data.SqlDbType.Int, 0, "FinMth")
            Me._adapter.UpdateCommand.Parameters.Add("@CurRunNo", Global.System.Data.SqlDbType.Decimal, 0, "CurRunNo")
            Me._adapter.UpdateCommand.Parameters.Add("@RunNoLength", Global.System.Data.SqlDbType.Int, 0, "RunNoLength")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qPrefix", Global.System.Data.SqlDbType.NVarChar, 0, "qPrefix").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.aaAAARunningNoPrefSdf WHERE qPrefix = @Prefix"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@Prefix", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByPrefix(ByVal Prefix As String) As dsCISecurity.aaAAARunningNoPrefSdfDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Prefix Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Prefix,String)
            End If
            Dim dataTable As dsCISecurity.aaAAARunningNoPrefSdfDataTable = New dsCISecurity.aaAAARunningNoPrefSdfDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.aaAAARunningNoPrefSdfDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class SysDateTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SysDate"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_SysDate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
        End Sub

        Public Overloads Overridable Function GetSystemDate() As dsCISecurity.SysDateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCISecurity.SysDateDataTable = New dsCISecurity.SysDateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _SettingTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "_Setting"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[_Setting] ([S_Name], [S_Value], [S_Type], [S_Desc]) VALUES (@"& _ 
                "S_Name, @S_Value, @S_Type, @S_Desc)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@S_Name", Global.System.Data.SqlDbType.NVarChar, 0, "S_Name")
            Me._adapter.InsertCommand.Parameters.Add("@S_Value", Global.System.Data.SqlDbType.NVarChar, 0, "S_Value")
            Me._adapter.InsertCommand.Parameters.Add("@S_Type", Global.System.Data.SqlDbType.NVarChar, 0, "S_Type")
            Me._adapter.InsertCommand.Parameters.Add("@S_Desc", Global.System.Data.SqlDbType.NVarChar, 0, "S_Desc")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[_Setting] WHERE ([S_Name] = @Original_S_Name)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_S_Name", Global.System.Data.SqlDbType.NVarChar, 0, "S_Name").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[_Setting] SET [S_Name] = @S_Name, [S_Value] = @S_Value, [S_Type] ="& _ 
                " @S_Type, [S_Desc] = @S_Desc WHERE ([S_Name] = @Original_S_Name)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@S_Name", Global.System.Data.SqlDbType.NVarChar, 0, "S_Name")
            Me._adapter.UpdateCommand.Parameters.Add("@S_Value", Global.System.Data.SqlDbType.NVarChar, 0, "S_Value")
            Me._adapter.UpdateCommand.Parameters.Add("@S_Type", Global.System.Data.SqlDbType.NVarChar, 0, "S_Type")
            Me._adapter.UpdateCommand.Parameters.Add("@S_Desc", Global.System.Data.SqlDbType.NVarChar, 0, "S_Desc")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_S_Name", Global.System.Data.SqlDbType.NVarChar, 0, "S_Name").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo._Setting WHERE RTRIM(S_Name) = RTRIM(@SettingName)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@SettingName", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo._Setting WHERE S_Type = @SettingType ORDER BY S_Name"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@SettingType", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataBySettingName(ByVal SettingName As String) As dsCISecurity._SettingDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (SettingName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SettingName,String)
            End If
            Dim dataTable As dsCISecurity._SettingDataTable = New dsCISecurity._SettingDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataBySettingType(ByVal SettingType As String) As dsCISecurity._SettingDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (SettingType Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SettingType,String)
            End If
            Dim dataTable As dsCISecurity._SettingDataTable = New dsCISecurity._SettingDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity._SettingDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _SettingCategoryTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "_SettingCategory"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo._SettingCategory ORDER BY S_Type"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function GetData() As dsCISecurity._SettingCategoryDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCISecurity._SettingCategoryDataTable = New dsCISecurity._SettingCategoryDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _UsersTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "_Users"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[_Users] ([qUserID], [Password], [FirstName], [LastName], [Job"& _ 
                "Title], [Email], [Tel], [Mobile], [Locked], [WrongPasswordCount], [Active], [Dor"& _ 
                "mant], [Suspend], [PasswordExpiry], [CreatedDate], [qCompanyID], [Reset], [LastP"& _ 
                "asswordChange], [StartDate], [EndDate], [LastLogin], [LastKeyInDate], [LastKeyIn"& _ 
                "By]) VALUES (@qUserID, @Password, @FirstName, @LastName, @JobTitle, @Email, @Tel"& _ 
                ", @Mobile, @Locked, @WrongPasswordCount, @Active, @Dormant, @Suspend, @PasswordE"& _ 
                "xpiry, @CreatedDate, @qCompanyID, @Reset, @LastPasswordChange, @StartDate, @EndD"& _ 
                "ate, @LastLogin, @LastKeyInDate, @LastKeyInBy)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID")
            Me._adapter.InsertCommand.Parameters.Add("@Password", Global.System.Data.SqlDbType.NVarChar, 0, "Password")
            Me._adapter.InsertCommand.Parameters.Add("@FirstName", Global.System.Data.SqlDbType.NVarChar, 0, "FirstName")
            Me._adapter.InsertCommand.Parameters.Add("@LastName", Global.System.Data.SqlDbType.NVarChar, 0, "LastName")
            Me._adapter.InsertCommand.Parameters.Add("@JobTitle", Global.System.Data.SqlDbType.NVarChar, 0, "JobTitle")
            Me._adapter.InsertCommand.Parameters.Add("@Email", Global.System.Data.SqlDbType.NVarChar, 0, "Email")
            Me._adapter.InsertCommand.Parameters.Add("@Tel", Global.System.Data.SqlDbType.NVarChar, 0, "Tel")
            Me._adapter.InsertCommand.Parameters.Add("@Mobile", Global.System.Data.SqlDbType.NVarChar, 0, "Mobile")
            Me._adapter.InsertCommand.Parameters.Add("@Locked", Global.System.Data.SqlDbType.Bit, 0, "Locked")
            Me._adapter.InsertCommand.Parameters.Add("@WrongPasswordCount", Global.System.Data.SqlDbType.Int, 0, "WrongPasswordCount")
            Me._adapter.InsertCommand.Parameters.Add("@Active", Global.System.Data.SqlDbType.Bit, 0, "Active")
            Me._adapter.InsertCommand.Parameters.Add("@Dormant", Global.System.Data.SqlDbType.Bit, 0, "Dormant")
            Me._adapter.InsertCommand.Parameters.Add("@Suspend", Global.System.Data.SqlDbType.Bit, 0, "Suspend")
            Me._adapter.InsertCommand.Parameters.Add("@PasswordExpiry", Global.System.Data.SqlDbType.Bit, 0, "PasswordExpiry")
            Me._adapter.InsertCommand.Parameters.Add("@CreatedDate", Global.System.Data.SqlDbType.DateTime, 0, "CreatedDate")
            Me._adapter.InsertCommand.Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID")
            Me._adapter.InsertCommand.Parameters.Add("@Reset", Global.System.Data.SqlDbType.Bit, 0, "Reset")
            Me._adapter.InsertCommand.Parameters.Add("@LastPasswordChange", Global.System.Data.SqlDbType.DateTime, 0, "LastPasswordChange")
            Me._adapter.InsertCommand.Parameters.Add("@StartDate", Global.System.Data.SqlDbType.DateTime, 0, "StartDate")
            Me._adapter.InsertCommand.Parameters.Add("@EndDate", Global.System.Data.SqlDbType.DateTime, 0, "EndDate")
            Me._adapter.InsertCommand.Parameters.Add("@LastLogin", Global.System.Data.SqlDbType.DateTime, 0, "LastLogin")
            Me._adapter.InsertCommand.Parameters.Add("@LastKeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "LastKeyInDate")
            Me._adapter.InsertCommand.Parameters.Add("@LastKeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "LastKeyInBy")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[_Users] WHERE ([qUserID] = @Original_qUserID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[_Users] SET [qUserID] = @qUserID, [Password] = @Password, [FirstNa"& _ 
                "me] = @FirstName, [LastName] = @LastName, [JobTitle] = @JobTitle, [Email] = @Ema"& _ 
                "il, [Tel] = @Tel, [Mobile] = @Mobile, [Locked] = @Locked, [WrongPasswordCount] ="& _ 
                " @WrongPasswordCount, [Active] = @Active, [Dormant] = @Dormant, [Suspend] = @Sus"& _ 
                "pend, [PasswordExpiry] = @PasswordExpiry, [CreatedDate] = @CreatedDate, [qCompan"& _ 
                "yID] = @qCompanyID, [Reset] = @Reset, [LastPasswordChange] = @LastPasswordChange"& _ 
                ", [StartDate] = @StartDate, [EndDate] = @EndDate, [LastLogin] = @LastLogin, [Las"& _ 
                "tKeyInDate] = @LastKeyInDate, [LastKeyInBy] = @LastKeyInBy WHERE ([qUserID] = @O"& _ 
                "riginal_qUserID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID")
            Me._adapter.UpdateCommand.Parameters.Add("@Password", Global.System.Data.SqlDbType.NVarChar, 0, "Password")
            Me._adapter.UpdateCommand.Parameters.Add("@FirstName", Global.System.Data.SqlDbType.NVarChar, 0, "FirstName")
            Me._adapter.UpdateCommand.Parameters.Add("@LastName", Global.System.Data.SqlDbType.NVarChar, 0, "LastName")
            Me._adapter.UpdateCommand.Parameters.Add("@JobTitle", Global.System.Data.SqlDbType.NVarChar, 0, "JobTitle")
            Me._adapter.UpdateCommand.Parameters.Add("@Email", Global.System.Data.SqlDbType.NVarChar, 0, "Email")
            Me._adapter.UpdateCommand.Parameters.Add("@Tel", Global.System.Data.SqlDbType.NVarChar, 0, "Tel")
            Me._adapter.UpdateCommand.Parameters.Add("@Mobile", Global.System.Data.SqlDbType.NVarChar, 0, "Mobile")
            Me._adapter.UpdateCommand.Parameters.Add("@Locked", Global.System.Data.SqlDbType.Bit, 0, "Locked")
            Me._adapter.UpdateCommand.Parameters.Add("@WrongPasswordCount", Global.System.Data.SqlDbType.Int, 0, "WrongPasswordCount")
            Me._adapter.UpdateCommand.Parameters.Add("@Active", Global.System.Data.SqlDbType.Bit, 0, "Active")
            Me._adapter.UpdateCommand.Parameters.Add("@Dormant", Global.System.Data.SqlDbType.Bit, 0, "Dormant")
            Me._adapter.UpdateCommand.Parameters.Add("@Suspend", Global.System.Data.SqlDbType.Bit, 0, "Suspend")
            Me._adapter.UpdateCommand.Parameters.Add("@PasswordExpiry", Global.System.Data.SqlDbType.Bit, 0, "PasswordExpiry")
            Me._adapter.UpdateCommand.Parameters.Add("@CreatedDate", Global.System.Data.SqlDbType.DateTime, 0, "CreatedDate")
            Me._adapter.UpdateCommand.Parameters.Add("@qCompanyID", Global.System.Data.SqlDbType.NVarChar, 0, "qCompanyID")
            Me._adapter.UpdateCommand.Parameters.Add("@Reset", Global.System.Data.SqlDbType.Bit, 0, "Reset")
            Me._adapter.UpdateCommand.Parameters.Add("@LastPasswordChange", Global.System.Data.SqlDbType.DateTime, 0, "LastPasswordChange")
            Me._adapter.UpdateCommand.Parameters.Add("@StartDate", Global.System.Data.SqlDbType.DateTime, 0, "StartDate")
            Me._adapter.UpdateCommand.Parameters.Add("@EndDate", Global.System.Data.SqlDbType.DateTime, 0, "EndDate")
            Me._adapter.UpdateCommand.Parameters.Add("@LastLogin", Global.System.Data.SqlDbType.DateTime, 0, "LastLogin")
            Me._adapter.UpdateCommand.Parameters.Add("@LastKeyInDate", Global.System.Data.SqlDbType.DateTime, 0, "LastKeyInDate")
            Me._adapter.UpdateCommand.Parameters.Add("@LastKeyInBy", Global.System.Data.SqlDbType.NVarChar, 0, "LastKeyInBy")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo._Users WHERE qUserID = @UserID AND Password = @Password"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@Password", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo._Users WHERE qUserID = @UserID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByUserPassword(ByVal UserID As String, ByVal Password As String) As dsCISecurity._UsersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserID,String)
            End If
            If (Password Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Password,String)
            End If
            Dim dataTable As dsCISecurity._UsersDataTable = New dsCISecurity._UsersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByUserID(ByVal UserID As String) As dsCISecurity._UsersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserID,String)
            End If
            Dim dataTable As dsCISecurity._UsersDataTable = New dsCISecurity._UsersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity._UsersDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _UserAuthenticationLogTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "_UserAuthenticationLog"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[_UserAuthenticationLog] ([qAutEvent_ID], [Event_Time], [U_ID]"& _ 
                ", [IP_Address], [Machine_Name], [Event_Type], [Event_Details]) VALUES (@qAutEven"& _ 
                "t_ID, @Event_Time, @U_ID, @IP_Address, @Machine_Name, @Event_Type, @Event_Detail"& _ 
                "s)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qAutEvent_ID", Global.System.Data.SqlDbType.NVarChar, 0, "qAutEvent_ID")
            Me._adapter.InsertCommand.Parameters.Add("@Event_Time", Global.System.Data.SqlDbType.DateTime, 0, "Event_Time")
            Me._adapter.InsertCommand.Parameters.Add("@U_ID", Global.System.Data.SqlDbType.NVarChar, 0, "U_ID")
            Me._adapter.InsertCommand.Parameters.Add("@IP_Address", Global.System.Data.SqlDbType.NVarChar, 0, "IP_Address")
            Me._adapter.InsertCommand.Parameters.Add("@Machine_Name", Global.System.Data.SqlDbType.NVarChar, 0, "Machine_Name")
            Me._adapter.InsertCommand.Parameters.Add("@Event_Type", Global.System.Data.SqlDbType.NVarChar, 0, "Event_Type")
            Me._adapter.InsertCommand.Parameters.Add("@Event_Details", Global.System.Data.SqlDbType.NVarChar, 0, "Event_Details")
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(-1) {}
        End Sub

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity._UserAuthenticationLogDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class UserRoleTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "UserRole"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[UserRole] ([qUserID], [qRole]) VALUES (@qUserID, @qRole)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID")
            Me._adapter.InsertCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[UserRole] WHERE ([qUserID] = @Original_qUserID) AND ([qRole] "& _ 
                "= @Original_qRole)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[UserRole] SET [qUserID] = @qUserID, [qRole] = @qRole WHERE ([qUser"& _ 
                "ID] = @Original_qUserID) AND ([qRole] = @Original_qRole)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID")
            Me._adapter.UpdateCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.UserRole WHERE qUserID = @UserID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetUserRolebyUserid(ByVal UserID As String) As dsCISecurity.UserRoleDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserID,String)
            End If
            Dim dataTable As dsCISecurity.UserRoleDataTable = New dsCISecurity.UserRoleDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.UserRoleDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class v_UserRoleTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_UserRole"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.v_UserRole WHERE qUserID = @UserID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetUserRolebyUserID(ByVal UserID As String) As dsCISecurity.v_UserRoleDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserID,String)
            End If
            Dim dataTable As dsCISecurity.v_UserRoleDataTable = New dsCISecurity.v_UserRoleDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class PermissionTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Permission"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Permission] ([qPermission], [FormName], [ControlName], [CtrlD"& _ 
                "esc]) VALUES (@qPermission, @FormName, @ControlName, @CtrlDesc)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission")
            Me._adapter.InsertCommand.Parameters.Add("@FormName", Global.System.Data.SqlDbType.NVarChar, 0, "FormName")
            Me._adapter.InsertCommand.Parameters.Add("@ControlName", Global.System.Data.SqlDbType.NVarChar, 0, "ControlName")
            Me._adapter.InsertCommand.Parameters.Add("@CtrlDesc", Global.System.Data.SqlDbType.NVarChar, 0, "CtrlDesc")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Permission] WHERE ([qPermission] = @Original_qPermission)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Permission] SET [qPermission] = @qPermission, [FormName] = @FormNa"& _ 
                "me, [ControlName] = @ControlName, [CtrlDesc] = @CtrlDesc WHERE ([qPermission] = "& _ 
                "@Original_qPermission)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission")
            Me._adapter.UpdateCommand.Parameters.Add("@FormName", Global.System.Data.SqlDbType.NVarChar, 0, "FormName")
            Me._adapter.UpdateCommand.Parameters.Add("@ControlName", Global.System.Data.SqlDbType.NVarChar, 0, "ControlName")
            Me._adapter.UpdateCommand.Parameters.Add("@CtrlDesc", Global.System.Data.SqlDbType.NVarChar, 0, "CtrlDesc")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.Permission ORDER BY qPermission"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.Permission WHERE ControlName = @ControlName"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@ControlName", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.Permission WHERE CtrlDesc = @CtrlDesc"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add("@CtrlDesc", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetData() As dsCISecurity.PermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCISecurity.PermissionDataTable = New dsCISecurity.PermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByControlName(ByVal ControlName As String) As dsCISecurity.PermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (ControlName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ControlName,String)
            End If
            Dim dataTable As dsCISecurity.PermissionDataTable = New dsCISecurity.PermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByCtrlDesc(ByVal CtrlDesc As String) As dsCISecurity.PermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (CtrlDesc Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(CtrlDesc,String)
            End If
            Dim dataTable As dsCISecurity.PermissionDataTable = New dsCISecurity.PermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.PermissionDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class v_RolePermissionTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_RolePermission"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.v_RolePermission WHERE qRole = @RoleID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@RoleID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetRolePermissionByRoleID(ByVal RoleID As String) As dsCISecurity.v_RolePermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (RoleID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(RoleID,String)
            End If
            Dim dataTable As dsCISecurity.v_RolePermissionDataTable = New dsCISecurity.v_RolePermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class RoleTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Role"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Role] ([qRole], [Title], [Description]) VALUES (@qRole, @Titl"& _ 
                "e, @Description)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.InsertCommand.Parameters.Add("@Title", Global.System.Data.SqlDbType.NVarChar, 0, "Title")
            Me._adapter.InsertCommand.Parameters.Add("@Description", Global.System.Data.SqlDbType.NVarChar, 0, "Description")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Role] WHERE ([qRole] = @Original_qRole)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Role] SET [qRole] = @qRole, [Title] = @Title, [Description] = @Des"& _ 
                "cription WHERE ([qRole] = @Original_qRole)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.UpdateCommand.Parameters.Add("@Title", Global.System.Data.SqlDbType.NVarChar, 0, "Title")
            Me._adapter.UpdateCommand.Parameters.Add("@Description", Global.System.Data.SqlDbType.NVarChar, 0, "Description")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.Role ORDER BY qRole"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo.Role WHERE qRole = @Role"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@Role", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT * FROM dbo.Role WHERE Title = @Title"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add("@Title", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetData() As dsCISecurity.RoleDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCISecurity.RoleDataTable = New dsCISecurity.RoleDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByRole(ByVal Role As String) As dsCISecurity.RoleDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Role Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Role,String)
            End If
            Dim dataTable As dsCISecurity.RoleDataTable = New dsCISecurity.RoleDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByTitle(ByVal Title As String) As dsCISecurity.RoleDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Title Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Title,String)
            End If
            Dim dataTable As dsCISecurity.RoleDataTable = New dsCISecurity.RoleDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.RoleDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class RolePermissionTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "RolePermission"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[RolePermission] ([qRole], [qPermission]) VALUES (@qRole, @qPe"& _ 
                "rmission)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.InsertCommand.Parameters.Add("@qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[RolePermission] WHERE ([qRole] = @Original_qRole) AND ([qPerm"& _ 
                "ission] = @Original_qPermission)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[RolePermission] SET [qRole] = @qRole, [qPermission] = @qPermission"& _ 
                " WHERE ([qRole] = @Original_qRole) AND ([qPermission] = @Original_qPermission)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.UpdateCommand.Parameters.Add("@qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qPermission", Global.System.Data.SqlDbType.NVarChar, 0, "qPermission").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.RolePermission WHERE qRole = @Role"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@Role", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByRole(ByVal Role As String) As dsCISecurity.RolePermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Role Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Role,String)
            End If
            Dim dataTable As dsCISecurity.RolePermissionDataTable = New dsCISecurity.RolePermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.RolePermissionDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class RoleReportPermissionTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "RoleReportPermission"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[RoleReportPermission] ([qRole], [qRepID], [Allow]) VALUES (@q"& _ 
                "Role, @qRepID, @Allow)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.InsertCommand.Parameters.Add("@qRepID", Global.System.Data.SqlDbType.NVarChar, 0, "qRepID")
            Me._adapter.InsertCommand.Parameters.Add("@Allow", Global.System.Data.SqlDbType.Bit, 0, "Allow")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[RoleReportPermission] WHERE ([qRole] = @Original_qRole) AND ("& _ 
                "[qRepID] = @Original_qRepID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qRepID", Global.System.Data.SqlDbType.NVarChar, 0, "qRepID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[RoleReportPermission] SET [qRole] = @qRole, [qRepID] = @qRepID, [A"& _ 
                "llow] = @Allow WHERE ([qRole] = @Original_qRole) AND ([qRepID] = @Original_qRepI"& _ 
                "D)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole")
            Me._adapter.UpdateCommand.Parameters.Add("@qRepID", Global.System.Data.SqlDbType.NVarChar, 0, "qRepID")
            Me._adapter.UpdateCommand.Parameters.Add("@Allow", Global.System.Data.SqlDbType.Bit, 0, "Allow")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qRole", Global.System.Data.SqlDbType.NVarChar, 0, "qRole").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qRepID", Global.System.Data.SqlDbType.NVarChar, 0, "qRepID").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.RoleReportPermission WHERE qRole = @qRole"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.RoleReportPermission_RefreshPermission"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 0, "").Direction = Global.System.Data.ParameterDirection.ReturnValue
            Me._commandCollection(1).Parameters.Add("@qRole", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByqRole(ByVal qRole As String) As dsCISecurity.RoleReportPermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (qRole Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(qRole,String)
            End If
            Dim dataTable As dsCISecurity.RoleReportPermissionDataTable = New dsCISecurity.RoleReportPermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function RoleReportPermission_RefreshPermission(ByVal qRole As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(1)
            If (qRole Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(qRole,String)
            End If
            Dim returnValue As Integer = ExecuteNonQuery(command)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity.RoleReportPermissionDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _UserRestrictedPasswordTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "_UserRestrictedPassword"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo._UserRestrictedPassword"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo._UserRestrictedPassword WHERE Password = @Pass"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@Pass", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetData() As dsCISecurity._UserRestrictedPasswordDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsCISecurity._UserRestrictedPasswordDataTable = New dsCISecurity._UserRestrictedPasswordDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function GetDataByPass(ByVal Pass As String) As dsCISecurity._UserRestrictedPasswordDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Pass Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Pass,String)
            End If
            Dim dataTable As dsCISecurity._UserRestrictedPasswordDataTable = New dsCISecurity._UserRestrictedPasswordDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class _UserPasswordHstTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "_UserPasswordHst"
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[_UserPasswordHst] ([qUserID], [ChangeDate], [Password]) VALUE"& _ 
                "S (@qUserID, @ChangeDate, @Password)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("@qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID")
            Me._adapter.InsertCommand.Parameters.Add("@ChangeDate", Global.System.Data.SqlDbType.DateTime, 0, "ChangeDate")
            Me._adapter.InsertCommand.Parameters.Add("@Password", Global.System.Data.SqlDbType.NVarChar, 0, "Password")
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[_UserPasswordHst] WHERE ([qUserID] = @Original_qUserID) AND ("& _ 
                "[ChangeDate] = @Original_ChangeDate)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add("@Original_qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add("@Original_ChangeDate", Global.System.Data.SqlDbType.DateTime, 0, "ChangeDate").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[_UserPasswordHst] SET [qUserID] = @qUserID, [ChangeDate] = @Change"& _ 
                "Date, [Password] = @Password WHERE ([qUserID] = @Original_qUserID) AND ([ChangeD"& _ 
                "ate] = @Original_ChangeDate)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("@qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID")
            Me._adapter.UpdateCommand.Parameters.Add("@ChangeDate", Global.System.Data.SqlDbType.DateTime, 0, "ChangeDate")
            Me._adapter.UpdateCommand.Parameters.Add("@Password", Global.System.Data.SqlDbType.NVarChar, 0, "Password")
            Me._adapter.UpdateCommand.Parameters.Add("@Original_qUserID", Global.System.Data.SqlDbType.NVarChar, 0, "qUserID").SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add("@Original_ChangeDate", Global.System.Data.SqlDbType.DateTime, 0, "ChangeDate").SourceVersion = Global.System.Data.DataRowVersion.Original
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo._UserPasswordHst h WHERE h.qUserID = @UserID AND (SELECT COUNT"& _ 
                "(*) FROM dbo._UserPasswordHst n WHERE n.qUserID = h.qUserID AND n.ChangeDate > h"& _ 
                ".ChangeDate) < @Top ORDER BY h.ChangeDate DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@Top", Global.System.Data.SqlDbType.Int, 0, "")
            Me._commandCollection(0).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT * FROM dbo._UserPasswordHst WHERE qUserID = @UserID ORDER BY ChangeDate D"& _ 
                "ESC"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDataByUserIDTop(ByVal Top As Integer, ByVal UserID As String) As dsCISecurity._UserPasswordHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Top,Integer)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(UserID,String)
            End If
            Dim dataTable As dsCISecurity._UserPasswordHstDataTable = New dsCISecurity._UserPasswordHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Get_UserPasswordHstbyUID(ByVal UserID As String) As dsCISecurity._UserPasswordHstDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserID,String)
            End If
            Dim dataTable As dsCISecurity._UserPasswordHstDataTable = New dsCISecurity._UserPasswordHstDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsCISecurity._UserPasswordHstDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class v_UserRolePermissionTableAdapter
        Inherits Global.URServer.TableAdapterBase

        Protected Overrides Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "v_UserRolePermission"
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Protected Overrides Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT * FROM dbo.v_UserRolePermission WHERE qUserID = @UserID AND FormName = @F"& _ 
                "ormName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add("@UserID", Global.System.Data.SqlDbType.NVarChar, 0, "")
            Me._commandCollection(0).Parameters.Add("@FormName", Global.System.Data.SqlDbType.NVarChar, 0, "")
        End Sub

        Public Overloads Overridable Function GetDatabyUserID_WinForm(ByVal UserID As String, ByVal FormName As String) As dsCISecurity.v_UserRolePermissionDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (UserID Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserID,String)
            End If
            If (FormName Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(FormName,String)
            End If
            Dim dataTable As dsCISecurity.v_UserRolePermissionDataTable = New dsCISecurity.v_UserRolePermissionDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
