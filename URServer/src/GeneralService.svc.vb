Imports URServer.dsGeneralSDF
Imports URServer.dsGeneralSDFTableAdapters
Imports System.ServiceModel
Imports System.IO
Imports System.Data.SqlClient
Imports System.Transactions
Imports System.Net.Mail
Imports System.Text
Imports System.Security.Cryptography
Imports System.Configuration
Imports SendGrid

''' <summary>
''' Serves maintenance tables such as counter parties, currencies, campaigns, report wizard entries,
''' email settings and attributes, and mails Crystal Reports statements to clients. Each data
''' operation creates a new table adapter bound to FendarenCommon.GetConnection(). Most save
''' operations pass the changed table to ClassAudit.AuditLog before calling adapter.Update. The
''' mailing operation returns at once and does its work on a background task: it builds database
''' logon info, reads the first email setting row, exports one password-protected PDF per client,
''' sends it over SMTP or the SendGrid API depending on the configured host, and stores each attempt
''' as an email notification row. Status letters on those rows are later refreshed from a web API by
''' SendGrid message id, either five minutes after a SendGrid batch or on demand through
''' Email_RefreshEmailStatus.
''' </summary>
Public Class GeneralService
    Implements IGeneralService


#Region "Single Maintenance SDF 20170215"


#Region "CounterParty maintenance SDF"
    ''' <summary>
    ''' Returns the rows the adapter's GetDataByCPCode query yields for the code, as a new table; a
    ''' code with no match gives an empty table, not Nothing.
    ''' </summary>
    Public Function GetCounterPartybyCPCode(ByVal V_sCPCode As String) As dsGeneralSDF.CounterPartySdfDataTable Implements IGeneralService.GetCounterPartybyCPCode
        Dim adapter As New CounterPartySdfTableAdapter
        ' Points the adapter at the connection FendarenCommon supplies instead of the adapter's
        ' built-in connection; every method in this class repeats this before running a query.
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.CounterPartySdfDataTable = adapter.GetDataByCPCode(V_sCPCode)
        Return dt
    End Function

    ''' <summary>
    ''' Saves the table's added, modified and deleted rows back to the database.
    ''' </summary>
    Public Sub UpdateCounterParty(ByVal v_DT As dsGeneralSDF.CounterPartySdfDataTable) Implements IGeneralService.UpdateCounterParty
        Dim adapter As New CounterPartySdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ' The audit call runs first, while the rows still carry their pending changes;
        ' adapter.Update accepts those changes, so logging afterwards would see only unchanged
        ' rows.
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub
#End Region

#Region "Currency maintenance SDF"
    ''' <summary>
    ''' Returns the currency rows matching the code; an unknown code gives an empty table.
    ''' </summary>
    Public Function GetCurrencyByCode(ByVal v_sCurr As String) As dsGeneralSDF.CurrencySdfDataTable Implements IGeneralService.GetCurrencyByCode
        Dim adapter As New CurrencySdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.CurrencySdfDataTable = adapter.GetDataByCurrCode(v_sCurr)
        Return dt
    End Function

    Public Sub UpdateCurrency(ByVal v_DT As dsGeneralSDF.CurrencySdfDataTable) Implements IGeneralService.UpdateCurrency
        Dim adapter As New CurrencySdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ' Logged under the Wizard audit category, like the other single-table maintenance saves
        ' above.
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub
#End Region

#Region "CurrencyRate maintenance SDF"
    ''' <summary>
    ''' Filters on all four values together: rate date, the v_sCommCurr and v_sPriceCurr currency
    ''' codes, and the FX source number.
    ''' </summary>
    Public Function GetCurrRateByDateCommPriceCurr(ByVal v_dtCurrDate As Date, ByVal v_sCommCurr As String, ByVal v_sPriceCurr As String, ByVal v_iFXSource As Integer) As dsGeneralSDF.aaAAACurrencyRateSdfDataTable Implements IGeneralService.GetCurrRateByDateCommPriceCurr
        Dim adapter As New aaAAACurrencyRateSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.aaAAACurrencyRateSdfDataTable = adapter.GetDataByDateCommPriceCurr(v_dtCurrDate, v_sCommCurr, v_sPriceCurr, v_iFXSource)
        Return dt
    End Function

    ''' <summary>
    ''' Saves rate rows without an audit entry, unlike most save methods in this class.
    ''' </summary>
    Public Sub UpdateCurrencyRate(ByVal v_DT As dsGeneralSDF.aaAAACurrencyRateSdfDataTable) Implements IGeneralService.UpdateCurrencyRate
        Dim adapter As New aaAAACurrencyRateSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        adapter.Update(v_DT)
    End Sub
#End Region

#Region "BenchMark maintenance SDF"
    ''' <summary>
    ''' Returns benchmark rows matching the given benchmark value; no match gives an empty table.
    ''' </summary>
    Public Function GetBenchmarkbyBenchmark(ByVal v_sBenchmark As String) As dsGeneralSDF.BenchMarkSdfDataTable Implements IGeneralService.GetBenchmarkbyBenchmark
        Dim adapter As New BenchMarkSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.BenchMarkSdfDataTable = adapter.GetDataByBenchmark(v_sBenchmark)
        Return dt
    End Function

    Public Sub UpdateBenchmark(ByVal v_DT As dsGeneralSDF.BenchMarkSdfDataTable) Implements IGeneralService.UpdateBenchmark
        Dim adapter As New BenchMarkSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub
#End Region

