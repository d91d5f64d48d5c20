' Defines the WCF contract through which clients read and save account, client, beneficial-owner,
' bank account, fund and switch-group data, all carried as typed DataTables of the dsAccount
' dataset. Read operations take filter values and return a typed table. Each Update operation
' takes a table of one of those typed shapes, so a client can fetch a table, edit its rows and
' send it to the matching Update call. Every operation declares ServiceFault as its fault
' contract, and the interface carries Enterprise Library exception shielding, so failures reach
' callers as faults.
Imports System.ServiceModel
Imports Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF

''' <summary>
''' The two attributes together expose the interface as a service and route exceptions thrown by an
''' implementation through the Enterprise Library shielding behaviour, which works with the
''' ServiceFault contract declared on each operation.
''' </summary>
<ServiceContract()>
<ExceptionShielding()>
Public Interface IAccountService

    ''' <summary>
    ''' Looks up by account code; the result is a whole table rather than one row, so callers read
    ''' rows from it and should allow for none.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountbyAccountCode(ByVal v_sAccountCode As String) As dsAccount.AccountSdfDataTable
    ''' <summary>
    ''' Same AccountSdf table shape as the lookup by account code, reached through a different key
    ''' string.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountbyOriAccountCode(ByVal v_sOriAccountCode As String) As dsAccount.AccountSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountSdfList() As dsAccount.AccountSdfDataTable
    ''' <summary>
    ''' The ClientView table returned here has the same type that UpdateClientView accepts, so rows
    ''' read here can be edited and sent back.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClientViewbyAccountTop1orderbyServiceDate(ByVal v_sAccount As String) As dsAccount.ClientViewDataTable
    ''' <summary>
    ''' The three strings act together as the filter; the return type is the table generated for
    ''' sp_AccountbyFundProcess rather than a plain account table.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetTodayAccountbyFundHolding(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String) As dsAccount.sp_AccountbyFundProcessDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountBeneficialbyAccountClient(ByVal v_sAccount As String, ByVal v_sClient As String) As dsAccount.AccountBeneficialSdfDataTable
    ''' <summary>
    ''' The flag is passed as an Integer, not a Boolean, so callers send a number.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountBeneficialbyAccountBeneficialFlag(ByVal v_sAccount As String, ByVal v_bFlag As Integer) As dsAccount.AccountBeneficialSdfDataTable
    ''' <summary>
    ''' Combines the account and client filter of the first beneficial lookup with the integer flag
    ''' of the second.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountBeneficialbyAccountClientBeneficialFlag(ByVal v_sAccount As String, ByVal v_sClient As String, ByVal v_bFlag As Integer) As dsAccount.AccountBeneficialSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountCatbyAccountCat(ByVal v_sAccCat As String) As dsAccount.AccountCATSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetBankAccountsdfbyBankAcc(ByVal v_sBank As String) As dsAccount.BankAccountSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClientSdfbyICNo(ByVal v_sICNo As String) As dsAccount.ClientSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClientSdfbyClientName(ByVal v_sName As String) As dsAccount.ClientSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClientSdfbyClientCode(ByVal v_sCode As String) As dsAccount.ClientSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClientTypebyClientType(ByVal v_sClientType As String) As dsAccount.ClientTypeDataTable

    ''' <summary>
    ''' FundSdf rows can be read three ways: by fund code, as the full list, or by a COID string,
    ''' all through the same table type that UpdateFundSdf accepts.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundSdfbyFundCode(ByVal v_sFund As String) As dsAccount.FundSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundSdf() As dsAccount.FundSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundSdfByCOID(ByVal v_sCOID As String) As dsAccount.FundSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundClassSdfbyFundClass(ByVal v_sFundClass As String) As dsAccount.FundClassSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundGrpSdfbyFundGrpCode(ByVal v_sFundGrpCode As String) As dsAccount.FundGrpSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundGrpAssignSdfbyFundGrpCode(ByVal v_sFundGrpCode As String) As dsAccount.FundGrpAssignSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundStructurebyFundStructure(ByVal v_sFundStructure As String) As dsAccount.FundStructureSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundTypebyFundType(ByVal v_sFundType As String) As dsAccount.FundTypeSdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundCommCatbyFundComCat(ByVal v_sFundComCat As String) As dsAccount.FundComCategorySdfDataTable

    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetTrailerComTypebyType(ByVal v_sTrailerComType As String) As dsAccount.TrailerComTypeSdfDataTable

    ''' <summary>
    ''' Takes a start and an end Date and returns a table shaped for that history view.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function Getv_AccountbyFundHstbyHistoryDate(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date) As dsAccount.v_AccountbyFundHstbyHistoryDateDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function Getv_AccountClient() As dsAccount.v_AccountClientDataTable

    ''' <summary>
    ''' The auto-email value is an Integer filter paired with the client code, returning the same
    ''' ClientSdf shape as the other client lookups.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetClientbyClientCodeAutoEmail(ByVal v_sClientCode As String, ByVal v_iAutoEmail As Integer) As dsAccount.ClientSdfDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetSwitchGroup() As dsAccount.SwitchGroupSdfDataTable

    ''' <summary>
    ''' Filtered counterpart of GetSwitchGroup; both return the table type UpdateSwitchGroupSdf
    ''' accepts.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function GetSwitchGroupbyqSwitchGroup(ByVal v_sqSwitchGroup As String) As dsAccount.SwitchGroupSdfDataTable

    ''' <summary>
    ''' Update operations return nothing, so a caller learns of failure only through the declared
    ''' ServiceFault.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateClientView(ByVal v_DT As dsAccount.ClientViewDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAccountSdf(ByVal v_DT As dsAccount.AccountSdfDataTable)
    ''' <summary>
    ''' Writes AccountSdfHst rows, a table type that no read operation in this contract returns.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAccountSdfHst(ByVal v_DT As dsAccount.AccountSdfHstDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAccountBeneficial(ByVal v_DT As dsAccount.AccountBeneficialSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAccountCat(ByVal v_DT As dsAccount.AccountCATSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateBankAccountSdf(ByVal v_DT As dsAccount.BankAccountSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateClientSdf(ByVal v_DT As dsAccount.ClientSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateClientType(ByVal v_DT As dsAccount.ClientTypeDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundSdf(ByVal v_DT As dsAccount.FundSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundType(ByVal v_DT As dsAccount.FundTypeSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundClass(ByVal v_DT As dsAccount.FundClassSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundGrp(ByVal v_DT As dsAccount.FundGrpSdfDataTable)
    ''' <summary>
    ''' The only Update operation taking a second argument besides its table: a fund group code
    ''' string, the same kind of key that GetFundGrpAssignSdfbyFundGrpCode filters on.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundGrpAssign(ByVal v_DT As dsAccount.FundGrpAssignSdfDataTable, ByVal v_qFundGrpCode As String)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundComCategory(ByVal v_DT As dsAccount.FundComCategorySdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateFundStructure(ByVal v_DT As dsAccount.FundStructureSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateTrailerComType(ByVal v_DT As dsAccount.TrailerComTypeSdfDataTable)
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateSwitchGroupSdf(ByVal v_DT As dsAccount.SwitchGroupSdfDataTable)

    ''' <summary>
    ''' Takes only a user id and returns nothing, so the client sees completion or a ServiceFault
    ''' and no data.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub EPF_LoadAccount(ByVal userId As String)

    ''' <summary>
    ''' Attachments for an account are read by account code as a typed table, and
    ''' AccountSdfAttachments_Update takes that same table type back.
    ''' </summary>
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Function AccountSdfAttachments_Get(ByVal qAccountCode As String) As dsAccount.AccountSdf_AttachmentsDataTable
    <OperationContract()>
    <FaultContract(GetType(ServiceFault))>
    Sub AccountSdfAttachments_Update(ByVal v_DT As dsAccount.AccountSdf_AttachmentsDataTable)


End Interface
