Imports System.ServiceModel
Imports System.IO
Imports System.IO.Compression
Imports System.Data.SqlClient

''' <summary>
''' Exposes IUtilitiesService. Most members either bind a typed table adapter to the connection
''' returned by GetConnection and run one query, or forward to a shared utility module. Writes to
''' settings tables pass the adapter and the changed table to the audit log before Update runs.
''' Company-scoped calls read g_CompanyID from module state instead of taking it as a parameter.
''' </summary>
Public Class UtilitiesService
    Implements IUtilitiesService

    ''' <summary>
    ''' Runs the lookup procedure through its adapter, with the third argument fixed at 8 on every
    ''' call. The interface takes filter-by before order-by, but the adapter receives order-by
    ''' first. Any change to the adapter's parameter list must keep that swap.
    ''' </summary>
    Public Function GetLookUpData(v_sColumnsList As String, v_sTableName As String, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing, Optional v_sFilterBy As String = Nothing, Optional v_sOrderBy As String = Nothing) As dsCommonSdf.sp_ComponentDefaultLookUpDataTable Implements IUtilitiesService.GetLookUpData
        Dim ta As New dsCommonSdfTableAdapters.sp_ComponentDefaultLookUpTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Dim dt As New dsCommonSdf.sp_ComponentDefaultLookUpDataTable
        ' The empty table created on the previous line is replaced by the adapter's result, so
        ' only the adapter's table reaches the caller.
        dt = ta.GetData(v_sColumnsList, v_sTableName, 8, v_sKey, v_sCriteria, v_sOrderBy, v_sFilterBy)
        Return dt
    End Function

    ''' <summary>
    ''' Works like GetLookUpData but against the dynamic lookup procedure, with no fixed third
    ''' argument. Order-by again goes to the adapter ahead of filter-by.
    ''' </summary>
    Public Function GetALLColDT(v_sColumnsList As String, v_sTableName As String, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing, Optional v_sFilterBy As String = Nothing, Optional v_sOrderBy As String = Nothing) As dsCommonSdf.sp_DynamicLoopUpDataTable Implements IUtilitiesService.GetALLColDT
        Dim ta As New dsCommonSdfTableAdapters.sp_DynamicLoopUpTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Dim dt As New dsCommonSdf.sp_DynamicLoopUpDataTable
        dt = ta.GetData(v_sColumnsList, v_sTableName, v_sKey, v_sCriteria, v_sOrderBy, v_sFilterBy)
        Return dt
    End Function

    Public Sub DeleteTableRow(v_sTableName As String, v_sCol As String, v_skey As String, v_sCriteria As String) Implements IUtilitiesService.DeleteTableRow
        Dim ta As New dsCommonSdfTableAdapters.sp_DeleteTableRowTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        ' The audit call runs before the delete. If auditing throws, nothing is deleted; if the
        ' delete throws afterwards, the audit call has already run.
        ClassAudit.AuditLog_Delete(ClassAudit.Category.Wizard, v_sTableName, v_sCol, v_skey, v_sCriteria)
        ta.DeleteTableRow(v_sTableName, v_sCol, v_skey, v_sCriteria)
    End Sub

    Public Function GetClosingDateHstInString(v_sFilter As String) As dsCommonSdf.sp_ClosingDateHstFormatDataTable Implements IUtilitiesService.GetClosingDateHstInString
        Dim ta As New dsCommonSdfTableAdapters.sp_ClosingDateHstFormatTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetClosingDateinString(v_sFilter)
    End Function

    Public Function GetBizDate(v_iRange As Integer) As Date Implements IUtilitiesService.GetBizDate
        Return g_dtBizDate(v_iRange)
    End Function

    Public Function GetWorkDay(v_dtDate As Date, v_iInterval As Integer, v_sCountry As String, v_bIncludeWeekend As Boolean) As Date Implements IUtilitiesService.GetWorkDay
        Return FendarenUtility.GetWorkDay(v_dtDate, v_iInterval, v_sCountry, v_bIncludeWeekend)
    End Function
    ''' <summary>
    ''' The holiday flag is typed String here and is forwarded unchanged to the utility.
    ''' </summary>
    Public Function GetWeekDay(v_dtDate As Date, v_iInterval As Integer, v_bIncludeHoliday As String) As Date Implements IUtilitiesService.GetWeekDay
        Return FendarenUtility.GetWeekDay(v_dtDate, v_iInterval, v_bIncludeHoliday)
    End Function

    Public Function GetDesc(v_Field As String, v_Table As String, v_PKey As String, v_KeyRecord As String, v_ExtraCondition As String) As String Implements IUtilitiesService.GetDesc
        Return FendarenUtility.GetDesc(v_Field, v_Table, v_PKey, v_KeyRecord, v_ExtraCondition)
    End Function

    ''' <summary>
    ''' v_sErrMsg is ByRef, so whatever the utility writes into it comes back to the caller together
    ''' with the DataSet.
    ''' </summary>
    Public Function RunSQL(v_SQL As String, ByRef v_sErrMsg As String) As DataSet Implements IUtilitiesService.RunSQL
        Return FendarenUtility.RunSQL(v_SQL, v_sErrMsg)
    End Function

    Public Function G_dtSysNow() As Date Implements IUtilitiesService.G_dtSysNow
        Return FendarenUtility.g_dtSysNow
    End Function

    ''' <summary>
    ''' The company is not a parameter; the setting is always read for the module-level g_CompanyID.
    ''' </summary>
    Public Function GetCompanySetting(v_strSettingName As String) As String Implements IUtilitiesService.GetCompanySetting
        Return FendarenUtility.GetSetting(g_CompanyID, v_strSettingName)
    End Function

    ''' <summary>
    ''' The running number is generated for g_CompanyID, with the caller supplying only the module
    ''' and transaction codes.
    ''' </summary>
    Public Function FendarenRunningNo(ModCode As String, v_sTrnCode As String) As String Implements IUtilitiesService.FendarenRunningNo
        Return FendarenUtility.FendarenRunNo(g_CompanyID, ModCode, v_sTrnCode)
    End Function

    Public Function GetClosingDateHst(v_dtDate As DateTime) As dsCommonSdf.ClosingDateHstDataTable Implements IUtilitiesService.GetClosingDateHst
        Dim ta As New dsCommonSdfTableAdapters.ClosingDateHstTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetDataByDate(v_dtDate)
    End Function

    Public Function GetLastMthCloseDate(v_dtDate As DateTime) As DateTime Implements IUtilitiesService.GetLastMthCloseDate
        Return FendarenUtility.GetLastMthCloseDate(v_dtDate)
    End Function

    Public Function GetPrevClosingDateHst(v_dtDate As Date) As dsCommonSdf.ClosingDateHstDataTable Implements IUtilitiesService.GetPrevClosingDateHst
        Dim ta As New dsCommonSdfTableAdapters.ClosingDateHstTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetClosingDateHst(v_dtDate)
    End Function

    Public Function GetEPFTrnCode(v_sTrnCode As String, v_iReversalFlag As Integer) As String Implements IUtilitiesService.GetEPFTrnCode
        Return FendarenUtility.GetEPFTrnCode(v_sTrnCode, v_iReversalFlag)
    End Function

    Public Function GetCompanysdfbyCompanyID(v_sID As String) As dsCommonSdf.aaAAACompanySdfDataTable Implements IUtilitiesService.GetCompanysdfbyCompanyID
        Dim ta As New dsCommonSdfTableAdapters.aaAAACompanySdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetDataByqCompanyID(v_sID)
    End Function

    ''' <summary>
    ''' Auditing happens before Update. At that point the rows still carry their Added, Modified or
    ''' Deleted state, which the TableAdapter's Update resets once the changes are accepted.
    ''' </summary>
    Public Sub UpdatecompanySdf(v_DT As dsCommonSdf.aaAAACompanySdfDataTable) Implements IUtilitiesService.UpdatecompanySdf
        Dim ta As New dsCommonSdfTableAdapters.aaAAACompanySdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Setting, ta, "", v_DT)
        ta.Update(v_DT)
    End Sub

    Public Function GetDefBankAccNo(v_sAccountCode As String, v_sType As String) As String Implements IUtilitiesService.GetDefBankAccNo
        Return FendarenUtility.GetDefaultBankAccNo(v_sAccountCode, v_sType)
    End Function

    ''' <summary>
    ''' Returns the fund's company ID only when exactly one fund row matches. For example, zero or
    ''' two rows for a fund code both return an empty string instead of throwing.
    ''' </summary>
    Public Function GetFundCompanyID(v_sFundCode As String) As String Implements IUtilitiesService.GetFundCompanyID
        Dim ta As New dsAccountTableAdapters.FundSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Dim dt As New dsAccount.FundSdfDataTable
        dt = ta.GetDataByFundCode(v_sFundCode)
        If dt.Rows.Count = 1 Then
            Return dt(0).qCompanyID
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Same one-row rule as GetFundCompanyID, applied to account codes.
    ''' </summary>
    Public Function GetAccountCompanyID(v_sAccountCode As String) As String Implements IUtilitiesService.GetAccountCompanyID
        Dim ta As New dsAccountTableAdapters.AccountSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Dim dt As New dsAccount.AccountSdfDataTable
        dt = ta.GetDataByAccountCode(v_sAccountCode)
        If dt.Rows.Count = 1 Then
            Return dt(0).qCompanyID
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns the whole global settings table. DownloadFile relies on its first row for the report
    ''' path.
    ''' </summary>
    Public Function GlobalData() As dsCommonSdf.GlobalSdfDataTable Implements IUtilitiesService.GlobalData
        Dim ta As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Dim dt As New dsCommonSdf.GlobalSdfDataTable
        dt = ta.GetData
        Return dt
    End Function

    ''' <summary>
    ''' Delegates the company-filtered read to a new ClassSecurity instance.
    ''' </summary>
    Public Function GetGlobalSdf(v_ComID As String) As dsCommonSdf.GlobalSdfDataTable Implements IUtilitiesService.GetGlobalSdf
        Dim cs As New ClassSecurity
        Return cs.GetGlobalSdfbyCompanyID(v_ComID)
    End Function

    Public Function GetGlobalCustomColumn() As dsCommonSdf.GlobalSdfViewDataTable Implements IUtilitiesService.GetGlobalCustomColumn
        Dim ta As New dsCommonSdfTableAdapters.GlobalSdfViewTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetGlobalSdfView()
    End Function

    Public Function GetGlobalSequenceView() As dsCommonSdf.v_GlobalSequenceDataTable Implements IUtilitiesService.GetGlobalSequenceView
        Dim ta As New dsCommonSdfTableAdapters.v_GlobalSequenceTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        ' The sequence view is always filtered by the module-level g_CompanyID.
        Return ta.GetGlobalSequencebyCoID(g_CompanyID)
    End Function

    Public Sub UpdateGlobalSdf(v_DT As dsCommonSdf.GlobalSdfDataTable) Implements IUtilitiesService.UpdateGlobalSdf
        MdlGlobal.UpdateGlobalSdf(v_DT)
    End Sub

    Public Sub UpdateGlobalBizDate(v_bMonthEnd As Boolean)
    End Sub

    Public Function g_dGSTRate() As Double Implements IUtilitiesService.g_dGSTRate
        Return FendarenUtility.g_dGSTRate()
    End Function

    Public Function GetGlobalCloseDate() As Date Implements IUtilitiesService.GetGlobalCloseDate
        Return FendarenUtility.GetGlobalCloseDate()
    End Function

    Public Sub UpdateEOMGloablData(v_dtCloseDate As Date, v_iSeq As Integer) Implements IUtilitiesService.UpdateEOMGloablData
        FendarenUtility.UpdateEOMGloablData(v_dtCloseDate, v_iSeq)
    End Sub

    Public Function GetProcessSequecebyRootScript(v_sRootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable Implements IUtilitiesService.GetProcessSequecebyRootScript
        Dim ta As New dsCommonSdfTableAdapters.ProcessSequenceSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetDataByRootScript(v_sRootScript)
    End Function

    Public Function GetNonSelectedScriptByRootScript(v_sRootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable Implements IUtilitiesService.GetNonSelectedScriptByRootScript
        Dim ta As New dsCommonSdfTableAdapters.ProcessSequenceSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetNonSelectedScript(v_sRootScript)
    End Function

    Public Function GetAllProcessSequecebyRootScript(v_sRootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable Implements IUtilitiesService.GetAllProcessSequecebyRootScript
        Dim ta As New dsCommonSdfTableAdapters.ProcessSequenceSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Return ta.GetAllDataByRootScript(v_sRootScript)
    End Function


    ''' <summary>
    ''' Rewrites script sequences for one process type as a single unit. The TransactionScope
    ''' (Required, five-minute timeout) joins a caller's ambient transaction or starts one. The
    ''' reset and every per-row update commit together only when Complete is reached. Because the
    ''' Catch rethrows, callers receive True or an exception, never False.
    ''' </summary>
    Public Function UpdateProcessSequenceSdf(v_DT As DataTable, v_sProcessTypeID As String) As Boolean Implements IUtilitiesService.UpdateProcessSequenceSdf
        Try
            UpdateProcessSequenceSdf = False
            ' Leaving the Using block without reaching Complete rolls back the reset and any
            ' updates already sent.
            Using tscope As New Transactions.TransactionScope(Transactions.TransactionScopeOption.Required, New TimeSpan(0, 5, 0))
                Dim ta As New dsCommonSdfTableAdapters.ProcessSequenceSdfTableAdapter
                ta.Connection = FendarenCommon.GetConnection
                Dim tblSdfDT As New dsCommonSdf.ProcessSequenceSdfDataTable
                ta.Connection = FendarenCommon.GetConnection
                ' The reset runs before the loop. Scripts absent from v_DT keep whatever the reset
                ' leaves, and scripts present get the sequence supplied below.
                ta.ResetProcessSequence(v_sProcessTypeID)
                For I As Integer = 0 To v_DT.Rows.Count - 1
                    ' Input rows are read by column name, so v_DT must contain qScriptID and
                    ' Sequence columns. Script IDs are looked up one at a time, so a table of n
                    ' rows makes n reads and n Update calls.
                    tblSdfDT = ta.GetDataByScriptID(v_DT(I)("qScriptID"))

                    ' When no stored row matches the script ID, the returned table is empty and
                    ' the Update below writes nothing.
                    If tblSdfDT.Rows.Count > 0 Then
                        tblSdfDT(0).Sequence = v_DT(I)("Sequence")
                        tblSdfDT(0).LastKeyInDate = FendarenUtility.g_dtSysNow
                        ' The editor recorded is the WCF caller's primary identity, not a value
                        ' sent by the client.
                        tblSdfDT(0).LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                    End If
                    ta.Update(tblSdfDT)
                Next
                tscope.Complete()
            End Using
            UpdateProcessSequenceSdf = True

        Catch ex As Exception
            Throw

        End Try
    End Function

    Public Function GetCommonHoliday(v_CountryID As String) As dsCommonSdf.aaAAACommonHolidaySdfDataTable Implements IUtilitiesService.GetCommonHoliday
        Dim qHoliday As New dsCommonSdfTableAdapters.aaAAACommonHolidaySdfTableAdapter
        qHoliday.Connection = FendarenCommon.GetConnection
        qHoliday.Connection = FendarenCommon.GetConnection
        Dim qHolidayDT As New dsCommonSdf.aaAAACommonHolidaySdfDataTable

        ' Returns the common holidays for one country, as stored day-month keys.
        Return qHoliday.GetComHolByCountryID(v_CountryID)

    End Function

    Public Function GetSingleCommonHoliday(v_CountryID As String, v_Date As Date) As dsCommonSdf.aaAAACommonHolidaySdfDataTable Implements IUtilitiesService.GetSingleCommonHoliday
        Dim qHoliday As New dsCommonSdfTableAdapters.aaAAACommonHolidaySdfTableAdapter
        qHoliday.Connection = FendarenCommon.GetConnection
        qHoliday.Connection = FendarenCommon.GetConnection
        ' Common holidays are keyed by a four-character day-then-month string, so the year of
        ' v_Date plays no part. For example, 25 December of any year becomes "2512", and 5 March
        ' becomes "0503".
        Dim v_sDate As String = Format(v_Date.Day, "00") & Format(v_Date.Month, "00")
        Dim qHolidayDT As New dsCommonSdf.aaAAACommonHolidaySdfDataTable

        Return qHoliday.GetComHolByCountryNDate(v_CountryID, v_sDate)

    End Function

    Public Sub AddCommonHoliday(v_CountryID As String, v_HolidayDate As Date, v_Description As String) Implements IUtilitiesService.AddCommonHoliday

        Dim qHoliday As New dsCommonSdfTableAdapters.aaAAACommonHolidaySdfTableAdapter
        qHoliday.Connection = FendarenCommon.GetConnection

        ' Each added common holiday draws its ID from the running-number generator, using module
        ' code CH and an empty transaction code.
        Dim v_HolidayCodeID As String = FendarenUtility.FendarenRunNo(MdlGlobal.g_CompanyID, "CH", "")

        Dim v_sDate As String = Format(v_HolidayDate.Day, "00") & Format(v_HolidayDate.Month, "00")

        Dim qHolidayDT As New dsCommonSdf.aaAAACommonHolidaySdfDataTable
        Dim qHolidayDR As dsCommonSdf.aaAAACommonHolidaySdfRow
        qHolidayDR = qHolidayDT.NewaaAAACommonHolidaySdfRow
        qHolidayDR.qComHolidayID = v_HolidayCodeID
        qHolidayDR.ComHolidayDesc = v_Description
        ' The stored date is the ddMM string built above, not the full Date, matching how
        ' GetSingleCommonHoliday and DeleteCommonHoliday search.
        qHolidayDR.ComHolidayDate = v_sDate
        qHolidayDR.qCountryID = v_CountryID
        qHolidayDR.KeyInDate = FendarenUtility.g_dtSysNow
        qHolidayDR.KeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
        qHolidayDT.Rows.Add(qHolidayDR)
        ' The audit sees the single Added row before Update inserts it.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, qHoliday, "", qHolidayDT)
        qHoliday.Update(qHolidayDT)

    End Sub

    Public Sub UpdateCommonHolidaySdf(v_DT As dsCommonSdf.aaAAACommonHolidaySdfDataTable) Implements IUtilitiesService.UpdateCommonHolidaySdf
        Dim ta As New dsCommonSdfTableAdapters.aaAAACommonHolidaySdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        ' The client-edited table is audited with its pending row states, then written back with
        ' Update.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, ta, "", v_DT)
        ta.Update(v_DT)
    End Sub

    Public Sub DeleteCommonHoliday(v_CountryID As String, v_HolidayDate As Date) Implements IUtilitiesService.DeleteCommonHoliday
        ' Uses the same ddMM key as AddCommonHoliday, so every common holiday row for the country
        ' on that day and month is removed, whatever year was passed.
        Dim v_sDate As String = Format(v_HolidayDate.Day, "00") & Format(v_HolidayDate.Month, "00")

        Dim qHoliday As New dsCommonSdfTableAdapters.aaAAACommonHolidaySdfTableAdapter
        qHoliday.Connection = FendarenCommon.GetConnection

        Dim qHolidayDT As New dsCommonSdf.aaAAACommonHolidaySdfDataTable
        qHolidayDT = qHoliday.GetComHolByCountryNDate(v_CountryID, v_sDate)

        ' Delete only marks each row as Deleted, and rows loaded unchanged stay in the collection.
        ' That keeps the index loop valid, and Update later issues the deletes.
        For I As Integer = 0 To qHolidayDT.Rows.Count - 1
            qHolidayDT(I).Delete()
        Next
        ' Auditing before Update lets the log see the rows while they are still marked Deleted.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, qHoliday, "", qHolidayDT)
        qHoliday.Update(qHolidayDT)
    End Sub

    ''' <summary>
    ''' Fetches a country and state's public holidays for one calendar year by passing an inclusive
    ''' date range.
    ''' </summary>
    Public Function GetHoliday(v_CountryID As String, v_StateID As String, v_Year As Integer) As dsCommonSdf.aaAAAHolidaySdfDataTable Implements IUtilitiesService.GetHoliday
        Try
            Dim qHoliday As New dsCommonSdfTableAdapters.aaAAAHolidaySdfTableAdapter
            qHoliday.Connection = FendarenCommon.GetConnection
            qHoliday.Connection = FendarenCommon.GetConnection
            Dim qHolidayDT As New dsCommonSdf.aaAAAHolidaySdfDataTable

            ' The range runs from 1 January to 31 December at midnight. For 2024, the start is
            ' 2024-01-01 and the end is 2025-01-01 minus one day, which is 2024-12-31. The
            ' DateTime constructors throw for v_Year below 1 or above 9998, since v_Year + 1 must
            ' still be a valid year.
            Dim v_StartDate As DateTime = New DateTime(v_Year, 1, 1)
            Dim v_EndDate As DateTime = New DateTime(v_Year + 1, 1, 1)
            v_EndDate = v_EndDate.Subtract(New TimeSpan(1, 0, 0, 0))


            Return qHoliday.GetHolByCountryStateIDMinMaxDate(v_CountryID, v_StateID, v_StartDate, v_EndDate)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetSingleHoliday(v_CountryID As String, v_StateID As String, v_Date As Date) As dsCommonSdf.aaAAAHolidaySdfDataTable Implements IUtilitiesService.GetSingleHoliday
        Try
            Dim qHoliday As New dsCommonSdfTableAdapters.aaAAAHolidaySdfTableAdapter
            qHoliday.Connection = FendarenCommon.GetConnection
            qHoliday.Connection = FendarenCommon.GetConnection
            Dim qHolidayDT As New dsCommonSdf.aaAAAHolidaySdfDataTable

            ' Passing the same date as both minimum and maximum narrows the range query to one
            ' day.
            Return qHoliday.GetHolByCountryStateIDMinMaxDate(v_CountryID, v_StateID, v_Date, v_Date)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Unlike common holidays, public holidays store the full Date plus a state ID, and draw IDs
    ''' from module code PH. The Catch rethrows whatever the adapter, generator or audit call
    ''' raises.
    ''' </summary>
    Public Sub AddPublicHoliday(CountryID As String, StateID As String, HolidayDate As Date, Description As String) Implements IUtilitiesService.AddPublicHoliday
        Try
            Dim qHoliday As New dsCommonSdfTableAdapters.aaAAAHolidaySdfTableAdapter
            qHoliday.Connection = FendarenCommon.GetConnection

            Dim v_HolidayCodeID As String = FendarenUtility.FendarenRunNo(MdlGlobal.g_CompanyID, "PH", "")
            Dim qHolidayDT As New dsCommonSdf.aaAAAHolidaySdfDataTable
            Dim qHolidayDR As dsCommonSdf.aaAAAHolidaySdfRow
            qHolidayDR = qHolidayDT.NewaaAAAHolidaySdfRow
            qHolidayDR.qHolidayCodeID = v_HolidayCodeID
            qHolidayDR.HolidayDesc = Description
            qHolidayDR.qStateID = StateID
            qHolidayDR.HolidayDate = HolidayDate
            qHolidayDR.qCountryID = CountryID
            qHolidayDR.KeyInDate = FendarenUtility.g_dtSysNow
            qHolidayDR.KeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
            qHolidayDT.Rows.Add(qHolidayDR)
            ClassAudit.AuditLog(ClassAudit.Category.Setting, qHoliday, "", qHolidayDT)
            qHoliday.Update(qHolidayDT)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Public Sub UpdatePublicHolidaySdf(v_DT As dsCommonSdf.aaAAAHolidaySdfDataTable) Implements IUtilitiesService.UpdatePublicHolidaySdf
        Dim ta As New dsCommonSdfTableAdapters.aaAAAHolidaySdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        ' As with common holidays, the audit sees pending changes before Update applies them.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, ta, "", v_DT)
        ta.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Removes every public holiday row for the country and state on exactly that date. It reuses
    ''' the one-day range query and the mark-then-Update pattern of DeleteCommonHoliday.
    ''' </summary>
    Public Sub DeletePublicHoliday(v_CountryID As String, v_StateID As String, v_HolidayDate As Date) Implements IUtilitiesService.DeletePublicHoliday

        Dim qHoliday As New dsCommonSdfTableAdapters.aaAAAHolidaySdfTableAdapter
        qHoliday.Connection = FendarenCommon.GetConnection

        Dim qHolidayDT As New dsCommonSdf.aaAAAHolidaySdfDataTable
        qHolidayDT = qHoliday.GetHolByCountryStateIDMinMaxDate(v_CountryID, v_StateID, v_HolidayDate, v_HolidayDate)

        For I As Integer = 0 To qHolidayDT.Rows.Count - 1
            qHolidayDT(I).Delete()
        Next
        ClassAudit.AuditLog(ClassAudit.Category.Setting, qHoliday, "", qHolidayDT)
        qHoliday.Update(qHolidayDT)
    End Sub

    Public Function UseFendarenServerAuthentication() As Boolean Implements IUtilitiesService.UseFendarenServerAuthentication
        Return FendarenUtility.UseFendarenServerAuthentication()
    End Function


    ''' <summary>
    ''' Saves an uploaded stream to the folder configured for the file option, replacing any file of
    ''' the same name, then records the upload in a history table. An unknown option throws
    ''' KeyNotFoundException before anything touches the disk.
    ''' </summary>
    Public Sub UploadFile(fileInfo As RemoteFileInfo) Implements IUtilitiesService.UploadFile


        Dim ta As New dsGeneralSDFTableAdapters.aaAAAFileUploadOptionSdfTableAdapter
        ta.Connection = FendarenCommon.GetConnection()
        Dim sdfDT As dsGeneralSDF.aaAAAFileUploadOptionSdfDataTable = ta.GetDataByOptionCode(fileInfo.FileOption)
        If sdfDT.Rows.Count <= 0 Then Throw New KeyNotFoundException("Error when UploadFile - aaAAAFileUploadOptionSdf.FileOption type not found : '" & fileInfo.FileOption & "'")

        ' Only the first matching option row supplies the folder. The folder is created if
        ' missing, even if the name check below later rejects the file.
        Dim uploadPath As String = sdfDT.FirstOrDefault().Item("UploadPath").ToString()
        If (Directory.Exists(uploadPath) = False) Then
            Directory.CreateDirectory(uploadPath)
        End If

        ' Path.Combine returns FileName itself when it is rooted, and GetFullPath resolves ".."
        ' parts. For example, "..\a.txt" or "C:\other\a.txt" resolves outside uploadPath, and
        ' IsUnderFolder then makes this throw ArgumentException.
        Dim targetFile As String = Path.Combine(uploadPath, fileInfo.FileName)
        If Not IsUnderFolder(uploadPath, targetFile) Then Throw New ArgumentException("Error when UploadFile - invalid file name : '" & fileInfo.FileName & "'")

        ' Attributes are cleared first so a read-only file can still be deleted. The delete must
        ' happen because the FileStream below uses CreateNew, which fails when the file already
        ' exists.
        If (File.Exists(targetFile)) Then
            File.SetAttributes(targetFile, FileAttributes.Normal)
            File.Delete(targetFile)
        End If

        Dim bufferLen As Integer = 2048
        Dim buffer As Byte() = New Byte(bufferLen - 1) {}
        Using stream = New FileStream(targetFile, FileMode.CreateNew, FileAccess.ReadWrite)
            Do
                ' Read may return fewer than 2048 bytes, so only byteCount bytes are written each
                ' pass. A return of 0 marks the end of the client's stream and ends the loop.
                Dim byteCount As Integer = fileInfo.FileByteStream.Read(buffer, 0, bufferLen)
                If byteCount = 0 Then
                    Exit Do
                End If
                stream.Write(buffer, 0, byteCount)
            Loop

            stream.Close()
        End Using
        File.SetAttributes(targetFile, FileAttributes.Normal)

        Dim ta2 As New dsGeneralSDFTableAdapters.aaAAAFileUploadHstTableAdapter
        ta2.Connection = FendarenCommon.GetConnection()
        ' The history row stores the full target path, the client-supplied user ID and the
        ' server's local DateTime.Now, not g_dtSysNow.
        ta2.Insert(fileInfo.FileOption, targetFile, fileInfo.UserId, DateTime.Now)
    End Sub

    ''' <summary>
    ''' Serves a file from the report folder held in the first global settings row. For a zip
    ''' request, fileName names a subfolder. That folder is packed into fileName.zip beside it,
    ''' replacing any older archive, and the archive is then served. For example, "Run1" becomes the
    ''' archive Run1.zip built from the Run1 folder. A missing or out-of-folder file yields
    ''' Stream.Null rather than an error, and the open stream is left for the caller to read and
    ''' close.
    ''' </summary>
    Public Function DownloadFile(DownloadType As String, fileName As String) As Stream Implements IUtilitiesService.DownloadFile
        'download file
        Dim rptPath As String = GlobalData().Item(0).RptPathStr
        If DownloadType.Contains(".zip") Then
            ' The folder to be zipped is checked against the report root before any file is
            ' deleted or created.
            If Not IsUnderFolder(rptPath, Path.Combine(rptPath, fileName)) Then Return Stream.Null

            If (File.Exists(Path.Combine(rptPath, fileName & ".zip"))) Then
                File.SetAttributes(Path.Combine(rptPath, fileName & ".zip"), FileAttributes.Normal)
                File.Delete(Path.Combine(rptPath, fileName & ".zip"))
            End If
            ' CreateFromDirectory throws if the named folder does not exist, so a zip request for
            ' a missing folder raises an exception instead of returning Stream.Null.
            ZipFile.CreateFromDirectory(Path.Combine(rptPath, fileName), Path.Combine(rptPath, fileName & ".zip"))
            fileName = fileName & ".zip"
        End If

        Dim path2 = Path.Combine(rptPath, fileName)
        ' An empty name is rejected before the path check. The file is opened read-only with
        ' FileShare.ReadWrite, so other writers are not blocked while it streams.
        If (Not String.IsNullOrEmpty(fileName)) AndAlso IsUnderFolder(rptPath, path2) AndAlso File.Exists(path2) Then
            Return File.Open(path2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Else
            Return Stream.Null
        End If
    End Function

    ''' <summary>
    ''' Returns an empty DataTable carrying the columns of the named dbo table. The name is wrapped
    ''' in brackets, and any "]" in it is refused so it cannot end the bracketed identifier. WHERE 1
    ''' = 0 returns no rows, but Fill still builds the columns from the result schema.
    ''' </summary>
    Public Function CreateDataTableByTableName(tableName As String) As DataTable Implements IUtilitiesService.CreateDataTableByTableName

        If tableName.Contains("]") Then
            Throw New Exception("Table name given contains invalid expression - " & tableName)
        End If

        Dim dataTableDDL As New DataTable()
        ' The Using block disposes the connection obtained here once the table has been filled and
        ' returned.
        Using sqlConnection As SqlConnection = FendarenCommon.GetConnection()
            sqlConnection.Open()
            Dim sqlCommand As SqlCommand = New SqlCommand("SELECT * FROM dbo.[" & tableName & "] WHERE 1 = 0; ", sqlConnection)
            Dim adapter As SqlDataAdapter = New SqlDataAdapter(sqlCommand)
            adapter.Fill(dataTableDDL)
            dataTableDDL.TableName = tableName
            Return dataTableDDL
        End Using
    End Function

    ''' <summary>
    ''' Inserts every row of data into the named dbo table with one parameterised INSERT. Target
    ''' columns come from GetColumnsByTableName in ordinal order, with varbinary and image columns
    ''' left out. No transaction is opened here, so without an ambient one, a failure on row n
    ''' leaves the earlier rows inserted.
    ''' </summary>
    Public Sub InsertByDataTable(TableName As String, data As DataTable) Implements IUtilitiesService.InsertByDataTable

        Dim SQLConn As SqlConnection = Nothing
        Dim dataTableDDL As New DataTable()

        Try
            Dim listColumn As List(Of SqlColumnInfo) = GetColumnsByTableName(TableName)
            Dim ColumnNameDeclaration As String = ""
            For Each column As SqlColumnInfo In listColumn
                If String.IsNullOrEmpty(ColumnNameDeclaration) = False Then
                    ColumnNameDeclaration = ColumnNameDeclaration & ", "
                End If
                ' Column names are bracketed with any "]" doubled, so names containing spaces or
                ' brackets stay valid identifiers.
                ColumnNameDeclaration = ColumnNameDeclaration & " [" & column.ColumnName.Replace("]", "]]") & "] "
            Next
            Dim ParameterDeclaration As String = ""
            For Each column As SqlColumnInfo In listColumn
                If String.IsNullOrEmpty(ParameterDeclaration) = False Then
                    ParameterDeclaration = ParameterDeclaration & ", "
                End If
                ' Parameter names go through RemoveEscapeCharacter here and again when values are
                ' bound. Both places must use the same transformation for the names to match.
                ParameterDeclaration = ParameterDeclaration & " @" & RemoveEscapeCharacter(column.ColumnName) & " "
            Next

            Dim InsertQuery As String = " INSERT INTO dbo.[" & TableName.Trim().Replace("]", "]]") & "]( " &
                                 ColumnNameDeclaration &
                             " )    VALUES( " &
                                 ParameterDeclaration &
                             " ) "
            ' A separate SqlConnection is built from the shared connection's string, so this
            ' method owns it and closes it in Finally.
            SQLConn = New SqlConnection(FendarenCommon.GetConnection().ConnectionString)
            SQLConn.Open()
            Dim InsertQueryCmd As SqlCommand = New SqlCommand(InsertQuery, SQLConn)

            For Each dataRow As DataRow In data.Rows
                ' The same command is reused for each row, so the previous row's parameters are
                ' cleared first.
                InsertQueryCmd.Parameters.Clear()
                Dim counter As Integer = 0
                For Each column As SqlColumnInfo In listColumn
                    ' Values are taken by position, not by name: data's i-th column must match the
                    ' i-th non-binary table column. For example, with table columns A int, B
                    ' varbinary and C nvarchar, item 0 binds to @A and item 1 to @C.
                    Dim value As Object = dataRow.Item(counter)
                    ' Nothing is turned into DBNull.Value because a parameter whose value is
                    ' Nothing is not sent, and SQL Server would report it as missing.
                    If value Is Nothing OrElse value Is DBNull.Value Then
                        value = DBNull.Value
                    End If
                    InsertQueryCmd.Parameters.AddWithValue("@" & RemoveEscapeCharacter(column.ColumnName), value)
                    counter = counter + 1
                Next
                InsertQueryCmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Throw
        Finally
            If Not SQLConn Is Nothing Then
                SQLConn.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the column list of a table from INFORMATION_SCHEMA. The CTE collects primary-key
    ''' columns, and the left join flags each column as key or not. The filter is on table name
    ''' only, excluding varbinary and image types, with results ordered by ordinal position, which
    ''' InsertByDataTable depends on. The table name is passed as a parameter rather than
    ''' concatenated.
    ''' </summary>
    Private Function GetColumnsByTableName(TableName As String) As List(Of SqlColumnInfo)
        Dim SQLConn As SqlConnection = Nothing
        Dim listColumn As New List(Of SqlColumnInfo)
        Try
            SQLConn = New SqlConnection(FendarenCommon.GetConnection().ConnectionString)
            SQLConn.Open()

            Dim command As SqlCommand = New SqlCommand(";WITH TablePK AS " &
                                                        "( " &
                                                        " SELECT Col.TABLE_NAME, Col.COLUMN_NAME " &
                                                        " from INFORMATION_SCHEMA.TABLE_CONSTRAINTS Tab, INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE Col " &
                                                        "WHERE Col.Constraint_Name = Tab.Constraint_Name AND Col.Table_Name = Tab.Table_Name AND Constraint_Type = 'PRIMARY KEY') " &
                                                        "SELECT A.COLUMN_NAME, DATA_TYPE, CHARACTER_MAXIMUM_LENGTH, ORDINAL_POSITION, CASE WHEN B.COLUMN_NAME IS NULL THEN CAST(0 AS BIT) ELSE CAST(1 AS BIT) END 'IsPrimaryKey' FROM INFORMATION_SCHEMA.COLUMNS A " &
                                                        "LEFT JOIN TablePK B ON A.TABLE_NAME = B.TABLE_NAME AND A.COLUMN_NAME = B.COLUMN_NAME " &
                                                        "WHERE A.TABLE_NAME = @TableName AND A.DATA_TYPE NOT IN ('varbinary','image') " &
                                                        "ORDER BY A.ORDINAL_POSITION ", SQLConn)
            command.CommandType = CommandType.Text
            ' The query may run for up to 300 seconds before timing out.
            command.CommandTimeout = 300
            command.Parameters.AddWithValue("TableName", TableName)
            Using reader As SqlClient.SqlDataReader = command.ExecuteReader()
                While reader.Read()
                    Dim column As SqlColumnInfo = New SqlColumnInfo()
                    column.ColumnName = reader("COLUMN_NAME").ToString()
                    column.ColumnType = reader("DATA_TYPE").ToString()
                    ' CHARACTER_MAXIMUM_LENGTH is NULL for non-character types and -1 for
                    ' max-length types, and is kept only as text.
                    column.ColumnLength = reader("CHARACTER_MAXIMUM_LENGTH").ToString()
                    column.OrdinalPosition = reader("ORDINAL_POSITION")
                    column.IsPrimayKey = reader("IsPrimaryKey")
                    listColumn.Add(column)
                End While
            End Using
            Return listColumn
        Catch ex As Exception
            Throw
        Finally
            If Not SQLConn Is Nothing Then
                SQLConn.Close()
            End If
        End Try
    End Function

    Private Function IsUnderFolder(folder As String, target As String) As Boolean
        Dim root As String = Path.GetFullPath(folder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(target).StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Strips dots, slashes, spaces, commas and backslashes so a column name can serve as a
    ''' parameter name. For example, "Unit Price" becomes "UnitPrice".
    ''' </summary>
    Private Function RemoveEscapeCharacter(paramName As String) As String
        Return paramName.Replace(".", "").Replace("/", "").Replace(" ", "").Replace(",", "").Replace("\", "").Trim()
    End Function

End Class
