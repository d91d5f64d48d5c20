' Declares the WCF contract for shared reference data: counterparties, currencies and rates,
' benchmarks, campaigns, charge codes, plans, running-number prefixes, report wizard entries,
' attributes and email settings. Each of these is read as a typed dsGeneralSDF table and written
' back as one. It also declares a charge calculation that returns an untyped table, mail sending
' with attachments, campaign and close date lookups, and email notification log queries.
' ServiceFault is the declared fault on every operation, and ExceptionShielding applies the
' exception handling policy to unhandled errors.
Imports System.Data
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Configuration

<ServiceContract>
<Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF.ExceptionShielding>
Public Interface IGeneralService

#Region "General Reference Data"

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCounterPartybyCPCode(ByVal V_sCPCode As String) As dsGeneralSDF.CounterPartySdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCounterParty(ByVal v_DT As dsGeneralSDF.CounterPartySdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCurrencyByCode(ByVal v_sCurr As String) As dsGeneralSDF.CurrencySdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCurrency(ByVal v_DT As dsGeneralSDF.CurrencySdfDataTable)

    ''' <summary>
    ''' The FX source is an integer selector. Together with the date and the commission and price
    ''' currencies, it forms the lookup.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCurrRateByDateCommPriceCurr(ByVal v_dtCurrDate As Date, ByVal v_sCommCurr As String, ByVal v_sPriceCurr As String, ByVal v_iFXSource As Integer) As dsGeneralSDF.aaAAACurrencyRateSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCurrencyRate(ByVal v_DT As dsGeneralSDF.aaAAACurrencyRateSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetBenchmarkbyBenchmark(ByVal v_sBenchmark As String) As dsGeneralSDF.BenchMarkSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateBenchmark(ByVal v_DT As dsGeneralSDF.BenchMarkSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCampaignSdfbyCampaignCode(ByVal v_sCampaignCode As String) As dsGeneralSDF.CampaignSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCampaignSdf(ByVal v_DT As dsGeneralSDF.CampaignSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetChargeCodeSdfbyChargeCode(ByVal v_sChargeCode As String) As dsGeneralSDF.ChargeCodeSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateChargeCode(ByVal v_DT As dsGeneralSDF.ChargeCodeSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetPlanSdfbyPlanCode(ByVal v_sPlan As String) As dsGeneralSDF.PlanSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdatePlanSdf(ByVal v_DT As dsGeneralSDF.PlanSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetRunningNoPrefbyPrefix(ByVal v_sPrefix As String) As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateRunningNoPrefbyPrefix(ByVal v_DT As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable)

    ''' <summary>
    ''' Returns an untyped DataTable, so its columns are not fixed by this contract and callers read
    ''' them by name. The override flag and override rate are separate required parameters, so
    ''' callers supply a rate even when the flag is False.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetUnitOrderChargesDetails(ByVal v_sFund As String, ByVal v_sAgent As String, ByVal v_dGrossProceed As Double, ByVal v_sPlanCode As String, ByVal v_sCampaign As String, ByVal v_sAccountCode As String, ByVal v_sTranType As String, ByVal v_dOvrUpfrontRate As Double, ByVal v_bOvr As Boolean) As DataTable

    ''' <summary>
    ''' Reads by report group for a tree view. The same table type also comes back from
    ''' GetReportList, GetReportWizardbyRepGrp, GetReportWizardbyRepID and
    ''' RoleReportPermission_GetByUser, and UpdateReportWizardSdf writes it back.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetReportTreeView(ByVal v_sRepGrp As String) As dsGeneralSDF.ReportWizardSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetReportList() As dsGeneralSDF.ReportWizardSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetReportWizardbyRepGrp(ByVal v_sRepGrp As String) As dsGeneralSDF.ReportWizardSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetReportWizardbyRepID(ByVal v_sRepID As String) As dsGeneralSDF.ReportWizardSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateReportWizardSdf(ByVal dt As dsGeneralSDF.ReportWizardSdfDataTable)

    ''' <summary>
    ''' Filters report entries by user and report type and returns them in the report wizard table
    ''' shape.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function RoleReportPermission_GetByUser(ByVal UserId As String, ByVal ReportType As String) As dsGeneralSDF.ReportWizardSdfDataTable


#End Region


#Region "EmailSetting"
    ''' <summary>
    ''' Takes no filter. GetEmailSettingbyID narrows the result to one setting ID, and
    ''' UpdateEmailSetting writes the same table type.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetEmailSetting() As dsGeneralSDF._EmailSettingDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetEmailSettingbyID(ByVal v_sSettID As String) As dsGeneralSDF._EmailSettingDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateEmailSetting(ByVal v_DT As dsGeneralSDF._EmailSettingDataTable)


    ''' <summary>
    ''' Sends mail built around a Crystal report given by path and name, with an array of
    ''' ClientEmailContent values. The default of Nothing for additional attachments exists only for
    ''' callers compiled against this interface. Clients generated from metadata see no default and
    ''' must pass a value or null.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub SendMailListWithGenerateCrystalReport(ByVal reportPath As String, ByVal reportName As String, ByVal clientsEmailContent As ClientEmailContent(),
                                              Optional ByVal additionalAttachments As FileUploadContent() = Nothing)

    ''' <summary>
    ''' Combines a template name, body and footer into one string, which is returned to the caller
    ''' rather than sent.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function PopulateEmailBody(ByVal emailTemplateName As String, ByVal emailBody As String, ByVal emailFooter As String) As String


    ''' <summary>
    ''' Carries the mail host, port, credentials, sender, To and Cc values, subject and body in each
    ''' call. The main attachment is a byte array named by AttachmentFileName, which defaults to
    ''' report.pdf. As with the other optional parameters here, these defaults exist only for
    ''' callers compiled against this interface.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub SendMailWithAttachments(ByVal Host As String, ByVal Username As String, ByVal Password As String, ByVal MailFrom As String, ByVal Port As Integer, ByVal MailTo As String,
                                ByVal MailCc As String, ByVal Subject As String, ByVal body As String, Optional ByVal ov_sAttachmentFiles As Byte() = Nothing,
                                Optional AttachmentFileName As String = "report.pdf", Optional ByVal additionalAttachments As FileUploadContent() = Nothing)


    ''' <summary>
    ''' Returns a single campaign code string for a combination of trade date, fund, plan, agent and
    ''' account.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetActiveCampaignCode(ByVal v_dtTradeDate As Date, ByVal v_sFundCode As String, ByVal v_sPlanCode As String, ByVal v_sAgentCode As String, ByVal v_sAccountCode As String) As String

    ''' <summary>
    ''' The contract only fixes that one Date goes in and one Date comes out. The mapping between
    ''' them is decided on the service side.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetLastMonthCloseDate(ByVal v_dtDate As Date) As Date

#End Region

#Region "Attribute"
    ''' <summary>
    ''' Attribute rows are looked up by attribute code plus attribute, while the attribute code
    ''' table is looked up by code alone. Each table has its own update operation.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetDataByAttriCodeByAttri(ByVal v_sAttributeCode As String, ByVal v_sAttribute As String) As dsGeneralSDF.AttributeSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAttribute(ByVal v_DT As dsGeneralSDF.AttributeSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetDataByAttributeCode(ByVal v_sAttributeCode As String) As dsGeneralSDF.AttributeCodeSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAttributeCode(ByVal v_DT As dsGeneralSDF.AttributeCodeSdfDataTable)
#End Region


#Region "Email Notification"
    ''' <summary>
    ''' ReportType and Status are declared without ByVal, but Visual Basic passes them by value by
    ''' default, just like the others.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function Email_GetLog(ByVal StartDate As Date, ByVal EndDate As Date, ByVal qAccountCode As String, ReportType As String, Status As String) As dsGeneralSDF._EmailNotificationDataTable

    ''' <summary>
    ''' Takes the same account, report type and date filters as Email_GetLog, but in a different
    ''' order. Positional callers must not copy the argument order from one call to the other.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub Email_RefreshEmailStatus(ByVal qAccountCode As String, ByVal ReportType As String, ByVal StartDate As Date, ByVal EndDate As Date)
#End Region


End Interface