#Region "Campaign maintenance SDF"
    ''' <summary>
    ''' Returns campaign rows for one campaign code; no match gives an empty table.
    ''' </summary>
    Public Function GetCampaignSdfbyCampaignCode(ByVal v_sCampaignCode As String) As dsGeneralSDF.CampaignSdfDataTable Implements IGeneralService.GetCampaignSdfbyCampaignCode
        Dim adapter As New CampaignSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.CampaignSdfDataTable = adapter.GetDataByCampaignCode(v_sCampaignCode)
        Return dt
    End Function

    Public Sub UpdateCampaignSdf(ByVal v_DT As dsGeneralSDF.CampaignSdfDataTable) Implements IGeneralService.UpdateCampaignSdf
        Dim adapter As New CampaignSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Returns a single campaign code for a trade, or the text "N/A" when the query finds no row,
    ''' so callers never get Nothing or an empty string.
    ''' </summary>
    Public Function GetActiveCampaignCode(ByVal v_dtTradeDate As Date, ByVal v_sFundCode As String, ByVal v_sPlanCode As String, ByVal v_sAgentCode As String, ByVal v_sAccountCode As String) As String Implements IGeneralService.GetActiveCampaignCode
        Dim sCampaignCode As String = "N/A"

        'If multiple campaign codes are set for the same fund and agent, return the first campaign code
        Dim adapter As New CampaignSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As New dsGeneralSDF.CampaignSdfDataTable
        ' The query receives trade date, agent, fund and account; which campaigns count as active
        ' is decided inside FillActiveCampaignCode.
        adapter.FillActiveCampaignCode(dt, v_dtTradeDate, v_sAgentCode, v_sFundCode, v_sAccountCode)

        If dt.Rows.Count > 0 Then
            ' The query's row order decides which code wins when several rows come back.
            sCampaignCode = dt(0).qCampaignCode
        End If

        Return sCampaignCode
    End Function

#End Region


#Region "ChargeCode maintenance SDF"
    ''' <summary>
    ''' Returns charge code rows for one code; no match gives an empty table.
    ''' </summary>
    Public Function GetChargeCodeSdfbyChargeCode(ByVal v_sChargeCode As String) As dsGeneralSDF.ChargeCodeSdfDataTable Implements IGeneralService.GetChargeCodeSdfbyChargeCode
        Dim adapter As New ChargeCodeSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.ChargeCodeSdfDataTable = adapter.GetDataByChargeCode(v_sChargeCode)
        Return dt
    End Function

    Public Sub UpdateChargeCode(ByVal v_DT As dsGeneralSDF.ChargeCodeSdfDataTable) Implements IGeneralService.UpdateChargeCode
        Dim adapter As New ChargeCodeSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub
#End Region

