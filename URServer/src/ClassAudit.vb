Imports System.Data.SqlClient
''' <summary>
''' Writes entries to the audit log table through the security dataset's adapter. Each logged entry
''' is built in its own one-row table and saved with its own adapter Update. The two instance
''' functions read the call stack to name the method that asked for the log.
''' </summary>
Public Class ClassAudit
    ''' <summary>
    ''' Logged by name through ToString, so renaming a member changes the Category text written in
    ''' new audit rows.
    ''' </summary>
    Enum Category
        Admin
        Security
        Setting
        Wizard
        Enquiry
        Manual
    End Enum
    Enum OperationType
        _Update
        _Delete
        _Insert
        _Select
    End Enum

    ''' <summary>
    ''' Logs one entry built from v_values when v_datatable is Nothing, or else one entry per
    ''' pending change in v_datatable. It must therefore run before AcceptChanges or any adapter
    ''' update that clears row states. Added rows log as INSERT, Modified as UPDATE and Deleted as
    ''' DELETE, while Unchanged rows are skipped.
    ''' </summary>
    Public Shared Sub AuditLog2(ByVal strUserID As String, ByVal v_category As Category, ByVal v_tableAdapter As System.ComponentModel.Component, ByVal v_remark As String, Optional ByVal v_datatable As System.Data.DataTable = Nothing, Optional ByVal v_values() As String = Nothing)
        Dim cls As New ClassAudit
        Dim actionType As String = ""
        Dim spl As String() = v_tableAdapter.ToString.Split("."c)
        ' Takes the last dot-separated segment of the adapter's ToString text and drops its last
        ' 12 characters, so a type ending in FundTableAdapter gives Fund. A segment shorter than
        ' 12 characters makes Substring throw.
        Dim tableNameString As String = spl(spl.Length - 1).Substring(0, spl(spl.Length - 1).Length - 12)
        Dim valueString As String = Nothing
        If v_datatable Is Nothing Then
            ' This branch formats v_values as Caller(a, b), so it relies on the caller passing
            ' values when no table is given.
            valueString = cls.GetMethodName & "(" & String.Join(", ", v_values) & ")"
            Dim ta As New dsCISecurityTableAdapters.aaAAAAuditLogTableAdapter
            ta.Connection = GetConnection()

            Dim dt As New dsCISecurity.aaAAAAuditLogDataTable
            Dim dr As dsCISecurity.aaAAAAuditLogRow
            dr = dt.NewaaAAAAuditLogRow()
            dr.ActionDate = g_dtSysNow()
            ' Here the remark doubles as the action type, since there is no row state to derive
            ' one from.
            dr.ActionType = v_remark
            dr.StatementQuery = cls.GetStatement
            dr.StatementValues = valueString
            dr.Category = v_category.ToString
            dr.TableName = tableNameString
            dr.UserID = strUserID
            dr.remark = v_remark
            dr.IPAddress = GetIPAddress()
            dt.Rows.Add(dr)
            ta.Update(dt)
            Return
        End If
        ' Set after the first Deleted row, so all deleted rows are logged in one pass and later
        ' Deleted rows met by the loop are skipped.
        Dim condDeleted As Boolean = False

        If v_datatable.Rows.Count > 0 Then
            For Each row As DataRow In v_datatable.Rows
                Select Case row.RowState
                    Case DataRowState.Deleted
                        If condDeleted = False Then
                            ' Deleted rows cannot return their values through ItemArray. A view
                            ' filtered to Deleted state is copied with ToTable, which gives rows
                            ' holding the original values to log.
                            Dim viewofDeleted As DataView = New DataView(v_datatable, Nothing, Nothing, DataViewRowState.Deleted)
                            Dim dtDeleted As DataTable = viewofDeleted.ToTable()
                            For Each delRow As DataRow In dtDeleted.Rows
                                valueString = cls.GetMethodName & "(" & String.Join(", ", delRow.ItemArray) & ")"
                                actionType = "DELETE"
                                Dim ta As New dsCISecurityTableAdapters.aaAAAAuditLogTableAdapter
                                ta.Connection = GetConnection()
                                Dim dt As New dsCISecurity.aaAAAAuditLogDataTable
                                Dim dr As dsCISecurity.aaAAAAuditLogRow
                                dr = dt.NewaaAAAAuditLogRow()
                                dr.ActionDate = g_dtSysNow()
                                dr.ActionType = actionType
                                dr.StatementQuery = cls.GetStatement
                                dr.StatementValues = valueString
                                dr.Category = v_category.ToString
                                dr.TableName = tableNameString
                                dr.UserID = strUserID
                                dr.remark = v_remark
                                dr.IPAddress = GetIPAddress
                                dt.Rows.Add(dr)

                                ta.Update(dt)
                            Next
                        End If
                        condDeleted = True
                        Continue For
                    Case DataRowState.Unchanged
                        Continue For
                    Case DataRowState.Added
                        actionType = "INSERT"
                    Case DataRowState.Modified
                        actionType = "UPDATE"
                End Select
                ' Added and Modified rows log their current values, e.g. SaveFund(F01, Equity, 1).
                valueString = cls.GetMethodName & "(" & String.Join(", ", row.ItemArray) & ")"

                Dim ta1 As New dsCISecurityTableAdapters.aaAAAAuditLogTableAdapter
                ta1.Connection = GetConnection()
                Dim dt1 As New dsCISecurity.aaAAAAuditLogDataTable
                Dim dr1 As dsCISecurity.aaAAAAuditLogRow
                dr1 = dt1.NewaaAAAAuditLogRow()
                dr1.ActionDate = g_dtSysNow()
                dr1.ActionType = actionType
                dr1.StatementQuery = cls.GetStatement
                dr1.StatementValues = valueString
                dr1.Category = v_category.ToString
                dr1.TableName = tableNameString
                dr1.UserID = strUserID
                dr1.remark = v_remark
                dr1.IPAddress = GetIPAddress()
                dt1.Rows.Add(dr1)
                ' Each change gets its own adapter, one-row table and Update call.
                ta1.Update(dt1)

            Next
        End If
    End Sub
    ''' <summary>
    ''' Same as AuditLog2, but takes the user from the WCF service security context. It falls back
    ''' to a fixed ID when the call runs outside a secured service operation.
    ''' </summary>
    Public Shared Sub AuditLog(ByVal v_category As Category, ByVal v_tableAdapter As System.ComponentModel.Component, ByVal v_remark As String, Optional ByVal v_datatable As System.Data.DataTable = Nothing, Optional ByVal v_values() As String = Nothing)
        Dim strUserID = "FENDAREN"
        If ServiceSecurityContext.Current IsNot Nothing Then
            strUserID = ServiceSecurityContext.Current.PrimaryIdentity.Name
        End If

        AuditLog2(strUserID, v_category, v_tableAdapter, v_remark, v_datatable, v_values)


    End Sub

    ''' <summary>
    ''' Logs a delete made by key without a DataTable. StatementQuery reads like DELETE Fund(F01),
    ''' and StatementValues like DELETE FROM Fund WHERE FundCode = F01, with AND and v_sCriteria
    ''' appended when criteria are given. The key is placed as is, without quotes.
    ''' </summary>
    Public Shared Sub AuditLog_Delete(ByVal v_category As Category, ByVal v_sTableName As String, ByVal colName As String, ByVal key As String, ByVal v_sCriteria As String)
        Dim cls As New ClassAudit
        Dim actionType As String = ""

        Dim ta As New dsCISecurityTableAdapters.aaAAAAuditLogTableAdapter
        ta.Connection = GetConnection()
        Dim dt As New dsCISecurity.aaAAAAuditLogDataTable
        Dim dr As dsCISecurity.aaAAAAuditLogRow
        dr = dt.NewaaAAAAuditLogRow()
        dr.ActionDate = g_dtSysNow()
        dr.ActionType = "DELETE"
        dr.StatementQuery = "DELETE " & v_sTableName & "(" & key & ")"
        dr.StatementValues = "DELETE FROM " + v_sTableName + " WHERE " + colName + " = " + key
        If Not String.IsNullOrEmpty(v_sCriteria) Then
            dr.StatementValues += " AND " + v_sCriteria
        End If
        dr.Category = v_category.ToString()
        dr.TableName = v_sTableName
        ' Unlike AuditLog there is no fallback ID here, so this method needs a current service
        ' security context.
        dr.UserID = ServiceSecurityContext.Current.PrimaryIdentity.Name
        dr.remark = ""
        dr.IPAddress = GetIPAddress
        dt.Rows.Add(dr)
        ta.Update(dt)
    End Sub

    ''' <summary>
    ''' Records caller-supplied action, query and value text under the Manual category, with user
    ''' System and the IP shown as a dash.
    ''' </summary>
    Public Shared Sub AuditLog_Manual(ByVal v_sActionType As String, ByVal v_sQuery As String, ByVal v_sValue As String, ByVal v_sTableName As String)
        Dim cls As New ClassAudit
        Dim actionType As String = ""

        Dim ta As New dsCISecurityTableAdapters.aaAAAAuditLogTableAdapter
        ta.Connection = GetConnection()
        Dim dt As New dsCISecurity.aaAAAAuditLogDataTable
        Dim dr As dsCISecurity.aaAAAAuditLogRow
        dr = dt.NewaaAAAAuditLogRow()
        dr.ActionDate = g_dtSysNow()
        dr.ActionType = v_sActionType
        dr.StatementQuery = v_sQuery
        dr.StatementValues = v_sValue
        dr.Category = "Manual"
        dr.TableName = v_sTableName
        dr.UserID = "System"
        dr.remark = ""
        dr.IPAddress = "-"
        dt.Rows.Add(dr)
        ta.Update(dt)
    End Sub

    ''' <summary>
    ''' Walks the current stack and picks the first frame whose method is not declared in
    ''' ClassAudit, which is the method that called AuditLog or another entry point here. Returns
    ''' that method's name with its parameter names only, not their values. For example it gives
    ''' SaveFund(code,ds), or SaveFund() when there are no parameters.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Public Function GetStatement() As String
        Dim method As System.Diagnostics.StackFrame = New System.Diagnostics.StackTrace().GetFrames().First(Function(f) f.GetMethod().DeclaringType IsNot GetType(ClassAudit))

        Dim valueString As String = Nothing

        For i As Integer = 0 To method.GetMethod().GetParameters().Length - 1
            If i = 0 Then
                valueString = method.GetMethod().GetParameters()(i).Name
            Else
                valueString = valueString & "," & method.GetMethod().GetParameters()(i).Name
            End If
        Next

        Return method.GetMethod().Name & "(" & valueString & ")"
    End Function
    ''' <summary>
    ''' Uses the same frame search as GetStatement and returns only the method name, which AuditLog2
    ''' puts in front of the joined values.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Public Function GetMethodName() As String
        Dim method As System.Diagnostics.StackFrame = New System.Diagnostics.StackTrace().GetFrames().First(Function(f) f.GetMethod().DeclaringType IsNot GetType(ClassAudit))
        Return method.GetMethod().Name
    End Function

End Class
