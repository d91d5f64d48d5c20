Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IdentityModel.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Security
Imports System.Text

''' <summary>
''' Stateless shared helpers for the service, with no instance members. Nearly every data method
''' opens its own connection through FendarenCommon.GetConnection. Several scope their query to the
''' calling user's company through g_CompanyID, so they must run inside a WCF operation that has a
''' security context.
''' </summary>
Public Class FendarenUtility

    ''' <summary>
    ''' Reads the database's current date and time through the SysDate adapter, so results follow
    ''' the server clock rather than this machine's. If the query returns no rows, the function
    ''' value is never assigned and DateTime.MinValue is returned.
    ''' </summary>
    Public Shared Function g_dtSysNow() As DateTime
        Try
            Dim taSysDate As New dsCISecurityTableAdapters.SysDateTableAdapter
            taSysDate.Connection = FendarenCommon.GetConnection()
            taSysDate.Connection = FendarenCommon.GetConnection()
            Dim rsSysdate As New dsCISecurity.SysDateDataTable
            rsSysdate = taSysDate.GetSystemDate()
            If rsSysdate.Count > 0 Then g_dtSysNow = rsSysdate(0)(0)
        Catch ex As Exception
            ' Only a missing sp_SysDate procedure is tolerated; it yields the fixed value built
            ' from "01-01-1900 00:00:00". Every other failure propagates to the caller.
            If ex.Message.EndsWith("Could not find stored procedure 'sp_SysDate'.") Then
                g_dtSysNow = ConvertStrToDate("01-01-1900 00:00:00")
                Return g_dtSysNow
            Else
                Throw ex
            End If

        End Try
    End Function
    ''' <summary>
    ''' Returns S_Value from the first row whose setting name matches v_Name, or "" when no setting
    ''' row exists.
    ''' </summary>
    Public Shared Function GetSetting(ByVal CompanyID As String, ByVal v_Name As String) As String
        Dim taCISecuritySetting As dsCISecurityTableAdapters._SettingTableAdapter = New dsCISecurityTableAdapters._SettingTableAdapter With {.Connection = FendarenCommon.GetConnection()}
        Dim rsCISecuritySetting As dsCISecurity._SettingDataTable = New dsCISecurity._SettingDataTable
        taCISecuritySetting.Connection = FendarenCommon.GetConnection()
        rsCISecuritySetting = taCISecuritySetting.GetDataBySettingName(v_Name)
        If rsCISecuritySetting.Count > 0 Then
            GetSetting = rsCISecuritySetting(0).S_Value
        Else
            GetSetting = ""
        End If
    End Function


    ''' <summary>
    ''' Builds the next document number for ModCode from its aaAAARunningNoPrefSdf row, then writes
    ''' the incremented counter back through taPrefix.Update. Unknown ModCode throws. The year and
    ''' month segments appear only when ResetByYear or ResetByMth is 1; otherwise they stay "".
    ''' </summary>
    Public Shared Function FendarenRunNo(ByVal CompanyID As String, ByVal ModCode As String, Optional ByVal v_sTrnCode As String = "") As String
        ' no query to TransactionCodeSdf table if v_sTrnCode not passing in
        Dim sVoucherMth As String = ""
        Dim sVoucherYr As String = ""
        Dim sYr As String = ""
        Dim sMth As String = ""
        Dim sRunNo As String = ""
        Dim dt As Date
        Dim sPrefix As String = ""
        ' The business date from g_dtBizDate decides whether the counter resets, not the system
        ' clock.
        dt = g_dtBizDate(0)
        Dim taPrefix As New dsCISecurityTableAdapters.aaAAARunningNoPrefSdfTableAdapter
        taPrefix.Connection = FendarenCommon.GetConnection()
        Dim rsRunNo As New dsCISecurity.aaAAARunningNoPrefSdfDataTable
        rsRunNo = taPrefix.GetDataByPrefix(ModCode)
        If rsRunNo.Count > 0 Then
            sMth = Format(Month(dt), "00")
            sYr = Format(Year(dt), "0000")
            ' (1) Check Year
            If rsRunNo(0).ResetByYear = 1 Then
                ' A new year restarts the counter at 1 before the number is formatted, so the
                ' first number of the year uses 1.
                If sYr <> rsRunNo(0).FinYear.ToString Then
                    rsRunNo(0).FinYear = sYr
                    rsRunNo(0).CurRunNo = "1"
                Else
                    If sYr <> rsRunNo(0).FinYear.ToString Then
                        rsRunNo(0).FinYear = sYr
                    End If
                End If

                ' NoOfYear is the number of trailing year digits to keep. For example, FinYear
                ' 2024 with NoOfYear 2 gives "24", and 4 gives "2024". Values above 4 are rejected
                ' because the year is only formatted to four digits.
                If rsRunNo(0).NoOfYear > 4 Then
                    Throw New Exception("Error! No of Year")
                Else
                    sVoucherYr = Microsoft.VisualBasic.Right(Format(rsRunNo(0).FinYear, "0000"), rsRunNo(0).NoOfYear)
                End If
            End If

            ' (2) Check Month
            'new change to make sure month running no wasnt run twice
            If rsRunNo(0).ResetByMth = 1 Then
                ' FinMth is compared as a two-digit string. A change of month resets CurRunNo to
                ' 1; the same month keeps counting.
                If sMth <> Format(rsRunNo(0).FinMth, "00") Then
                    rsRunNo(0).FinMth = sMth
                    sVoucherMth = Format(rsRunNo(0).FinMth, "00")
                    rsRunNo(0).CurRunNo = 1
                Else
                    sVoucherMth = Format(rsRunNo(0).FinMth, "00")
                End If
            End If


            ' A length of 0 would leave no digits for the sequence part, so it is refused.
            If Math.Abs(rsRunNo(0).RunNoLength) = 0 Then Throw New Exception("Your Current Running No Length can not set as 0.")
            ' A counter past the largest value that fits in RunNoLength digits wraps to 1. For
            ' example, with length 4, CurRunNo 10000 exceeds 9999 and yields "0001".
            If CDbl(rsRunNo(0).CurRunNo) > (10 ^ rsRunNo(0).RunNoLength) - 1 Then
                sRunNo = Format(1, Microsoft.VisualBasic.Right(Str(10 ^ rsRunNo(0).RunNoLength), rsRunNo(0).RunNoLength))
                sRunNo = Microsoft.VisualBasic.Right(sRunNo, rsRunNo(0).RunNoLength)
            Else
                ' The pattern comes from Str(10 ^ RunNoLength), which gives a leading space plus
                ' "1" and zeros. Taking its rightmost RunNoLength characters leaves all zeros. For
                ' example, length 4 gives " 10000" → "0000", so CurRunNo 37 formats as "0037".
                sRunNo = Format(rsRunNo(0).CurRunNo, Microsoft.VisualBasic.Right(Str(10 ^ rsRunNo(0).RunNoLength), rsRunNo(0).RunNoLength))
                sRunNo = Microsoft.VisualBasic.Right(sRunNo, rsRunNo(0).RunNoLength)
            End If

            Dim strRunNoPrefix As String = ""
            Dim rsTrnCode As New dsTransaction.TransactionCodeSdfDataTable
            Dim taTrnCode As New dsTransactionTableAdapters.TransactionCodeSdfTableAdapter
            taTrnCode.Connection = FendarenCommon.GetConnection()
            ' The extra transaction-code prefix is applied only when v_sTrnCode is given and
            ' matches exactly one TransactionCodeSdf row; zero or several matches add nothing.
            If v_sTrnCode IsNot Nothing And v_sTrnCode <> "" Then
                rsTrnCode = taTrnCode.GetDataByTrnCode(v_sTrnCode)
                If rsTrnCode.Rows.Count = 1 Then
                    strRunNoPrefix = rsTrnCode(0).RunNoPrefix
                End If
            End If

            ' For example, qPrefix "INV ", PrefixSep "-", year "24", month "03", no transaction
            ' prefix and run "0037" give "INV-24030037".
            FendarenRunNo = Trim((rsRunNo(0).qPrefix)) & rsRunNo(0).PrefixSep & sVoucherYr & sVoucherMth & strRunNoPrefix & sRunNo
            ' The stored counter is the issued number plus one. It is derived from the formatted
            ' digits, so after a wrap it becomes 2.
            rsRunNo(0).CurRunNo = CDec(sRunNo) + 1
            taPrefix.Update(rsRunNo)
        Else
            Throw New Exception("Invalid Running No Prefix Code!-" & ModCode)
        End If
    End Function

    ''' <summary>
    ''' Returns ProcessType from the first GlobalSdf row of the caller's company. No row makes the
    ''' row indexer throw.
    ''' </summary>
    Public Shared Function g_ProcessType() As String
        Dim taGlobal As dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        Dim rsGlobal As dsCommonSdf.GlobalSdfDataTable
        taGlobal = New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        taGlobal.Connection = FendarenCommon.GetConnection()
        rsGlobal = New dsCommonSdf.GlobalSdfDataTable
        Dim qCompanyID = g_CompanyID()
        rsGlobal = taGlobal.GetDataByCompanyID(qCompanyID)

        Return rsGlobal(0).ProcessType
    End Function

    ''' <summary>
    ''' Maps the authenticated WCF caller's identity name to its user row and returns that user's
    ''' company. ServiceSecurityContext.Current is Nothing outside a secured operation, and an
    ''' unknown user has no row, so both cases throw.
    ''' </summary>
    Public Shared Function g_CompanyID() As String
        Dim taUser As dsCISecurityTableAdapters._UsersTableAdapter
        Dim rsUser As dsCISecurity._UsersDataTable
        taUser = New dsCISecurityTableAdapters._UsersTableAdapter
        taUser.Connection = FendarenCommon.GetConnection()
        rsUser = New dsCISecurity._UsersDataTable
        rsUser = taUser.GetDataByUserID(ServiceSecurityContext.Current.PrimaryIdentity.Name)
        Return rsUser(0).qCompanyID
    End Function
    ''' <summary>
    ''' Returns GSTRate from the caller company's first GlobalSdf row, with the same no-row
    ''' behaviour as g_ProcessType.
    ''' </summary>
    Public Shared Function g_dGSTRate() As Double
        Dim taGlobal As dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        Dim rsGlobal As dsCommonSdf.GlobalSdfDataTable
        taGlobal = New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        taGlobal.Connection = FendarenCommon.GetConnection()
        rsGlobal = New dsCommonSdf.GlobalSdfDataTable
        Dim qCompanyID As String = g_CompanyID()
        rsGlobal = taGlobal.GetDataByCompanyID(qCompanyID)
        Return rsGlobal(0).GSTRate
    End Function

    ''' <summary>
    ''' Delegates the whole calculation to the WorkDay query and returns the WorkDay of its first
    ''' row. No return type is declared, so callers receive an Object.
    ''' </summary>
    Public Shared Function GetWorkDay(ByVal v_dtDate As DateTime, ByVal v_iInterval As Integer, ByVal v_sCountry As String, Optional ByVal v_bIncludeWeekend As Boolean = False)

        Dim taWorkDay As dsCommonSdfTableAdapters.WorkDayTableAdapter
        Dim rsWorkDay As dsCommonSdf.WorkDayDataTable
        taWorkDay = New dsCommonSdfTableAdapters.WorkDayTableAdapter
        taWorkDay.Connection = FendarenCommon.GetConnection()

        rsWorkDay = New dsCommonSdf.WorkDayDataTable

        Return taWorkDay.GetWorkDay(v_dtDate, v_iInterval, v_sCountry, v_bIncludeWeekend)(0).WorkDay

    End Function
    ''' <summary>
    ''' The adapter takes the interval before the date and adds the caller's company. The holiday
    ''' flag is passed as a string, not a Boolean.
    ''' </summary>
    Public Shared Function GetWeekDay(ByVal v_dtDate As Date, ByVal v_iInterval As Integer, Optional v_bIncludeHoliday As String = "False") As DateTime

        Dim taWeekDay As dsCommonSdfTableAdapters.WeekDayTableAdapter
        Dim rsWeekDay As dsCommonSdf.WeekDayDataTable
        taWeekDay = New dsCommonSdfTableAdapters.WeekDayTableAdapter
        taWeekDay.Connection = FendarenCommon.GetConnection()
        rsWeekDay = New dsCommonSdf.WeekDayDataTable

        Return taWeekDay.GetWeekDayMonthEndIncluded(v_iInterval, v_dtDate, g_CompanyID, v_bIncludeHoliday)(0).WeekDays

    End Function
    ''' <summary>
    ''' Returns the first column of the first row matching v_KeyRecord, as text, or "0" when nothing
    ''' matches. Only the key value is a parameter. The field, table, key column and
    ''' v_ExtraCondition are joined into the SQL text as given, so v_ExtraCondition must start with
    ''' its own connector, such as "AND ...".
    ''' </summary>
    Public Shared Function GetDesc(ByVal v_Field As String, ByVal v_Table As String, ByVal v_PKey As String, ByVal v_KeyRecord As String, Optional ByVal v_ExtraCondition As String = "") As String
        Try
            Dim strSQL As String
            Dim dt As New DataTable()
            Dim SQLCon As SqlConnection
            SQLCon = FendarenCommon.GetConnection()
            Dim ds As New DataSet()
            strSQL = "SELECT " & v_Field & " FROM " & v_Table & " WHERE " & v_PKey & " = @KeyRecord " & v_ExtraCondition
            Dim adp As New SqlDataAdapter(strSQL, SQLCon)
            ' A Nothing key is sent as "" so the parameter always has a value.
            adp.SelectCommand.Parameters.AddWithValue("@KeyRecord", If(v_KeyRecord, ""))
            adp.Fill(ds)
            dt = ds.Tables(0)
            If dt.Rows.Count > 0 Then
                GetDesc = dt(0)(0).ToString
            Else
                GetDesc = ("0")
            End If
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message, so
            ' SqlException details do not reach them from here.
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Runs arbitrary SQL text and never throws. On failure the message goes into v_sErrMsg and the
    ''' DataSet comes back with whatever was filled, possibly no tables. v_sErrMsg is left untouched
    ''' on success, so callers should clear it first and check it afterwards.
    ''' </summary>
    Public Shared Function RunSQL(ByVal v_SQL As String, ByRef v_sErrMsg As String) As DataSet
        Dim ds As New DataSet
        Try
            Dim dt As New DataTable()
            Dim SQLCon As SqlConnection
            SQLCon = FendarenCommon.GetConnection()
            Dim adp As New SqlDataAdapter(v_SQL, SQLCon)
            adp.Fill(ds)
            Return ds
        Catch ex As Exception
            v_sErrMsg = ex.Message.ToString
            Return ds
        End Try
    End Function

    ''' <summary>
    ''' param v_sColumnList
    ''' colName,colType|colName,colType
    ''' </summary>
    ''' <param name="r_DT"></param>
    ''' <param name="v_sColumnList"></param>
    ''' <remarks></remarks>
    Public Shared Sub CreateDT(ByRef r_DT As DataTable, ByVal v_sColumnList As String)
        Dim arrCol(), arrItem() As String
        r_DT = New DataTable

        ' Each "|" piece must contain a comma. A piece without one, including an empty list, makes
        ' arrItem(1) fail. A repeated column name makes Columns.Add throw.
        arrCol = v_sColumnList.Split("|")
        For myLoop = 0 To arrCol.Length - 1
            arrItem = arrCol(myLoop).Split(",")
            ' Type names are matched case-insensitively, and any unrecognised type falls back to
            ' String. For example, "Code,String|Qty,integer|Flag,bit" gives String, Integer and
            ' String columns.
            Select Case UCase(arrItem(1))
                Case "STRING"
                    Dim newCol As New DataColumn(arrItem(0), GetType(String))
                    r_DT.Columns.Add(newCol)
                Case "INTEGER"
                    Dim newCol As New DataColumn(arrItem(0), GetType(Integer))
                    r_DT.Columns.Add(newCol)
                Case "DECIMAL"
                    Dim newCol As New DataColumn(arrItem(0), GetType(Decimal))
                    r_DT.Columns.Add(newCol)
                Case "DOUBLE"
                    Dim newCol As New DataColumn(arrItem(0), GetType(Double))
                    r_DT.Columns.Add(newCol)
                Case "BOOLEAN"
                    Dim newCol As New DataColumn(arrItem(0), GetType(Boolean))
                    r_DT.Columns.Add(newCol)
                Case Else
                    Dim newCol As New DataColumn(arrItem(0), GetType(String))
                    r_DT.Columns.Add(newCol)
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Moves every GlobalSdf row of the caller's company to the next business day, computed one day
    ''' ahead for "MY" under the row's ProcessType. The old date is kept in LstBizDate.
    ''' </summary>
    Public Shared Sub UpdateBizDate(ByVal v_bMonthEnd As Boolean)
        Dim taGlobal As dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        Dim rsGlobal As dsCommonSdf.GlobalSdfDataTable
        taGlobal = New dsCommonSdfTableAdapters.GlobalSdfTableAdapter With {.Connection = FendarenCommon.GetConnection()}
        rsGlobal = New dsCommonSdf.GlobalSdfDataTable
        rsGlobal = taGlobal.GetDataByCompanyID(g_CompanyID())
        Dim dtNewBizDate As Date

        For Each Row In rsGlobal
            Dim taSharedFunc As New dsGeneralSDFTableAdapters.sp_GetBizDateTableAdapter
            taSharedFunc.Connection = FendarenCommon.GetConnection()
            Dim rsSharedFunc As New dsGeneralSDF.sp_GetBizDateDataTable

            dtNewBizDate = taSharedFunc.GetBusinessDate(Row.BizDate, 1, "MY", Row.ProcessType, Row.qCompanyID, 0)(0).BusinessDate
            Row.LstBizDate = Row.BizDate
            Row.BizDate = dtNewBizDate
            ' On month end the date just left is recorded in ClosingDateHst. Each history row is
            ' saved at once, before the GlobalSdf rows are saved after the loop.
            If v_bMonthEnd = True Then
                Dim taClosingDate As New dsCommonSdfTableAdapters.ClosingDateHstTableAdapter
                taClosingDate.Connection = FendarenCommon.GetConnection()
                Dim rsClosingDate As New dsCommonSdf.ClosingDateHstDataTable
                Dim rowClosingDate As dsCommonSdf.ClosingDateHstRow = rsClosingDate.NewClosingDateHstRow
                rowClosingDate.ClosingDate = Row.LstBizDate
                rsClosingDate.Rows.Add(rowClosingDate)
                taClosingDate.Update(rsClosingDate)
            End If
        Next

        taGlobal.Update(rsGlobal)

    End Sub

    ''' <summary>
    ''' Copies only each column's name, type and expression, then the values row by row, into a new
    ''' table named v_TableName. Keys and constraints are not carried over, and every copied row is
    ''' in the Added state.
    ''' </summary>
    Public Shared Function ConvertTableSerialization(ByVal v_TableName As String, ByVal v_DT As DataTable) As DataTable
        Dim newDT As DataTable = New DataTable(v_TableName)
        Dim iCol As Integer
        For iCol = 0 To v_DT.Columns.Count - 1
            newDT.Columns.Add(v_DT.Columns(iCol).ColumnName, v_DT.Columns(iCol).DataType, v_DT.Columns(iCol).Expression)
        Next

        Dim iRow, iCol1 As Integer
        For iRow = 0 To v_DT.Rows.Count - 1
            Dim newRow As DataRow = newDT.NewRow
            For iCol1 = 0 To v_DT.Columns.Count - 1
                newRow(iCol1) = v_DT(iRow)(iCol1)
            Next
            newDT.Rows.Add(newRow)
        Next
        Return newDT
    End Function

    ''' <summary>
    ''' True only when the appSetting is present and equals "true" in any letter case. For example,
    ''' "TRUE" gives True, while "yes" or a missing key gives False.
    ''' </summary>
    Public Shared Function UseFendarenServerAuthentication() As Boolean
        Const KeyName As String = "UseFendarenServerAuthentication"
        Dim val As String = ConfigurationManager.AppSettings(KeyName)
        If Not String.IsNullOrEmpty(val) AndAlso val.Equals("true", StringComparison.OrdinalIgnoreCase) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the closing date only when GetLastAvailableDate returns exactly one row; otherwise the
    ''' input date is returned unchanged.
    ''' </summary>
    Public Shared Function GetLastMthCloseDate(ByVal v_dtDate As DateTime) As DateTime
        Dim taClosing As dsGeneralSDFTableAdapters.ClosingDateHstTableAdapter
        Dim rsClosing As dsGeneralSDF.ClosingDateHstDataTable
        taClosing = New dsGeneralSDFTableAdapters.ClosingDateHstTableAdapter
        taClosing.Connection = FendarenCommon.GetConnection()
        rsClosing = New dsGeneralSDF.ClosingDateHstDataTable
        rsClosing = taClosing.GetLastAvailableDate(v_dtDate)
        If rsClosing.Rows.Count = 1 Then
            Return rsClosing(0).ClosingDate
        Else
            Return v_dtDate
        End If

    End Function
    ''' <summary>
    ''' Returns CloseDate from the first GlobalSdf row of the caller's company, which throws if
    ''' there is none.
    ''' </summary>
    Public Shared Function GetGlobalCloseDate() As Date
        Dim taGlobal As dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        Dim rsGlobal As dsCommonSdf.GlobalSdfDataTable
        Dim qCompanyID As String
        taGlobal = New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        rsGlobal = New dsCommonSdf.GlobalSdfDataTable
        taGlobal.Connection = FendarenCommon.GetConnection()
        qCompanyID = g_CompanyID()
        rsGlobal = taGlobal.GetDataByCompanyID(qCompanyID)
        Return rsGlobal(0).CloseDate
    End Function
    ''' <summary>
    ''' Stamps the same close date and sequence on every GlobalSdf row of the caller's company and
    ''' saves them in one Update.
    ''' </summary>
    Public Shared Sub UpdateEOMGloablData(ByVal v_dtCloseDate As Date, ByVal v_iSeq As Integer)
        Dim taGlobal As dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        Dim rsGlobal As dsCommonSdf.GlobalSdfDataTable
        taGlobal = New dsCommonSdfTableAdapters.GlobalSdfTableAdapter With {.Connection = FendarenCommon.GetConnection()}
        rsGlobal = New dsCommonSdf.GlobalSdfDataTable
        rsGlobal = taGlobal.GetDataByCompanyID(g_CompanyID())
        For Each Row In rsGlobal
            Row.CloseDate = v_dtCloseDate
            Row.CurrCloseSequence = v_iSeq
        Next
        taGlobal.Update(rsGlobal)
    End Sub

    ''' <summary>
    ''' Returns "" when no EPF transaction code is mapped for this code and reversal flag.
    ''' </summary>
    Public Shared Function GetEPFTrnCode(ByVal v_sTrnCode As String, ByVal v_iReversalFlag As Integer) As String
        GetEPFTrnCode = ""
        Dim taEpfTrnCode As dsTransactionTableAdapters.GetEPFTrnCodeTableAdapter
        Dim rsEpfTrnCode As dsTransaction.GetEPFTrnCodeDataTable
        taEpfTrnCode = New dsTransactionTableAdapters.GetEPFTrnCodeTableAdapter
        taEpfTrnCode.Connection = FendarenCommon.GetConnection()
        rsEpfTrnCode = New dsTransaction.GetEPFTrnCodeDataTable
        rsEpfTrnCode = taEpfTrnCode.GetData(v_sTrnCode, v_iReversalFlag)
        If rsEpfTrnCode.Rows.Count > 0 Then
            GetEPFTrnCode = rsEpfTrnCode(0).EPFTrnCode
        End If
    End Function
    ''' <summary>
    ''' Picks DistBankAccNo1 only for the exact, case-sensitive type "DIST" and BankAccountNo for
    ''' any other type. "N/A" marks an unknown account, distinct from an empty stored number.
    ''' </summary>
    Public Shared Function GetDefaultBankAccNo(ByVal v_sAccountCode As String, Optional ByVal v_sType As String = "") As String
        GetDefaultBankAccNo = ""
        Dim taAcc As dsAccountTableAdapters.AccountSdfTableAdapter
        Dim rsAcc As dsAccount.AccountSdfDataTable
        taAcc = New dsAccountTableAdapters.AccountSdfTableAdapter
        taAcc.Connection = FendarenCommon.GetConnection()
        rsAcc = New dsAccount.AccountSdfDataTable
        rsAcc = taAcc.GetDataByAccountCode(v_sAccountCode)
        If rsAcc.Rows.Count > 0 Then
            Select Case v_sType
                Case "DIST"
                    GetDefaultBankAccNo = rsAcc(0).DistBankAccNo1
                Case Else
                    GetDefaultBankAccNo = rsAcc(0).BankAccountNo
            End Select
        Else
            GetDefaultBankAccNo = "N/A"
        End If

    End Function


    Public Shared Function GetIPAddress() As String
        Try

            Dim ctx As System.ServiceModel.OperationContext = OperationContext.Current
            If ctx Is Nothing Then
                Return ""
            Else
                ' If the message has no remote endpoint property, TryCast yields Nothing and
                ' reading Address throws. The Catch turns that into "".
                Dim ip As String = TryCast(ctx.IncomingMessageProperties(System.ServiceModel.Channels.RemoteEndpointMessageProperty.Name), System.ServiceModel.Channels.RemoteEndpointMessageProperty).Address.ToString()
                Return ip
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Builds a text report of the exception, one level of inner exception and, when the exception
    ''' itself is a SqlException, its SQL details. If building the report fails, the empty Catch
    ''' makes the function return Nothing.
    ''' </summary>
    Public Shared Function GetExceptionString(ByVal ex As Exception) As String
        Try
            Dim buffer As New StringBuilder()

            If ex.[GetType]() IsNot Nothing Then
                buffer.AppendLine("ExceptionType: " & ex.[GetType]().Name)
            End If
            buffer.AppendLine("ExceptionMessage: " & ex.Message)

            If ex.StackTrace IsNot Nothing Then
                buffer.AppendLine("StackTrace: " & ex.StackTrace)
            End If

            ' Also Add Details of InnerException
            If ex.InnerException IsNot Nothing Then
                Dim ie As Exception = ex.InnerException
                buffer.AppendLine()
                buffer.AppendLine("---------------------------------------------------------------------------------------------------")
                buffer.AppendLine("InnerException: ")

                buffer.AppendLine("Exception Type : " & ie.[GetType]().Name)
                buffer.AppendLine("Source : " & ie.Source)
                buffer.AppendLine("Message : " & ie.Message)
                buffer.AppendLine()
                buffer.AppendLine("Stack Trace : ")
                buffer.AppendLine(ie.StackTrace)

            End If

            AppendSqlExceptionDetails(buffer, ex)

            Return buffer.ToString()
        Catch
        End Try
    End Function

    Private Shared Sub AppendSqlExceptionDetails(ByVal buffer As StringBuilder, ByVal ex As Exception)
        ' Only the outer exception is tested, so a SqlException wrapped as an inner exception gets
        ' no SQL detail block.
        If TypeOf ex Is SqlException Then
            Dim e As SqlException = CType(ex, SqlException)

            buffer.AppendLine()
            buffer.AppendLine("SQL Exception Detail :")
            buffer.AppendLine(String.Format("Error Code : {0}", e.ErrorCode))
            buffer.AppendLine(String.Format("Line number : {0}", e.LineNumber))
            buffer.AppendLine(String.Format("Procedure : {0}", e.Procedure))
            buffer.AppendLine(String.Format("Number : {0}", e.Number))
            buffer.AppendLine(String.Format("Server : {0}", e.Server))
            buffer.AppendLine(String.Format("Source : {0}", e.Source))

            buffer.AppendLine()
        End If
    End Sub


    ''' <summary>
    ''' Writes the same report as GetExceptionString into aaAAAEventLog as an APPERR event. Any
    ''' failure is swallowed, so logging never raises to the caller.
    ''' </summary>
    Public Shared Sub WriteExceptionLogToLocalDB(ByVal ex As Exception, ByVal functionName As String)
        Try

            Dim buffer As New StringBuilder()

            If ex.[GetType]() IsNot Nothing Then
                buffer.AppendLine("ExceptionType: " & ex.[GetType]().Name)
            End If
            buffer.AppendLine("ExceptionMessage: " & ex.Message)

            If ex.StackTrace IsNot Nothing Then
                buffer.AppendLine("StackTrace: " & ex.StackTrace)
            End If

            ' Also Add Details of InnerException
            If ex.InnerException IsNot Nothing Then
                Dim ie As Exception = ex.InnerException
                buffer.AppendLine()
                buffer.AppendLine("---------------------------------------------------------------------------------------------------")
                buffer.AppendLine("InnerException: ")

                buffer.AppendLine("Exception Type : " & ie.[GetType]().Name)
                buffer.AppendLine("Source : " & ie.Source)
                buffer.AppendLine("Message : " & ie.Message)
                buffer.AppendLine()
                buffer.AppendLine("Stack Trace : ")
                buffer.AppendLine(ie.StackTrace)
            End If

            AppendSqlExceptionDetails(buffer, ex)


            ' Here taGeneralSDF holds the DataTable and rsGeneralSDF the adapter.
            Dim taGeneralSDF As New dsCISecurity.aaAAAEventLogDataTable
            Dim newRec As dsCISecurity.aaAAAEventLogRow
            Dim rsGeneralSDF As New dsCISecurityTableAdapters.aaAAAEventLogTableAdapter
            rsGeneralSDF.Connection = FendarenCommon.GetConnection()
            newRec = taGeneralSDF.NewaaAAAEventLogRow
            ' Each logged error consumes the next "EVT" running number and saves the advanced
            ' counter. It also needs the caller identity for g_CompanyID, and if that fails
            ' nothing is logged.
            newRec.qEventId = FendarenUtility.FendarenRunNo(g_CompanyID(), "EVT", "")
            newRec.qEventType = "APPERR"
            newRec.EventComputer = "Server"
            ' The event time comes from the database clock through g_dtSysNow.
            newRec.EventDateTime = g_dtSysNow()
            newRec.EventDesc = buffer.ToString
            newRec.EventMethod = functionName
            newRec.EventNum = "0"
            newRec.EventSource = ""
            newRec.EventUserID = ""
            taGeneralSDF.Rows.Add(newRec)
            rsGeneralSDF.Update(taGeneralSDF)
        Catch
        End Try
    End Sub

End Class

''' <summary>
''' Data contract whose two properties are the serialized members. The private backing fields are
''' not members themselves, so the message and stack trace travel only as MessageText and
''' StackTraceText.
''' </summary>
<DataContract()> _
Public Class ServiceFault

    Private message As String
    Private StackTrace As String
    <DataMember()> _
    Public Property StackTraceText() As String
        Get
            Return Me.StackTrace
        End Get
        Set(ByVal value As String)
            Me.StackTrace = value
        End Set
    End Property

    <DataMember()> _
    Public Property MessageText() As String
        Get
            Return Me.message
        End Get
        Set(ByVal value As String)
            Me.message = value
        End Set
    End Property

End Class


''' <summary>
''' Plain holder of public fields with no constructor or methods. Strings start as Nothing, dates as
''' DateTime.MinValue and Timeout as 0 until something sets them.
''' </summary>
Public Class UserSecurityInfo
    Public U_ID As String
    Public Password As String
    Public NextAuthenticationTime As DateTime
    Public LastAuthenticationTime As DateTime
    Public LastAccess As DateTime
    Public Timeout As Double
    Public clientIPAddress As String

End Class