#Region "Plan maintenance SDF 20171205"
    ''' <summary>
    ''' Returns plan rows for one plan code; no match gives an empty table.
    ''' </summary>
    Public Function GetPlanSdfbyPlanCode(ByVal v_sPlan As String) As dsGeneralSDF.PlanSdfDataTable Implements IGeneralService.GetPlanSdfbyPlanCode
        Dim adapter As New PlanSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.PlanSdfDataTable = adapter.GetDataByPlanCode(v_sPlan)
        Return dt
    End Function

    Public Sub UpdatePlanSdf(ByVal v_DT As dsGeneralSDF.PlanSdfDataTable) Implements IGeneralService.UpdatePlanSdf
        Dim adapter As New PlanSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub
#End Region


#Region "RunningNoPref maintenance SDF 20181108"
    ''' <summary>
    ''' Returns running-number prefix rows for one prefix; no match gives an empty table.
    ''' </summary>
    Public Function GetRunningNoPrefbyPrefix(ByVal v_sPrefix As String) As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable Implements IGeneralService.GetRunningNoPrefbyPrefix
        Dim adapter As New aaAAARunningNoPrefSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable = adapter.GetDataByPrefix(v_sPrefix)
        Return dt
    End Function

    ''' <summary>
    ''' Saves prefix rows without an audit entry, unlike most save methods in this class.
    ''' </summary>
    Public Sub UpdateRunningNoPrefbyPrefix(ByVal v_DT As dsGeneralSDF.aaAAARunningNoPrefSdfDataTable) Implements IGeneralService.UpdateRunningNoPrefbyPrefix
        Dim adapter As New aaAAARunningNoPrefSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        adapter.Update(v_DT)
    End Sub
#End Region

#Region "Unit order charges SDF 20200228"
    ''' <summary>
    ''' Hands every argument, including v_dOvrUpfrontRate and v_bOvr, unchanged to
    ''' ClassChargesCalc.GetUnitOrderChargesAmt, which does all the charge arithmetic.
    ''' </summary>
    Public Function GetUnitOrderChargesDetails(ByVal v_sFund As String, ByVal v_sAgent As String, ByVal v_dGrossProceed As Double, ByVal v_sPlanCode As String, ByVal v_sCampaign As String, ByVal v_sAccountCode As String,
                                               ByVal v_sTranType As String, ByVal v_dOvrUpfrontRate As Double, ByVal v_bOvr As Boolean) As System.Data.DataTable Implements IGeneralService.GetUnitOrderChargesDetails
        Dim oClassChargeCalc As New ClassChargesCalc
        Dim dtCharge As New System.Data.DataTable
        Dim dtOrdQueue As New System.Data.DataTable
        dtCharge = oClassChargeCalc.GetUnitOrderChargesAmt(v_sFund, v_sAgent, v_dGrossProceed, v_sPlanCode, v_sCampaign, v_sAccountCode, v_sTranType, v_dOvrUpfrontRate, v_bOvr)

        ' The computed table goes to ConvertTableSerialization with the name "DTCommCharge", and
        ' that result, not dtCharge itself, is what the caller receives.
        Return FendarenUtility.ConvertTableSerialization("DTCommCharge", dtCharge)
    End Function
#End Region

#End Region


#Region "Wizard SDF"
    ''' <summary>
    ''' Returns the rows the adapter's GetReportTreeView query builds for one report group.
    ''' </summary>
    Public Function GetReportTreeView(ByVal v_sRepGrp As String) As dsGeneralSDF.ReportWizardSdfDataTable Implements IGeneralService.GetReportTreeView
        Dim adapter As New ReportWizardSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.ReportWizardSdfDataTable = adapter.GetReportTreeView(v_sRepGrp)
        Return dt
    End Function

    ''' <summary>
    ''' Returns every report wizard row through the adapter's unfiltered GetData query.
    ''' </summary>
    Public Function GetReportList() As dsGeneralSDF.ReportWizardSdfDataTable Implements IGeneralService.GetReportList
        Dim adapter As New ReportWizardSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.ReportWizardSdfDataTable = adapter.GetData
        Return dt
    End Function

    ''' <summary>
    ''' Returns report wizard rows for one report group.
    ''' </summary>
    Public Function GetReportWizardbyRepGrp(ByVal v_sRepGrp As String) As dsGeneralSDF.ReportWizardSdfDataTable Implements IGeneralService.GetReportWizardbyRepGrp
        Dim adapter As New ReportWizardSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.ReportWizardSdfDataTable = adapter.GetDataByqRepGrp(v_sRepGrp)
        Return dt
    End Function

    ''' <summary>
    ''' Returns report wizard rows for one report id; an unknown id gives an empty table.
    ''' </summary>
    Public Function GetReportWizardbyRepID(ByVal v_sRepID As String) As dsGeneralSDF.ReportWizardSdfDataTable Implements IGeneralService.GetReportWizardbyRepID
        Dim adapter As New ReportWizardSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.ReportWizardSdfDataTable = adapter.GetDataByRepID(v_sRepID)
        Return dt
    End Function

    ''' <summary>
    ''' Saves report wizard changes, auditing them first under the Wizard category while the rows
    ''' still carry their pending state.
    ''' </summary>
    Public Sub UpdateReportWizardSdf(ByVal dt As dsGeneralSDF.ReportWizardSdfDataTable) Implements IGeneralService.UpdateReportWizardSdf
        Dim adapter As New ReportWizardSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, adapter, "", dt)
        adapter.Update(dt)
    End Sub
#End Region

    ''' <summary>
    ''' Returns the report rows the user may see for one report type; the Using block disposes the
    ''' adapter only after the query has produced the returned table.
    ''' </summary>
    Public Function RoleReportPermission_GetByUser(ByVal UserId As String, ByVal ReportType As String) As dsGeneralSDF.ReportWizardSdfDataTable Implements IGeneralService.RoleReportPermission_GetByUser
        Using da As New ReportWizardSdfTableAdapter With {.Connection = FendarenCommon.GetConnection}
            Return da.RoleReportPermission_GetByUser(UserId, ReportType)
        End Using
    End Function


#Region "Email SDF 20201203"
    ''' <summary>
    ''' Returns all email setting rows; the mailing code reads only the first one.
    ''' </summary>
    Public Function GetEmailSetting() As dsGeneralSDF._EmailSettingDataTable Implements IGeneralService.GetEmailSetting
        Dim adapter As New _EmailSettingTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF._EmailSettingDataTable = adapter.GetData
        Return dt
    End Function

    ''' <summary>
    ''' Returns the email setting rows for one setting id.
    ''' </summary>
    Public Function GetEmailSettingbyID(ByVal v_sSettID As String) As dsGeneralSDF._EmailSettingDataTable Implements IGeneralService.GetEmailSettingbyID
        Dim adapter As New _EmailSettingTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF._EmailSettingDataTable = adapter.GetDataBySettID(v_sSettID)
        Return dt
    End Function

    Public Sub UpdateEmailSetting(ByVal v_DT As dsGeneralSDF._EmailSettingDataTable) Implements IGeneralService.UpdateEmailSetting
        Dim adapter As New _EmailSettingTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ' Email settings are audited under the Setting category, unlike the maintenance tables
        ' above.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Schedules the whole report-and-mail run on a thread-pool task and returns without waiting,
    ''' so the caller gets no result and no error from the sending itself.
    ''' </summary>
    Public Sub SendMailListWithGenerateCrystalReport(reportPath As String, reportName As String, clientsEmailContent As ClientEmailContent(), Optional additionalAttachments As FileUploadContent() = Nothing) Implements IGeneralService.SendMailListWithGenerateCrystalReport
        Try
            Task.Run(Sub() GenerateReportAttachmentAndSendMailInBackground(reportPath, reportName, clientsEmailContent, additionalAttachments))
        Catch ex As Exception
            Using oEventLog As New System.Diagnostics.EventLog("Application")
                oEventLog.Source = "FendarenUnitRegService"
                oEventLog.WriteEntry("Error in GeneralService.SendMailListWithGenerateCrystalReport : " & ex.Message, EventLogEntryType.Error)
            End Using
            FendarenUtility.WriteExceptionLogToLocalDB(ex, "SendMailListWithGenerateCrystalReport: " & reportPath)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one batch: each client in clientsEmailContent gets its own PDF export, send attempt and
    ''' notification row. The whole batch shares one GroupIdentifier and one adapter, which inserts
    ''' the rows and later applies status updates.
    ''' </summary>
    Private Sub GenerateReportAttachmentAndSendMailInBackground(reportPath As String, reportName As String, clientsEmailContent As ClientEmailContent(), Optional additionalAttachments As FileUploadContent() = Nothing)
        Dim oEmailNotificationData As New dsGeneralSDF._EmailNotificationDataTable
        Dim oEmailNotificationAdapter As New _EmailNotificationTableAdapter
        oEmailNotificationAdapter.Connection = FendarenCommon.GetConnection()
        Try
            ' One GUID per batch, written to the GroupIdentifier of every row.
            Dim uid = Guid.NewGuid()
            Dim currentTime = DateTime.Now
            Dim rptSvc As New ReportingService
            Dim myConnectionInfo As New CrystalDecisions.Shared.ConnectionInfo

            With myConnectionInfo
                .IntegratedSecurity = False
                Dim ls_Key As String
                Dim ls_Value As String
                Dim ar() As String
                Dim ls_sql() As String

                ' Each non-empty entry is split at "="; for example "Initial Catalog=Sales" sets
                ' DatabaseName to "Sales". Keys are upper-cased before matching, so "data source"
                ' and "DATA SOURCE" both set ServerName, and keys not listed are ignored. An entry
                ' with no "=" makes ar(1) throw, and the outer handler then ends the run before
                ' any mail is built.
                ls_sql = rptSvc.GetConnectionInfo
                For iCtr As Integer = 0 To ls_sql.Length - 1
                    If Len(ls_sql(iCtr)) > 0 Then
                        ar = Split(ls_sql(iCtr), "=")
                        ls_Key = ar(0)
                        ls_Value = ar(1)
                        Select Case UCase(ls_Key)
                            Case "DATA SOURCE" 'MSSQL
                                .ServerName = ls_Value
                            Case "INITIAL CATALOG", "DATABASE"
                                .DatabaseName = ls_Value
                            Case "USER ID"
                                .UserID = ls_Value
                            Case "PASSWORD"
                                .Password = ls_Value
                        End Select
                    End If
                Next
            End With

            ' Takes row 0 of the email settings; with no rows this throws and the outer handler
            ' ends the run before any client is processed.
            Dim sysEmail = GetEmailSetting()(0)
            Dim sysSender As String = sysEmail.EmailAddress
            Dim sysUserLogin As String = sysEmail.EmailUser
            Dim sysPassword As String = sysEmail.EmailPassword
            Dim sysHost = sysEmail.EmailHost
            Dim sysPort = CStr(sysEmail.EmailPort)
            ' The stored password is decrypted with the login name as key; when decryption fails
            ' DecryptString returns an empty string, and that value is then used as the SMTP
            ' password or SendGrid key.
            Dim sysPasswordDecrypt = DecryptString(sysPassword, sysUserLogin)

            ' Collects SendGrid message ids for the status poll that follows the loop.
            Dim sendGridMsgList As New List(Of String)
            Using oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                ' The report is loaded once and reused for every client; only its parameter values
                ' and logon info are set again for each export.
                oRpt.Load(reportPath)

                Dim oAccountService As New AccountService()
                ' The account list is fetched once and searched in memory for each client.
                Dim oAccountData = oAccountService.GetAccountSdfList()
                For Each clientEmail As ClientEmailContent In clientsEmailContent
                    Dim oClientData = oAccountService.GetClientSdfbyClientCode(clientEmail.clientCode)
                    ' A client code with no account row makes FirstOrDefault return Nothing and
                    ' this line throw; because it sits outside the per-client Try, the outer
                    ' handler ends the batch and the remaining clients get no row.
                    Dim accountNumber = oAccountData.Where(Function(row) row.qClientCode = clientEmail.clientCode).FirstOrDefault().OriAccCode
                    ' Placeholders are filled before the row is built; for example a subject
                    ' "Statement {AccountNumber}" for account "A100" becomes "Statement A100".
                    ' Body names come from the first client row returned.
                    clientEmail.emailSubject = clientEmail.emailSubject.Replace("{AccountNumber}", accountNumber)
                    clientEmail.emailBody = clientEmail.emailBody.Replace("{FirstName}", oClientData(0).Firstname).Replace("{Surname}", oClientData(0).Surname).Replace("{ContactPerson}", oClientData(0).TContactPerson)

                    ' The row is filled before any sending so the Finally block can save it
                    ' whatever happens.
                    Dim oEmailNotificationRow As dsGeneralSDF._EmailNotificationRow = oEmailNotificationData.NewRow
                    oEmailNotificationRow.GroupIdentifier = uid
                    oEmailNotificationRow.EmailTo = clientEmail.emailAddress
                    oEmailNotificationRow.EmailCc = clientEmail.emailCc
                    oEmailNotificationRow.EmailSubject = clientEmail.emailSubject
                    oEmailNotificationRow.EmailBody = clientEmail.emailBody
                    ' Starts as "P"; the branches below set "S" once an SMTP send returns, keep
                    ' "P" with a MsgId once SendGrid accepts the message, or set "F" on failure.
                    oEmailNotificationRow.Status = "P"
                    oEmailNotificationRow.LastKeyInDate = Date.Now
                    oEmailNotificationRow.LastKeyInBy = clientEmail.userId
                    oEmailNotificationRow.ReportType = "AccountStatement"
                    ' The qFundCode column receives the client code.
                    oEmailNotificationRow.qFundCode = clientEmail.clientCode
                    Try
                        For Each param As ClientEmailParameter In clientEmail.reportParams
                            ' Parameters are set on the shared report document, so values from the
                            ' previous client are overwritten for each key supplied here.
                            oRpt.SetParameterValue(param.key, param.value)
                        Next

                        ' Logon info is applied to subreports first and then to the main report,
                        ' on every pass, before the export runs.
                        SetDBLogonForSubreports(myConnectionInfo, oRpt)
                        SetDBLogonForReport(myConnectionInfo, oRpt)

                        ' The Crystal PDF export is reopened with PDFsharp so that encryption can
                        ' be applied before it is saved again.
                        Dim document As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(oRpt.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat))

                        Dim security = document.SecuritySettings
                        ' Setting one of the passwords automatically sets the security level to 
                        ' PdfDocumentSecurityLevel.Encrypted128Bit.
                        security.UserPassword = clientEmail.attachmentPassword
                        security.OwnerPassword = "Fendaren@" & accountNumber

                        ' Restrict some rights.
                        ' PDFsharp 6 has no PermitAccessibilityExtractContent: PDF 2.0 always permits extraction for accessibility.
                        security.PermitAnnotations = True
                        ' Assembling pages is the only right turned off; every other permission
                        ' set here is granted.
                        security.PermitAssembleDocument = False
                        security.PermitExtractContent = True
                        security.PermitFormsFill = True
                        security.PermitFullQualityPrint = True
                        security.PermitModifyDocument = True
                        security.PermitPrint = True

                        Dim stream As New MemoryStream()
                        document.Save(stream)
                        ' The encrypted PDF bytes are stored on the row before sending, so a
                        ' failed send still leaves the attachment in the notification table.
                        oEmailNotificationRow.Attachment = stream.ToArray()
                        ' String.Equals is case-sensitive here: host "smtp.sendgrid.net" takes the
                        ' API branch, while "SMTP.SendGrid.net" would go through plain SMTP.
                        If Not sysHost.Equals("smtp.sendgrid.net") Then
                            ' The attachment is named from the report and account; for example
                            ' reportName "Statement" and account "A100" give "Statement -
                            ' A100.pdf".
                            SendMailWithAttachments(sysHost, sysUserLogin, sysPasswordDecrypt, sysSender, CInt(sysPort), clientEmail.emailAddress, clientEmail.emailCc,
                                                    clientEmail.emailSubject, clientEmail.emailBody, oEmailNotificationRow.Attachment, String.Concat(reportName, " - ", accountNumber, ".pdf"), additionalAttachments)
                            oEmailNotificationRow.Status = "S"
                        Else
                            ' The decrypted password acts as the SendGrid API key here; that
                            ' method throws on any non-success response, which lands in the Catch
                            ' below and marks the row "F".
                            Dim response As Response = SendMailWithAttachments_SendGridAPI(sysPasswordDecrypt, sysSender, clientEmail.emailAddress, clientEmail.emailCc,
                                                    clientEmail.emailSubject, clientEmail.emailBody, oEmailNotificationRow.Attachment, String.Concat(reportName, " - ", accountNumber, ".pdf"), additionalAttachments)
                            Dim values As String() = Nothing
                            Dim smsgId As String = String.Empty
                            If response.IsSuccessStatusCode Then
                                ' Only the first X-Message-Id value is kept; if the header is
                                ' absent, an empty id is still stored and queued for polling.
                                If response.Headers.TryGetValues("X-Message-Id", values) Then
                                    smsgId = values.First()
                                End If
                                sendGridMsgList.Add(smsgId)
                                oEmailNotificationRow.MsgId = smsgId
                                ' Stays "P" until a later poll maps a delivery event onto it.
                                oEmailNotificationRow.Status = "P"
                            Else
                                oEmailNotificationRow.Status = "F"
                            End If
                        End If
                    Catch ex As Exception
                        ' Any failure for this client, from setting parameters through sending, is
                        ' recorded on its row with the exception message and does not stop the
                        ' loop.
                        oEmailNotificationRow.Status = "F"
                        oEmailNotificationRow.StatusReason = ex.Message
                        Using oEventLog As New System.Diagnostics.EventLog("Application")
                            oEventLog.Source = "FendarenUnitRegService"
                            oEventLog.WriteEntry("Error in GeneralService.GenerateReportAttachmentAndSendMailInBackground.LoopClient : " & clientEmail.emailAddress & ", clientCode:" & clientEmail.clientCode & ", Error: " & ex.Message, EventLogEntryType.Error)
                        End Using
                        FendarenUtility.WriteExceptionLogToLocalDB(ex, "GenerateReportAttachmentAndSendMailInBackground: " & clientEmail.emailAddress & ", clientCode:" & clientEmail.clientCode)
                    Finally
                        ' Runs on success and failure alike: the row is added and Update inserts
                        ' it at once, so rows for earlier clients are already saved if a later one
                        ' fails. Earlier rows are not written again because Update has accepted
                        ' their changes.
                        oEmailNotificationData.Add_EmailNotificationRow(oEmailNotificationRow)
                        oEmailNotificationAdapter.Update(oEmailNotificationData)
                    End Try
                Next
            End Using

            ' Polling runs only for SendGrid batches; SMTP rows already hold their final "S" or
            ' "F".
            If sysHost.Equals("smtp.sendgrid.net") Then
                ' Blocks this background thread for 300000 ms, five minutes, before asking for
                ' delivery events.
                Threading.Thread.Sleep(300000)
                ' The web API base URL and bearer token both come from app settings.
                Dim jwtToken = ConfigurationManager.AppSettings("PRILEDORFendarenWebApi-JwtToken")
                Dim url = ConfigurationManager.AppSettings("PRILEDORFendarenWebApi-Url")
                For Each msgId As String In sendGridMsgList
                    Using httpClient As New System.Net.Http.HttpClient
                        ' The request path is relative to BaseAddress, so the configured URL needs
                        ' a trailing slash; without one, the path replaces the URL's last segment.
                        httpClient.BaseAddress = New Uri(url)
                        Dim token = jwtToken
                        httpClient.DefaultRequestHeaders.Accept.Add(New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
                        httpClient.DefaultRequestHeaders.Authorization = New System.Net.Http.Headers.AuthenticationHeaderValue("Bearer", token)
                        ' .Result blocks until the response arrives, so ids are checked one at a
                        ' time, each with a new HttpClient.
                        Dim response As System.Net.Http.HttpResponseMessage = httpClient.GetAsync("Email/SendGridWebHook_GetStatus/" & msgId).Result
                        If response.IsSuccessStatusCode Then
                            Dim status As SendGridStatus = Newtonsoft.Json.JsonConvert.DeserializeObject(Of SendGridStatus)(response.Content.ReadAsStringAsync().Result)
                            ' Converts the returned event name into the row status letters through
                            ' EmailReplaceStatus.
                            status._event = EmailReplaceStatus(status._event)
                            ' An empty mapped event leaves the row as it is; a non-success HTTP
                            ' response is skipped the same way.
                            If Not String.IsNullOrEmpty(status._event) Then
                                oEmailNotificationAdapter.UpdateStatusWithMsgId(status._event, status.reason, msgId)
                            End If
                        End If
                    End Using
                Next
            End If
        Catch ex As Exception
            Using oEventLog As New System.Diagnostics.EventLog("Application")
                oEventLog.Source = "FendarenUnitRegService"
                oEventLog.WriteEntry("Error in GeneralService.GenerateReportAttachmentAndSendMailInBackground : " & ex.Message, EventLogEntryType.Error)
            End Using
            FendarenUtility.WriteExceptionLogToLocalDB(ex, "GeneralService.GenerateReportAttachmentAndSendMailInBackground")
        End Try
    End Sub

    ''' <summary>
    ''' Maps event names by plain substring replacement: "delivered" and "open" become "S", "bounce"
    ''' and "dropped" become "F", "deferred" and "processed" become "P". An event not in the list,
    ''' such as "click", comes back unchanged, and callers still write it as the status because they
    ''' skip only empty results.
    ''' </summary>
    Private Function EmailReplaceStatus(emailStatus As String)
        Return emailStatus.Replace("delivered", "S").Replace("bounce", "F").Replace("dropped", "F").Replace("open", "S").Replace("deferred", "P").Replace("processed", "P")
    End Function

    ''' <summary>
    ''' Sends one message through the SendGrid client and returns the response only when its status
    ''' is a success; every other outcome is thrown to the caller.
    ''' </summary>
    Private Function SendMailWithAttachments_SendGridAPI(Password As String, MailFrom As String, MailTo As String, MailCc As String, Subject As String, body As String,
                                               Optional ov_sAttachmentFiles() As Byte = Nothing, Optional AttachmentFileName As String = "report.pdf", Optional additionalAttachments As FileUploadContent() = Nothing) As Response
        Try
            ' For body "Hi" the HTML part is "<br>Hi<br><br>" and the plain-text part is
            ' "Hi<br><br>".
            Dim smsg As String = "<br>" & body & "<br><br>"
            body = body & "<br><br>"

            ' The Password argument is used as the API key, and the API host comes from the
            ' SendGridHost app setting.
            Dim client As New SendGridClient(Password, ConfigurationManager.AppSettings("SendGridHost"))
            Dim msg As New SendGrid.Helpers.Mail.SendGridMessage()
            msg.SetFrom(MailFrom.Trim())

            Dim recipients As New List(Of String)
            ' Recipients are split on ";" with empty entries dropped and each address trimmed; the
            ' To list is kept so Cc can be checked against it.
            Dim tempts = MailTo.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
            For Each temp In tempts
                msg.AddTo(temp.Trim())
                recipients.Add(temp.Trim())
            Next

            tempts = MailCc.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
            For Each temp In tempts
                ' Cc entries of "N/A" or already in To are skipped; for example To "a@x;b@x" with
                ' Cc "b@x; N/A;c@x" adds only "c@x" as Cc.
                If Not temp.Trim().Equals("N/A") AndAlso Not recipients.Contains(temp.Trim()) Then
                    msg.AddCc(temp.Trim())
                End If
            Next

            msg.Subject = Subject
            ' Sets an Importance header of "high" on every message.
            msg.Headers = New System.Collections.Generic.Dictionary(Of String, String)
            msg.Headers.Add("Importance", "high")
            msg.PlainTextContent = body
            msg.HtmlContent = smsg
            ' The main PDF is attached as Base64 only when bytes are present; an empty array sends
            ' no main attachment.
            If ov_sAttachmentFiles IsNot Nothing AndAlso ov_sAttachmentFiles.Length > 0 Then
                msg.AddAttachment(AttachmentFileName, Convert.ToBase64String(ov_sAttachmentFiles.ToArray()))
            End If
            If additionalAttachments IsNot Nothing Then
                For Each fileAttachment In additionalAttachments
                    ' Null entries and empty files in additionalAttachments are skipped.
                    If fileAttachment IsNot Nothing AndAlso fileAttachment.fileByte.Length > 0 Then
                        msg.AddAttachment(fileAttachment.fileName, Convert.ToBase64String(fileAttachment.fileByte.ToArray()))
                    End If
                Next
            End If

            ' .Result blocks until the API call finishes, keeping the method synchronous for the
            ' per-client loop.
            Dim response As Response = client.SendEmailAsync(msg).Result

            If response.IsSuccessStatusCode Then
                Return response
            Else
                ' The thrown message carries the HTTP status code and the response body text.
                Throw New Exception("Error sending email: StatusCode:" & response.StatusCode & " - " & response.Body.ReadAsStringAsync().Result)
            End If
        Catch ex As Exception
            Using oEventLog As New System.Diagnostics.EventLog("Application")
                oEventLog.Source = "FendarenUnitRegService"
                oEventLog.WriteEntry("GeneralService.SendMailWithAttachments_SendGridAPI: MailTo:" & MailTo & ", Subject: " & Subject & ", Error: " & ex.Message, EventLogEntryType.Error)
            End Using
            FendarenUtility.WriteExceptionLogToLocalDB(ex, "Email_RefreshEmailStatus: MailTo=" & MailTo & ", Subject: " & Subject)
            Throw 'for sendemail process must throw the error back to caller
        End Try
    End Function

    ''' <summary>
    ''' Returns notification rows filtered by date range, account code, report type and status; how
    ''' each filter is applied is decided by the adapter's Email_GetLog query.
    ''' </summary>
    Public Function Email_GetLog(StartDate As Date, EndDate As Date, qAccountCode As String, ReportType As String, Status As String) As dsGeneralSDF._EmailNotificationDataTable Implements IGeneralService.Email_GetLog
        Try
            Dim oEmailNotificationAdapter As New _EmailNotificationTableAdapter
            oEmailNotificationAdapter.Connection = FendarenCommon.GetConnection()
            Return oEmailNotificationAdapter.Email_GetLog(StartDate, EndDate, qAccountCode, ReportType, Status)
        Catch ex As Exception
            FendarenUtility.WriteExceptionLogToLocalDB(ex, "Email_RefreshEmailStatus:" & qAccountCode)
            Throw ' must rethrow the exception else error handling cannot work
        End Try
    End Function

    ''' <summary>
    ''' Rechecks only rows still at "P" in the date range for this account and report type, asking
    ''' the web API about each row that has a MsgId. The same mapping and update rule as the
    ''' post-batch poll applies.
    ''' </summary>
    Public Sub Email_RefreshEmailStatus(qAccountCode As String, ReportType As String, StartDate As Date, EndDate As Date) Implements IGeneralService.Email_RefreshEmailStatus
        Try
            Dim jwtToken = ConfigurationManager.AppSettings("PRILEDORFendarenWebApi-JwtToken")
            Dim url = ConfigurationManager.AppSettings("PRILEDORFendarenWebApi-Url")

            Dim processMsgList As New List(Of String)

            Dim oEMailLog = Me.Email_GetLog(StartDate, EndDate, qAccountCode, ReportType, "P")
            Dim oEmailNotificationAdapter As New _EmailNotificationTableAdapter
            oEmailNotificationAdapter.Connection = FendarenCommon.GetConnection()
            For Each eMailRow In oEMailLog
                ' Rows with no MsgId are skipped, since the status lookup is keyed by message id.
                If Not String.IsNullOrEmpty(eMailRow.MsgId) Then
                    Using httpClient As New System.Net.Http.HttpClient
                        httpClient.BaseAddress = New Uri(url)
                        Dim token = jwtToken
                        httpClient.DefaultRequestHeaders.Accept.Add(New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
                        httpClient.DefaultRequestHeaders.Authorization = New System.Net.Http.Headers.AuthenticationHeaderValue("Bearer", token)
                        ' The request path is relative to BaseAddress, so the configured URL needs
                        ' a trailing slash to keep its last segment.
                        Dim response As System.Net.Http.HttpResponseMessage = httpClient.GetAsync("Email/SendGridWebHook_GetStatus/" & eMailRow.MsgId).Result
                        If response.IsSuccessStatusCode Then
                            Dim status = Newtonsoft.Json.JsonConvert.DeserializeObject(Of SendGridStatus)(response.Content.ReadAsStringAsync().Result)
                            status._event = EmailReplaceStatus(status._event)
                            If Not String.IsNullOrEmpty(status._event) Then
                                oEmailNotificationAdapter.UpdateStatusWithMsgId(status._event, status.reason, eMailRow.MsgId)
                            End If
                        End If
                    End Using
                End If
            Next
        Catch ex As Exception
            FendarenUtility.WriteExceptionLogToLocalDB(ex, "Email_RefreshEmailStatus:" & qAccountCode)
            Throw ' must rethrow the exception else error handling cannot work
        End Try
    End Sub

    ''' <summary>
    ''' Decrypts a Base64 AES string with a key derived from the MD5 digest of the key text, and
    ''' returns an empty string on any failure.
    ''' </summary>
    Private Function DecryptString(input As String, key As String) As String
        Dim AES As New RijndaelManaged
        Dim Hash_AES As New MD5CryptoServiceProvider
        Dim decrypted As String = ""

        Try
            ' The 32-byte key gets the 16-byte digest at indexes 0 to 15, then a second copy at
            ' indexes 15 to 30. That overwrites index 15 with the digest's first byte, and index
            ' 31 keeps its initial value.
            Dim hash(31) As Byte
            Dim temp As Byte() = Hash_AES.ComputeHash(ASCIIEncoding.ASCII.GetBytes(key))
            Array.Copy(temp, 0, hash, 0, 16)
            Array.Copy(temp, 0, hash, 15, 16)
            AES.Key = hash
            ' ECB mode uses no IV, so only the key is needed; padding stays at the RijndaelManaged
            ' default.
            AES.Mode = CipherMode.ECB
            Dim DESDecrypter As System.Security.Cryptography.ICryptoTransform = AES.CreateDecryptor
            Dim Buffer As Byte() = System.Convert.FromBase64String(input)
            ' Decrypted bytes are read as ASCII, so any byte above 127 does not come back as its
            ' original character.
            decrypted = ASCIIEncoding.ASCII.GetString(DESDecrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
        Catch ex As Exception
        End Try
        ' Any error, such as bad Base64 or a wrong key, leaves the result as the empty string set
        ' above instead of throwing.
        Return decrypted
    End Function

    ''' <summary>
    ''' Gives every table of the given report the same ConnectionInfo, so the report queries the
    ''' server and database parsed from the reporting service's connection entries.
    ''' </summary>
    Private Sub SetDBLogonForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo, ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim myTables As CrystalDecisions.CrystalReports.Engine.Tables = myReportDocument.Database.Tables
        For Each myTable As CrystalDecisions.CrystalReports.Engine.Table In myTables
            Dim myTableLogonInfo As CrystalDecisions.Shared.TableLogOnInfo = myTable.LogOnInfo
            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)
        Next
    End Sub

    ''' <summary>
    ''' Finds subreports by scanning each section's objects for the SubreportObject kind and applies
    ''' the logon to each one.
    ''' </summary>
    Private Sub SetDBLogonForSubreports(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo,
    ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        Dim mySections As CrystalDecisions.CrystalReports.Engine.Sections = myReportDocument.ReportDefinition.Sections
        For Each mySection As CrystalDecisions.CrystalReports.Engine.Section In mySections
            Dim myReportObjects As CrystalDecisions.CrystalReports.Engine.ReportObjects = mySection.ReportObjects

            For Each myReportObject As CrystalDecisions.CrystalReports.Engine.ReportObject In myReportObjects
                ' Only subreports placed directly in the given report's sections are reached;
                ' SetDBLogonForReport sets a subreport's tables but does not scan its sections.
                If myReportObject.Kind = CrystalDecisions.[Shared].ReportObjectKind.SubreportObject Then
                    ' Cast the report object as a subreport object.
                    Dim mySubreportObject As CrystalDecisions.CrystalReports.Engine.SubreportObject
                    mySubreportObject = CType(myReportObject, CrystalDecisions.CrystalReports.Engine.SubreportObject)
                    ' Open the subreport. Note: You can pass the subreport name or 
                    ' use the GetSubreportName method to pass the subreport alias 
                    ' or name, as in the following code.
                    Dim mySubreportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument
                    ' Opens the subreport by name to get a document whose tables can take logon
                    ' info.
                    mySubreportDocument = mySubreportObject.OpenSubreport(mySubreportObject.SubreportName)
                    SetDBLogonForReport(myConnectionInfo, mySubreportDocument)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the HTML template by replacing "{Description}" with emailBody and "{Footer}" with
    ''' emailFooter. emailTemplateName is used only in the error log entry; the template file comes
    ''' from configuration.
    ''' </summary>
    Public Function PopulateEmailBody(emailTemplateName As String, emailBody As String, emailFooter As String) As String Implements IGeneralService.PopulateEmailBody
        Try
            Dim body As String = String.Empty
            Dim EmailTemplateFileName As String = ConfigurationManager.AppSettings("EmailTemplateFileName")
            ' A missing or empty EmailTemplateFileName setting falls back to
            ' "ClientEmailTemplate.html".
            If String.IsNullOrEmpty(EmailTemplateFileName) Then
                EmailTemplateFileName = "ClientEmailTemplate.html"
            End If
            ' The template is read from the StaticFile folder under the application's base
            ' directory; a missing file throws, and the exception is logged and rethrown.
            Using reader As New StreamReader(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StaticFile\" & EmailTemplateFileName & ""))
                body = reader.ReadToEnd()
                body = body.Replace("{Description}", emailBody)
                body = body.Replace("{Footer}", emailFooter)
            End Using
            Return body
        Catch ex As Exception
            Using oEventLog As New System.Diagnostics.EventLog("Application")
                oEventLog.Source = "FendarenUnitRegService"
                oEventLog.WriteEntry("GeneralService.PopulateEmailBody: emailTemplateName:" & emailTemplateName & ", emailBody: " & emailBody & ", Error: " & ex.Message, EventLogEntryType.Error)
            End Using
            Throw 'for sendemail process must throw the error back to caller
        End Try
    End Function

    ''' <summary>
    ''' Sends one message over SMTP with SSL and the given credentials, attaching the main PDF and
    ''' any extra files, and rethrows every failure to the caller.
    ''' </summary>
    Public Sub SendMailWithAttachments(Host As String, Username As String, Password As String, MailFrom As String, Port As Integer, MailTo As String, MailCc As String, Subject As String, body As String,
                                        Optional ov_sAttachmentFiles() As Byte = Nothing, Optional AttachmentFileName As String = "report.pdf", Optional additionalAttachments As FileUploadContent() = Nothing) Implements IGeneralService.SendMailWithAttachments
        Try
            ' For body "Hi" the HTML view is "<br>Hi<br><br>" and the plain view is "Hi<br><br>".
            Dim smsg As String = "<br>" & body & "<br><br>"
            body = body & "<br><br>"

            Dim altHTML As AlternateView = AlternateView.CreateAlternateViewFromString(smsg, Nothing, "text/html")
            Dim altPln As AlternateView = AlternateView.CreateAlternateViewFromString(body, Nothing, "text/plain")

            Dim sc As New System.Net.Mail.SmtpClient
            Dim mail As New System.Net.Mail.MailMessage

            sc.UseDefaultCredentials = False
            sc.Credentials = New System.Net.NetworkCredential(Username, Password)
            sc.Host = Host
            sc.Port = Port
            ' SSL is always on, so the host and port must accept an encrypted connection.
            sc.EnableSsl = True

            mail = New System.Net.Mail.MailMessage
            mail.From = New System.Net.Mail.MailAddress(MailFrom)
            ' Addresses are split on ";" with empty entries dropped; unlike the SendGrid path,
            ' entries are added as split, with no trimming or filtering.
            Dim tempts = MailTo.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
            For Each temp In tempts
                mail.To.Add(temp)
            Next

            tempts = MailCc.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
            For Each temp In tempts
                mail.CC.Add(temp)
            Next

            mail.Subject = Subject
            mail.BodyEncoding = Encoding.UTF8
            mail.Priority = System.Net.Mail.MailPriority.High

            ' Plain text is added before HTML; in multipart/alternative the last part is the
            ' preferred one, so clients that render HTML show altHTML.
            mail.AlternateViews.Add(altPln)
            mail.AlternateViews.Add(altHTML)

            If additionalAttachments IsNot Nothing Then
                For Each fileAttachment In additionalAttachments
                    ' Extra attachments with no bytes or an empty array are skipped.
                    If fileAttachment.fileByte IsNot Nothing AndAlso fileAttachment.fileByte.Length > 0 Then
                        Dim aStream As New MemoryStream(fileAttachment.fileByte)
                        mail.Attachments.Add(New Attachment(aStream, fileAttachment.fileName))
                    End If
                Next
            End If

            If ov_sAttachmentFiles IsNot Nothing AndAlso ov_sAttachmentFiles.Length > 0 Then
                Dim aStream As New MemoryStream(ov_sAttachmentFiles)
                ' The Using disposes the main attachment, and with it its stream, once Send has
                ' returned.
                Using oAtt1 As New System.Net.Mail.Attachment(aStream, AttachmentFileName)
                    mail.Attachments.Add(oAtt1)

                    sc.Send(mail)
                End Using
            Else
                sc.Send(mail)
            End If
        Catch ex As Exception
            Using oEventLog As New System.Diagnostics.EventLog("Application")
                oEventLog.Source = "FendarenUnitRegService"
                ' The inner exception message is logged when present, since SMTP errors often
                ' carry the useful detail there.
                If Not ex.InnerException Is Nothing AndAlso Not ex.InnerException.Message Is Nothing Then
                    oEventLog.WriteEntry("GeneralService.SendMailWithAttachments: MailTo:" & MailTo & ", Subject: " & Subject & ", Error: " & ex.Message & ", InnerExceptionMessage: " & ex.InnerException.Message, EventLogEntryType.Error)
                Else
                    oEventLog.WriteEntry("GeneralService.SendMailWithAttachments: MailTo:" & MailTo & ", Subject: " & Subject & ", Error: " & ex.Message, EventLogEntryType.Error)
                End If
            End Using
            Throw 'for sendemail process must throw the error back to caller
        End Try
    End Sub
    ''' <summary>
    ''' Returns False for a blank or whitespace-only path without touching the file system.
    ''' </summary>
    Private Function FileExists(ByVal FileFullPath As String) As Boolean
        If Trim(FileFullPath) = "" Then
            FileExists = False
        Else
            FileExists = New System.IO.FileInfo(FileFullPath).Exists
        End If
    End Function
#End Region

    ''' <summary>
    ''' Passes the date straight to ClassCommonLib.GetLastMonthCloseDate and returns its result.
    ''' </summary>
    Public Function GetLastMonthCloseDate(ByVal v_dtDate As Date) As Date Implements IGeneralService.GetLastMonthCloseDate
        Return ClassCommonLib.GetLastMonthCloseDate(v_dtDate)
    End Function

#Region "Attribute SDF 20231030"

#Region "Attribute maintenance SDF 20231030"
    ''' <summary>
    ''' Returns attribute rows matching both the attribute code and the attribute value.
    ''' </summary>
    Public Function GetDataByAttriCodeByAttri(ByVal v_sAttributeCode As String, ByVal v_sAttribute As String) As dsGeneralSDF.AttributeSdfDataTable Implements IGeneralService.GetDataByAttriCodeByAttri
        Dim adapter As New AttributeSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.AttributeSdfDataTable = adapter.GetDataByAttriCodeByAttri(v_sAttributeCode, v_sAttribute)
        Return dt
    End Function

    Public Sub UpdateAttribute(ByVal v_DT As dsGeneralSDF.AttributeSdfDataTable) Implements IGeneralService.UpdateAttribute
        Dim adapter As New AttributeSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ' Attribute saves are audited under the Setting category before Update accepts the
        ' changes.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub

#End Region

#Region "AttributeCode maintenance SDF 20231030"
    ''' <summary>
    ''' Returns attribute code rows for one code; no match gives an empty table.
    ''' </summary>
    Public Function GetDataByAttributeCode(ByVal v_sAttributeCode As String) As dsGeneralSDF.AttributeCodeSdfDataTable Implements IGeneralService.GetDataByAttributeCode
        Dim adapter As New AttributeCodeSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        Dim dt As dsGeneralSDF.AttributeCodeSdfDataTable = adapter.GetDataByAttributeCode(v_sAttributeCode)
        Return dt
    End Function

    Public Sub UpdateAttributeCode(ByVal v_DT As dsGeneralSDF.AttributeCodeSdfDataTable) Implements IGeneralService.UpdateAttributeCode
        Dim adapter As New AttributeCodeSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection()
        ' Audited under the Setting category before the save, while the rows still carry their
        ' pending changes.
        ClassAudit.AuditLog(ClassAudit.Category.Setting, adapter, "", v_DT)
        adapter.Update(v_DT)
    End Sub

#End Region

#End Region

End Class
