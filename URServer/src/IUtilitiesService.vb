Imports System.IO
Imports System.ServiceModel
Imports Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF

''' <summary>
''' Interface exposed as a WCF service contract, so every member marked OperationContract below can
''' be called remotely. ExceptionShielding routes unhandled exceptions from the implementation
''' through an Enterprise Library exception-handling policy instead of sending them to the client
''' unchanged. Each FaultContract names ServiceFault as the fault type a client can catch as
''' FaultException(Of ServiceFault). A new operation should carry both attributes so that it is
''' exposed and shielded like the others.
''' </summary>
<ServiceContract()>
<ExceptionShielding()>
Public Interface IUtilitiesService

    ''' <summary>
    ''' Callers compiled against this interface may leave out the last four arguments, which are
    ''' then passed as Nothing. The result is a typed table from the dsCommonSdf dataset, serialized
    ''' into the reply.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetLookUpData(v_sColumnsList As String, v_sTableName As String, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing, Optional v_sFilterBy As String = Nothing, Optional v_sOrderBy As String = Nothing) As dsCommonSdf.sp_ComponentDefaultLookUpDataTable

    ''' <summary>
    ''' Takes the same parameters as GetLookUpData but returns a different typed table. A change to
    ''' one parameter list usually has to be matched in the other.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetALLColDT(v_sColumnsList As String, v_sTableName As String, Optional v_sKey As String = Nothing, Optional v_sCriteria As String = Nothing, Optional v_sFilterBy As String = Nothing, Optional v_sOrderBy As String = Nothing) As dsCommonSdf.sp_DynamicLoopUpDataTable

    ''' <summary>
    ''' A Sub without IsOneWay is still request-reply. The caller waits until the implementation
    ''' returns and can receive a ServiceFault. This holds for every Sub in this contract.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub DeleteTableRow(v_sTableName As String, v_sCol As String, v_skey As String, v_sCriteria As String)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClosingDateHstInString(
                     v_sFilter As String
                     ) As dsCommonSdf.sp_ClosingDateHstFormatDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GlobalData() As dsCommonSdf.GlobalSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetGlobalSdf(v_ComID As String) As dsCommonSdf.GlobalSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetGlobalCustomColumn() As dsCommonSdf.GlobalSdfViewDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetGlobalSequenceView() As dsCommonSdf.v_GlobalSequenceDataTable

    ''' <summary>
    ''' Takes the same table type that GlobalData and GetGlobalSdf return, so a client can edit a
    ''' table it received and send it back.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateGlobalSdf(v_DT As dsCommonSdf.GlobalSdfDataTable)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function g_dGSTRate() As Double

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetBizDate(v_iRange As Integer) As Date

    ''' <summary>
    ''' The weekend choice is a Boolean here, while GetWeekDay below takes its holiday flag as a
    ''' String.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetWorkDay(v_dtDate As Date, v_iInterval As Integer, v_sCountry As String, v_bIncludeWeekend As Boolean) As Date

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetDesc(
                     v_Field As String,
                     v_Table As String,
                     v_PKey As String,
                     v_KeyRecord As String,
                     v_ExtraCondition As String
                     ) As String

    ''' <summary>
    ''' WCF returns a ByRef parameter in the reply, so the text the service puts in v_sErrMsg
    ''' reaches the caller together with the untyped DataSet.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function RunSQL(v_SQL As String, ByRef v_sErrMsg As String) As DataSet
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function G_dtSysNow() As DateTime

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetCompanySetting(v_strSettingName As String) As String

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function FendarenRunningNo(ModCode As String, v_sTrnCode As String) As String

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClosingDateHst(v_dtDate As Date) As dsCommonSdf.ClosingDateHstDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetProcessSequecebyRootScript(v_sRootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetNonSelectedScriptByRootScript(v_sRootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAllProcessSequecebyRootScript(v_sRootScript As String) As dsCommonSdf.ProcessSequenceSdfDataTable

    ''' <summary>
    ''' An untyped DataTable can only be serialized if its TableName is set, so the client must name
    ''' the table before it calls.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function UpdateProcessSequenceSdf(v_DT As DataTable, v_sProcessTypeID As String) As Boolean

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function UseFendarenServerAuthentication() As Boolean

    ''' <summary>
    ''' Declared as a Sub, so the request-reply rule stated above for DeleteTableRow applies here
    ''' too.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UploadFile(fileInfo As RemoteFileInfo)

    ''' <summary>
    ''' The reply body is a Stream. The client has to read it to the end and close it to free the
    ''' underlying response.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function DownloadFile(DownloadType As String, fileName As String) As Stream

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetLastMthCloseDate(v_dtDate As Date) As DateTime

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetPrevClosingDateHst(v_dtDate As Date) As dsCommonSdf.ClosingDateHstDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetGlobalCloseDate() As DateTime

    ''' <summary>
    ''' Another Sub, so the call blocks until the update returns and can raise a ServiceFault.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateEOMGloablData(v_dtCloseDate As DateTime, v_iSeq As Integer)

    ''' <summary>
    ''' The holiday flag is typed String, so callers pass text rather than a Boolean.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetWeekDay(v_dtDate As Date, v_iInterval As Integer, v_bIncludeHoliday As String) As Date

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetEPFTrnCode(v_sTrnCode As String, v_iReversalFlag As Integer) As String

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetCompanysdfbyCompanyID(v_sID As String) As dsCommonSdf.aaAAACompanySdfDataTable

    ''' <summary>
    ''' Takes the same table type that GetCompanysdfbyCompanyID returns, so a table can be fetched,
    ''' edited and sent back.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdatecompanySdf(v_DT As dsCommonSdf.aaAAACompanySdfDataTable)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetCommonHoliday(v_CountryID As String) As dsCommonSdf.aaAAACommonHolidaySdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetSingleCommonHoliday(v_CountryID As String, v_Date As Date) As dsCommonSdf.aaAAACommonHolidaySdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub AddCommonHoliday(v_CountryID As String, v_HolidayDate As Date, v_Description As String)

    ''' <summary>
    ''' Uses the same table type as GetCommonHoliday and GetSingleCommonHoliday. The single-row Add
    ''' and Delete Subs beside it take key values only: the country and the date.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCommonHolidaySdf(v_DT As dsCommonSdf.aaAAACommonHolidaySdfDataTable)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub DeleteCommonHoliday(v_CountryID As String, v_HolidayDate As DateTime)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetHoliday(v_CountryID As String, v_StateID As String, v_Year As Integer) As dsCommonSdf.aaAAAHolidaySdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetSingleHoliday(v_CountryID As String, v_StateID As String, v_Date As Date) As dsCommonSdf.aaAAAHolidaySdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub AddPublicHoliday(v_CountryID As String, v_StateID As String, v_HolidayDate As Date, v_Description As String)

    ''' <summary>
    ''' Pairs with GetHoliday and GetSingleHoliday in the same way. Add and Delete here also take a
    ''' state, so public holidays are keyed by country, state and date.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdatePublicHolidaySdf(v_DT As dsCommonSdf.aaAAAHolidaySdfDataTable)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub DeletePublicHoliday(v_CountryID As String, v_StateID As String, v_HolidayDate As DateTime)

    ''' <summary>
    ''' The result is an untyped DataTable, so the TableName rule for serialization applies to it
    ''' just as it does to the parameter of InsertByDataTable.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function CreateDataTableByTableName(tableName As String) As DataTable

    ''' <summary>
    ''' Table name and data travel separately. The DataTable itself still needs its own TableName
    ''' set to serialize.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub InsertByDataTable(TableName As String, data As DataTable)

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetDefBankAccNo(v_sAccountCode As String, v_sType As String) As String

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundCompanyID(v_sFundCode As String) As String

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountCompanyID(v_sAccountCode As String) As String

End Interface
