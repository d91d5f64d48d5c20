' Exposes account, client, fund and lookup tables of a typed dataset as service operations, with
' one method per adapter query or save. Each read method points its adapter at
' FendarenCommon.GetConnection, passes the caller's arguments through and returns the typed table
' that the query fills. Each save method hands a caller-built typed table to the adapter's Update,
' so what reaches the database depends on each row's RowState. Several saves first call
' ClassAudit.AuditLog with the Wizard category. UpdateAccountSdf also picks free account codes for
' new rows, and UpdateFundGrpAssign replaces all of a group's assignment rows.
Imports System.ServiceModel
Imports System.ServiceModel.Activation

''' <summary>
''' Each call builds its own table adapter on a connection from FendarenCommon.GetConnection, so no
''' adapter or connection is shared between calls or kept between them.
''' </summary>
Public Class AccountService
    Implements IAccountService

    ''' <summary>
    ''' Filters AccountSdf through the GetDataByAccountCode query. A code with no match gives back a
    ''' table with no rows, and UpdateAccountSdf uses this same query to test whether a candidate
    ''' code is already taken.
    ''' </summary>
    Public Function GetAccountbyAccountCode(v_sAccountCode As String) As dsAccount.AccountSdfDataTable Implements IAccountService.GetAccountbyAccountCode
        Dim adp As New dsAccountTableAdapters.AccountSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByAccountCode(v_sAccountCode)
    End Function
    ''' <summary>
    ''' Returns the same table type as GetAccountbyAccountCode, but the argument is matched by the
    ''' GetDataByOriAccCode query instead of the account-code query.
    ''' </summary>
    Public Function GetAccountbyOriAccountCode(v_sOriAccountCode As String) As dsAccount.AccountSdfDataTable Implements IAccountService.GetAccountbyOriAccountCode
        Dim adp As New dsAccountTableAdapters.AccountSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByOriAccCode(v_sOriAccountCode)
    End Function

    ''' <summary>
    ''' Takes no argument, so the rows returned are decided solely by the adapter's default GetData
    ''' query.
    ''' </summary>
    Public Function GetAccountSdfList() As dsAccount.AccountSdfDataTable Implements IAccountService.GetAccountSdfList
        Dim adp As New dsAccountTableAdapters.AccountSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetData
    End Function

    ''' <summary>
    ''' Any row limit or service-date ordering suggested by the method name lives in the adapter
    ''' query; this method only passes the account through.
    ''' </summary>
    Public Function GetClientViewbyAccountTop1orderbyServiceDate(v_sAccount As String) As dsAccount.ClientViewDataTable Implements IAccountService.GetClientViewbyAccountTop1orderbyServiceDate
        Dim adp As New dsAccountTableAdapters.ClientViewTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByAccountCodeOrderbyServiceDate(v_sAccount)
    End Function

    ''' <summary>
    ''' The business date is not a parameter: the first element of g_dtBizDate is read at call time.
    ''' The arguments are also reordered for the query, so a call with account A, fund F and agent G
    ''' runs GetAccountByFundData(g_dtBizDate(0), F, A, G).
    ''' </summary>
    Public Function GetTodayAccountbyFundHolding(v_sAccount As String, v_sFund As String, v_sAgent As String) As dsAccount.sp_AccountbyFundProcessDataTable Implements IAccountService.GetTodayAccountbyFundHolding
        Dim adp As New dsAccountTableAdapters.sp_AccountbyFundProcessTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetAccountByFundData(g_dtBizDate(0), v_sFund, v_sAccount, v_sAgent)
    End Function

    Public Function GetAccountBeneficialbyAccountClient(v_sAccount As String, v_sClient As String) As dsAccount.AccountBeneficialSdfDataTable Implements IAccountService.GetAccountBeneficialbyAccountClient
        Dim adp As New dsAccountTableAdapters.AccountBeneficialSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByAccountClient(v_sAccount, v_sClient)
    End Function

    ''' <summary>
    ''' The flag is an Integer passed straight to the query; nothing here limits it to particular
    ''' values.
    ''' </summary>
    Public Function GetAccountBeneficialbyAccountBeneficialFlag(v_sAccount As String, v_bFlag As Integer) As dsAccount.AccountBeneficialSdfDataTable Implements IAccountService.GetAccountBeneficialbyAccountBeneficialFlag
        Dim adp As New dsAccountTableAdapters.AccountBeneficialSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByAccountBeneficialFlag(v_sAccount, v_bFlag)
    End Function

    ''' <summary>
    ''' Applies the account, client and flag filters of the two methods above in a single query.
    ''' </summary>
    Public Function GetAccountBeneficialbyAccountClientBeneficialFlag(v_sAccount As String, v_sClient As String, v_bFlag As Integer) As dsAccount.AccountBeneficialSdfDataTable Implements IAccountService.GetAccountBeneficialbyAccountClientBeneficialFlag
        Dim adp As New dsAccountTableAdapters.AccountBeneficialSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByAccountClientBeneficialFlag(v_sAccount, v_sClient, v_bFlag)
    End Function

    Public Function GetAccountCatbyAccountCat(v_sAccCat As String) As dsAccount.AccountCATSdfDataTable Implements IAccountService.GetAccountCatbyAccountCat
        Dim adp As New dsAccountTableAdapters.AccountCATSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByAccountCat(v_sAccCat)
    End Function

    Public Function GetBankAccountsdfbyBankAcc(v_sBank As String) As dsAccount.BankAccountSdfDataTable Implements IAccountService.GetBankAccountsdfbyBankAcc
        Dim adp As New dsAccountTableAdapters.BankAccountSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByBankAccount(v_sBank)
    End Function

    ''' <summary>
    ''' The three client lookups that start here differ only in which adapter query filters
    ''' ClientSdf: by name, then by IC number, then by client code.
    ''' </summary>
    Public Function GetClientSdfbyClientName(v_sName As String) As dsAccount.ClientSdfDataTable Implements IAccountService.GetClientSdfbyClientName
        Dim adp As New dsAccountTableAdapters.ClientSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByName(v_sName)
    End Function

    Public Function GetClientSdfbyICNo(v_sICNo As String) As dsAccount.ClientSdfDataTable Implements IAccountService.GetClientSdfbyICNo
        Dim adp As New dsAccountTableAdapters.ClientSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByICNo(v_sICNo)
    End Function

    Public Function GetClientSdfbyClientCode(v_sCode As String) As dsAccount.ClientSdfDataTable Implements IAccountService.GetClientSdfbyClientCode
        Dim adp As New dsAccountTableAdapters.ClientSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByClientCode(v_sCode)
    End Function

    Public Function GetClientTypebyClientType(v_sClientType As String) As dsAccount.ClientTypeDataTable Implements IAccountService.GetClientTypebyClientType
        Dim adp As New dsAccountTableAdapters.ClientTypeTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByClientType(v_sClientType)
    End Function

    Public Function GetFundSdfbyFundCode(v_sFund As String) As dsAccount.FundSdfDataTable Implements IAccountService.GetFundSdfbyFundCode
        Dim adp As New dsAccountTableAdapters.FundSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundCode(v_sFund)
    End Function

    ''' <summary>
    ''' Unfiltered counterpart of GetFundSdfbyFundCode, returning whatever the default GetData query
    ''' selects.
    ''' </summary>
    Public Function GetFundSdf() As dsAccount.FundSdfDataTable Implements IAccountService.GetFundSdf
        Dim adp As New dsAccountTableAdapters.FundSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetData
    End Function

    ''' <summary>
    ''' Filters funds by the COID argument through the GetDataByCompanyID query.
    ''' </summary>
    Public Function GetFundSdfByCOID(v_sCOID As String) As dsAccount.FundSdfDataTable Implements IAccountService.GetFundSdfByCOID
        Dim adp As New dsAccountTableAdapters.FundSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByCompanyID(v_sCOID)
    End Function

    Public Function GetFundClassSdfbyFundClass(v_sFundClass As String) As dsAccount.FundClassSdfDataTable Implements IAccountService.GetFundClassSdfbyFundClass
        Dim adp As New dsAccountTableAdapters.FundClassSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundClassCode(v_sFundClass)
    End Function

    Public Function GetFundGrpSdfbyFundGrpCode(v_sFundGrpCode As String) As dsAccount.FundGrpSdfDataTable Implements IAccountService.GetFundGrpSdfbyFundGrpCode
        Dim adp As New dsAccountTableAdapters.FundGrpSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundGrpCode(v_sFundGrpCode)
    End Function

    ''' <summary>
    ''' Reads the same assignment rows that UpdateFundGrpAssign deletes before it saves a new set
    ''' for a group code.
    ''' </summary>
    Public Function GetFundGrpAssignSdfbyFundGrpCode(v_sFundGrpCode As String) As dsAccount.FundGrpAssignSdfDataTable Implements IAccountService.GetFundGrpAssignSdfbyFundGrpCode
        Dim adp As New dsAccountTableAdapters.FundGrpAssignSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundGrpCode(v_sFundGrpCode)
    End Function

    Public Function GetFundStructurebyFundStructure(v_sFundStructure As String) As dsAccount.FundStructureSdfDataTable Implements IAccountService.GetFundStructurebyFundStructure
        Dim adp As New dsAccountTableAdapters.FundStructureSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundStructure(v_sFundStructure)
    End Function

    Public Function GetFundTypebyFundType(v_sFundType As String) As dsAccount.FundTypeSdfDataTable Implements IAccountService.GetFundTypebyFundType
        Dim adp As New dsAccountTableAdapters.FundTypeSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundType(v_sFundType)
    End Function

    Public Function GetFundCommCatbyFundComCat(v_sFundComCat As String) As dsAccount.FundComCategorySdfDataTable Implements IAccountService.GetFundCommCatbyFundComCat
        Dim adp As New dsAccountTableAdapters.FundComCategorySdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByFundComCat(v_sFundComCat)
    End Function

    Public Function GetTrailerComTypebyType(v_sTrailerComType As String) As dsAccount.TrailerComTypeSdfDataTable Implements IAccountService.GetTrailerComTypebyType
        Dim adp As New dsAccountTableAdapters.TrailerComTypeSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByTrailerComType(v_sTrailerComType)
    End Function

    ''' <summary>
    ''' Both dates go to the view query as given. Whether the ends are inclusive, and what happens
    ''' if the start falls after the end, is decided by GetAccountbyFundHstView.
    ''' </summary>
    Public Function Getv_AccountbyFundHstbyHistoryDate(v_dtStartDate As Date, v_dtEndDate As Date) As dsAccount.v_AccountbyFundHstbyHistoryDateDataTable Implements IAccountService.Getv_AccountbyFundHstbyHistoryDate
        Dim adp As New dsAccountTableAdapters.v_AccountbyFundHstbyHistoryDateTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetAccountbyFundHstView(v_dtStartDate, v_dtEndDate)
    End Function

    ''' <summary>
    ''' Takes no filter; the rows come from the GetAccountClientView query as it stands.
    ''' </summary>
    Public Function Getv_AccountClient() As dsAccount.v_AccountClientDataTable Implements IAccountService.Getv_AccountClient
        Dim adp As New dsAccountTableAdapters.v_AccountClientTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetAccountClientView
    End Function

    ''' <summary>
    ''' Works like GetClientSdfbyClientCode, with an added Integer auto-email flag passed unchanged
    ''' to the query.
    ''' </summary>
    Public Function GetClientbyClientCodeAutoEmail(v_sClientCode As String, v_iAutoEmail As Integer) As dsAccount.ClientSdfDataTable Implements IAccountService.GetClientbyClientCodeAutoEmail
        Dim adp As New dsAccountTableAdapters.ClientSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByClientCodeAutoEmailFlag(v_sClientCode, v_iAutoEmail)
    End Function

    Public Function GetSwitchGroup() As dsAccount.SwitchGroupSdfDataTable Implements IAccountService.GetSwitchGroup
        Dim adp As New dsAccountTableAdapters.SwitchGroupSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetData
    End Function

    ''' <summary>
    ''' Filtered form of GetSwitchGroup, matching the argument through GetDataByqSwitchGroup.
    ''' </summary>
    Public Function GetSwitchGroupbyqSwitchGroup(v_sqSwitchGroup As String) As dsAccount.SwitchGroupSdfDataTable Implements IAccountService.GetSwitchGroupbyqSwitchGroup
        Dim adp As New dsAccountTableAdapters.SwitchGroupSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByqSwitchGroup(v_sqSwitchGroup)
    End Function

    ''' <summary>
    ''' Before saving, every newly added row gets an account code that the database does not yet
    ''' hold. The row's own code is tried first. If taken, a four-digit sequence is appended to the
    ''' original code, so the candidate lengthens by four characters instead of growing on each
    ''' retry. Each candidate costs one GetDataByAccountCode query against the database.
    ''' </summary>
    Public Sub UpdateAccountSdf(v_DT As dsAccount.AccountSdfDataTable) Implements IAccountService.UpdateAccountSdf
        Dim adp As New dsAccountTableAdapters.AccountSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection

        For Each rw In v_DT.Rows
            ' Only added rows are checked. Modified and deleted rows reach Update untouched, and
            ' this test also keeps the loop from reading a field of a deleted row, which DataRow
            ' does not allow.
            If rw.RowState = DataRowState.Added Then
                Dim sCode As String = rw("qAccountCode").ToString
                Dim Seq As Integer = 1
                While adp.GetDataByAccountCode(sCode).Rows.Count > 0
                    ' Right keeps the last four characters of the padded number. For base code
                    ' A100, Seq 1 gives A1000001 and Seq 12 gives "000012", so the candidate is
                    ' A1000012.
                    sCode = rw("qAccountCode").ToString & Right("0000" & Seq.ToString, 4)
                    Seq = Seq + 1
                    ' Caps the search: once the candidate with suffix 9999 has been built, Seq
                    ' becomes 10000 and the loop ends, and that candidate is kept.
                    If Seq > 9999 Then Exit While
                End While
                ' The chosen code is written into the row before Update, so the INSERT carries the
                ' adjusted value rather than the one the caller sent.
                rw("qAccountCode") = sCode
            End If
        Next
        ' Update sends inserts, updates and deletes according to each row's RowState. Rows left
        ' Unchanged produce no command.
        adp.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves history rows with no audit call, unlike the lookup-table saves further down.
    ''' </summary>
    Public Sub UpdateAccountSdfHst(v_DT As dsAccount.AccountSdfHstDataTable) Implements IAccountService.UpdateAccountSdfHst
        Dim adp As New dsAccountTableAdapters.AccountSdfHstTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves through the ClientView adapter, so the commands that run are whatever that adapter
    ''' defines for the view.
    ''' </summary>
    Public Sub UpdateClientView(v_DT As dsAccount.ClientViewDataTable) Implements IAccountService.UpdateClientView
        Dim adp As New dsAccountTableAdapters.ClientViewTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Update(v_DT)

    End Sub

    Public Sub UpdateAccountBeneficial(v_DT As dsAccount.AccountBeneficialSdfDataTable) Implements IAccountService.UpdateAccountBeneficial
        Dim adp As New dsAccountTableAdapters.AccountBeneficialSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateAccountCat(v_DT As dsAccount.AccountCATSdfDataTable) Implements IAccountService.UpdateAccountCat
        Dim adp As New dsAccountTableAdapters.AccountCATSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ' AuditLog runs before Update because, by default, a data adapter accepts changes on rows
        ' it saves, which resets their RowState and original values. Swapping the two calls would
        ' give the audit only Unchanged rows. The same order is kept in each audited save below.
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateBankAccountSdf(v_DT As dsAccount.BankAccountSdfDataTable) Implements IAccountService.UpdateBankAccountSdf
        Dim adp As New dsAccountTableAdapters.BankAccountSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Client saves go straight to Update without an audit entry.
    ''' </summary>
    Public Sub UpdateClientSdf(v_DT As dsAccount.ClientSdfDataTable) Implements IAccountService.UpdateClientSdf
        Dim adp As New dsAccountTableAdapters.ClientSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateClientType(v_DT As dsAccount.ClientTypeDataTable) Implements IAccountService.UpdateClientType
        Dim adp As New dsAccountTableAdapters.ClientTypeTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateFundSdf(v_DT As dsAccount.FundSdfDataTable) Implements IAccountService.UpdateFundSdf
        Dim adp As New dsAccountTableAdapters.FundSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateFundType(v_DT As dsAccount.FundTypeSdfDataTable) Implements IAccountService.UpdateFundType
        Dim adp As New dsAccountTableAdapters.FundTypeSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateFundClass(v_DT As dsAccount.FundClassSdfDataTable) Implements IAccountService.UpdateFundClass
        Dim adp As New dsAccountTableAdapters.FundClassSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateFundGrp(v_DT As dsAccount.FundGrpSdfDataTable) Implements IAccountService.UpdateFundGrp
        Dim adp As New dsAccountTableAdapters.FundGrpSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Replaces a group's assignments: every stored row for v_qFundGrpCode is deleted first, then
    ''' v_DT is audited and saved. Nothing here wraps the two steps in one transaction, so if the
    ''' final Update throws, the deleted rows stay deleted.
    ''' </summary>
    Public Sub UpdateFundGrpAssign(v_DT As dsAccount.FundGrpAssignSdfDataTable, v_qFundGrpCode As String) Implements IAccountService.UpdateFundGrpAssign
        Dim adp As New dsAccountTableAdapters.FundGrpAssignSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Dim dt2 As New dsAccount.FundGrpAssignSdfDataTable
        ' The stored rows are read by group code only, so rows in v_DT for other group codes are
        ' not cleared before the save.
        dt2 = adp.GetDataByFundGrpCode(v_qFundGrpCode)
        ' The loop count is taken once, before the loop starts. Update deletes each row in the
        ' database and drops it from dt2, so the next row moves to index 0. That is why the loop
        ' always works on dt2(0) and not on dt2(i).
        For i = 0 To dt2.Rows.Count - 1
            dt2(0).Delete()
            ' Each deletion is sent to the database on its own Update call, one round trip per
            ' stored row.
            adp.Update(dt2)
        Next
        ' The audit and the final save run on a fresh adapter with a new connection from
        ' GetConnection, not the one used for the deletes.
        adp.Dispose()
        adp = New dsAccountTableAdapters.FundGrpAssignSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection

        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        ' Only rows in v_DT whose RowState is Added are inserted. If the caller sends rows loaded
        ' earlier and left Unchanged, the group ends up with no assignments.
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateFundComCategory(v_DT As dsAccount.FundComCategorySdfDataTable) Implements IAccountService.UpdateFundComCategory
        Dim adp As New dsAccountTableAdapters.FundComCategorySdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateFundStructure(v_DT As dsAccount.FundStructureSdfDataTable) Implements IAccountService.UpdateFundStructure
        Dim adp As New dsAccountTableAdapters.FundStructureSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateTrailerComType(v_DT As dsAccount.TrailerComTypeSdfDataTable) Implements IAccountService.UpdateTrailerComType
        Dim adp As New dsAccountTableAdapters.TrailerComTypeSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub

    Public Sub UpdateSwitchGroupSdf(v_DT As dsAccount.SwitchGroupSdfDataTable) Implements IAccountService.UpdateSwitchGroupSdf
        Dim adp As New dsAccountTableAdapters.SwitchGroupSdfTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adp, "", v_DT, Nothing)
        adp.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Runs the EPF_LoadAccount query on the history adapter with the user id. Its effect is
    ''' defined entirely by that query, and no result is returned to the caller.
    ''' </summary>
    Public Sub EPF_LoadAccount(userId As String) Implements IAccountService.EPF_LoadAccount
        Dim adp As New dsAccountTableAdapters.AccountSdfHstTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.EPF_LoadAccount(userId)
    End Sub

    ''' <summary>
    ''' Returns the attachment rows that the GetDataByQAccountCode query finds for one account code.
    ''' </summary>
    Public Function AccountSdfAttachments_Get(qAccountCode As String) As dsAccount.AccountSdf_AttachmentsDataTable Implements IAccountService.AccountSdfAttachments_Get
        Dim adp As New dsAccountTableAdapters.AccountSdf_AttachmentsTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByQAccountCode(qAccountCode)
    End Function

    ''' <summary>
    ''' Saves attachment rows by RowState with no audit call, so a removed attachment must arrive as
    ''' a Deleted row to be removed from the database.
    ''' </summary>
    Public Sub AccountSdfAttachments_Update(v_DT As dsAccount.AccountSdf_AttachmentsDataTable) Implements IAccountService.AccountSdfAttachments_Update
        Dim adp As New dsAccountTableAdapters.AccountSdf_AttachmentsTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Update(v_DT)

    End Sub
End Class
