''' <summary>
''' Serves the agent service contract by turning each call into one query or save on a typed table
''' adapter for agent, agency, commission chart, trailer, group and payment data. Every data method
''' builds a fresh adapter, gives it the connection from GetConnection, and then either returns the
''' adapter's result or writes a caller-supplied table back through Update, so nothing is kept
''' between calls. Most save and delete methods also call ClassAudit with the Wizard category:
''' before Update on saves, after the delete on deletes. Payment posting, reversal, payment
''' references and agent pairs are handed to a new ClassAgent per call.
''' </summary>
Public Class AgentService
    Implements IAgentService

    ''' <summary>
    ''' Connection is assigned before the query so it runs on the connection GetConnection supplies
    ''' rather than the adapter's own default; the same two steps open every method below. A code
    ''' with no match yields an empty table.
    ''' </summary>
    Function GetAgentbyAgentCode(ByVal v_sAgentCode As String) As dsAgent.AgentSdfDataTable Implements IAgentService.GetAgentbyAgentCode
        Dim daAgentSdf As New dsAgentTableAdapters.AgentSdfTableAdapter
        daAgentSdf.Connection = GetConnection()
        Return daAgentSdf.GetDataByAgentCode(v_sAgentCode)
    End Function
    ''' <summary>
    ''' Passes the agent straight to the adapter's ranking query; any filtering or ordering happens
    ''' in that query, not here.
    ''' </summary>
    Function GetAgentRankingDetails(ByVal v_sAgent As String) As dsAgent.AgentRankingDetailsDataTable Implements IAgentService.GetAgentRankingDetails
        Dim daAgentRankingDetails As New dsAgentTableAdapters.AgentRankingDetailsTableAdapter
        daAgentRankingDetails.Connection = GetConnection()
        Return daAgentRankingDetails.GetAgentsRankingDetails(v_sAgent)
    End Function
    ''' <summary>
    ''' Looks up commission category rows by category code; UpdateAgentCommCat and
    ''' DeleteAgentCommCategory act on the same table.
    ''' </summary>
    Function GetAgentComCategorybyAgentComCat(ByVal v_sAgentComCat As String) As dsAgent.AgentComCategorySdfDataTable Implements IAgentService.GetAgentComCategorybyAgentComCat
        Dim daAgentComCategorySdf As New dsAgentTableAdapters.AgentComCategorySdfTableAdapter
        daAgentComCategorySdf.Connection = GetConnection()
        Return daAgentComCategorySdf.GetDataByAgentComCat(v_sAgentComCat)
    End Function

    ''' <summary>
    ''' Looks up agent type rows by type code; UpdateAgentTypeSdf saves back to the same table type.
    ''' </summary>
    Function GetAgentTypebyAgentType(ByVal v_sAgentType As String) As dsAgent.AgentTypeSdfDataTable Implements IAgentService.GetAgentTypebyAgentType
        Dim daAgentTypeSdf As New dsAgentTableAdapters.AgentTypeSdfTableAdapter
        daAgentTypeSdf.Connection = GetConnection()
        Return daAgentTypeSdf.GetDataByAgentType(v_sAgentType)
    End Function
    ''' <summary>
    ''' Narrowest of the three chart lookups. Fund, agent and account categories are all strings
    ''' passed by position, so swapping two of them still compiles but filters on the wrong columns.
    ''' </summary>
    Function GetCommChartbyComCatRank(ByVal v_sFundCat As String, ByVal v_sAgentCat As String, ByVal v_sAccountCat As String) As dsAgent.CommChartSdfDataTable Implements IAgentService.GetCommChartbyComCatRank
        Dim daCommChartSdf As New dsAgentTableAdapters.CommChartSdfTableAdapter
        daCommChartSdf.Connection = GetConnection()
        Return daCommChartSdf.GetDataByFundAgentAccount(v_sFundCat, v_sAgentCat, v_sAccountCat)
    End Function
    ''' <summary>
    ''' Same CommChartSdf table type as the three-key lookup, filtered on fund category alone, so
    ''' callers can bind either result the same way.
    ''' </summary>
    Function GetCommChartbyFundCat(ByVal v_sFundCat As String) As dsAgent.CommChartSdfDataTable Implements IAgentService.GetCommChartbyFundCat
        Dim daCommChartSdf As New dsAgentTableAdapters.CommChartSdfTableAdapter
        daCommChartSdf.Connection = GetConnection()
        Return daCommChartSdf.GetDataByFund(v_sFundCat)
    End Function
    ''' <summary>
    ''' Middle chart lookup: fund and agent category, with account category left open.
    ''' </summary>
    Function GetCommChartbyFundAgentCat(ByVal v_sFundCat As String, ByVal v_sAgentCat As String) As dsAgent.CommChartSdfDataTable Implements IAgentService.GetCommChartbyFundAgentCat
        Dim daCommChartSdf As New dsAgentTableAdapters.CommChartSdfTableAdapter
        daCommChartSdf.Connection = GetConnection()
        Return daCommChartSdf.GetDataByFundAgent(v_sFundCat, v_sAgentCat)
    End Function

    ''' <summary>
    ''' Master and sub rank are Integers here, whereas GetTrailerCommByFundNAgentCommCat takes rank
    ''' as a String; callers must convert to match each signature.
    ''' </summary>
    Function GetCommRalationshipbyMstSubRankAgentCom(ByVal v_iMstRank As Integer, ByVal v_iSubRank As Integer, ByVal v_sAgentComCat As String) As dsAgent.CommRelationshipSdfDataTable Implements IAgentService.GetCommRalationshipbyMstSubRankAgentCom
        Dim daCommRelationshipSdf As New dsAgentTableAdapters.CommRelationshipSdfTableAdapter
        daCommRelationshipSdf.Connection = GetConnection()
        Return daCommRelationshipSdf.GetDataByMstRankSubRankAgtCommCat(v_iMstRank, v_iSubRank, v_sAgentComCat)
    End Function
    ''' <summary>
    ''' Reads the account history view for a period given as last close date, then close date,
    ''' passed in that order.
    ''' </summary>
    Function GetAgentAccountHist(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDate As Date) As dsAgent.v_AgentAccountHstDataTable Implements IAgentService.GetAgentAccountHist
        Dim daAgentAccountHistoryView As New dsAgentTableAdapters.v_AgentAccountHstTableAdapter
        daAgentAccountHistoryView.Connection = GetConnection()
        Return daAgentAccountHistoryView.GetAgentAccountHistoryView(v_dtLstCloseDate, v_dtCloseDate)
    End Function
    ''' <summary>
    ''' Same date pair and order as GetAgentAccountHist, but read from the override history view.
    ''' </summary>
    Function GetAgentOverrideHst(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDAte As Date) As dsAgent.v_AgentOverrideHistoryDataTable Implements IAgentService.GetAgentOverrideHst
        Dim daAgentOverrideHstView As New dsAgentTableAdapters.v_AgentOverrideHistoryTableAdapter
        daAgentOverrideHstView.Connection = GetConnection()
        Return daAgentOverrideHstView.GetAgentOverrideHistView(v_dtLstCloseDate, v_dtCloseDAte)
    End Function
    ''' <summary>
    ''' Group lookup by group code; the fund trailer and group assignment methods below use the same
    ''' code as their key.
    ''' </summary>
    Function GetAgentGroupByAgentGrpCode(ByVal v_sAgentGroupCode As String) As dsAgent.AgentGroupSdfDataTable Implements IAgentService.GetAgentGroupByAgentGrpCode
        Dim daAgentGrpSdf As New dsAgentTableAdapters.AgentGroupSdfTableAdapter
        daAgentGrpSdf.Connection = GetConnection()
        Return daAgentGrpSdf.GetAgentGroupByAgentGrpCode(v_sAgentGroupCode)
    End Function
    ''' <summary>
    ''' Trailer rows for one agent group and one fund; GetFundTrailerByAgentGrpCode drops the fund
    ''' filter.
    ''' </summary>
    Function GetFundTrailerByAgentGrpCodeNFundCode(ByVal v_sAgentGroupCode As String, ByVal v_sFundCode As String) As dsAgent.AgentFundTrailerSdfDataTable Implements IAgentService.GetFundTrailerByAgentGrpCodeNFundCode
        Dim daAgentFundTrailerSdf As New dsAgentTableAdapters.AgentFundTrailerSdfTableAdapter
        daAgentFundTrailerSdf.Connection = GetConnection()
        Return daAgentFundTrailerSdf.GetFundTrailerByAgentGrpCodeNFundCode(v_sAgentGroupCode, v_sFundCode)
    End Function
    ''' <summary>
    ''' All fund trailer rows for one agent group, across funds.
    ''' </summary>
    Function GetFundTrailerByAgentGrpCode(ByVal v_sAgentGroupCode As String) As dsAgent.AgentFundTrailerSdfDataTable Implements IAgentService.GetFundTrailerByAgentGrpCode
        Dim daAgentFundTrailerSdf As New dsAgentTableAdapters.AgentFundTrailerSdfTableAdapter
        daAgentFundTrailerSdf.Connection = GetConnection()
        Return daAgentFundTrailerSdf.GetFundTrailerByAgentGrpCode(v_sAgentGroupCode)
    End Function
    ''' <summary>
    ''' Assignment rows matching both group and agent; the two methods below filter on just one of
    ''' these keys.
    ''' </summary>
    Function GetAgentGroupAssignByAgentGrpCodeNAgentCode(ByVal v_sAgentGroupCode As String, ByVal v_sAgentCode As String) As dsAgent.AgentGroupAssignSdfDataTable Implements IAgentService.GetAgentGroupAssignByAgentGrpCodeNAgentCode
        Dim daAgentGroupAssignSdf As New dsAgentTableAdapters.AgentGroupAssignSdfTableAdapter
        daAgentGroupAssignSdf.Connection = GetConnection()
        Return daAgentGroupAssignSdf.GetAgentGroupAssignByAgentGrpCodeNAgentCode(v_sAgentGroupCode, v_sAgentCode)
    End Function
    ''' <summary>
    ''' Every group assignment held by one agent.
    ''' </summary>
    Function GetAgentGroupAssignByAgentCode(ByVal v_sAgentCode As String) As dsAgent.AgentGroupAssignSdfDataTable Implements IAgentService.GetAgentGroupAssignByAgentCode
        Dim daAgentGroupAssignSdf As New dsAgentTableAdapters.AgentGroupAssignSdfTableAdapter
        daAgentGroupAssignSdf.Connection = GetConnection()
        Return daAgentGroupAssignSdf.GetAgentGroupAssignByAgentCode(v_sAgentCode)
    End Function
    ''' <summary>
    ''' Every agent assignment under one group.
    ''' </summary>
    Function GetAgentGroupAssignByAgentGrpCode(ByVal v_sAgentGroupCode As String) As dsAgent.AgentGroupAssignSdfDataTable Implements IAgentService.GetAgentGroupAssignByAgentGrpCode
        Dim daAgentGroupAssignSdf As New dsAgentTableAdapters.AgentGroupAssignSdfTableAdapter
        daAgentGroupAssignSdf.Connection = GetConnection()
        Return daAgentGroupAssignSdf.GetAgentGroupAssignByAgentGrpCode(v_sAgentGroupCode)
    End Function
    ''' <summary>
    ''' Four filters passed in order: fund category, agent category, rank (a String) and effective
    ''' date.
    ''' </summary>
    Function GetTrailerCommByFundNAgentCommCat(ByVal v_sFundCommCat As String, ByVal v_sAgentCommCat As String, ByVal v_sRank As String, ByVal v_dtEffectiveDdate As Date) As dsAgent.TrailerCommSdfDataTable Implements IAgentService.GetTrailerCommByFundNAgentCommCat
        Dim daTrailerCommSdf As New dsAgentTableAdapters.TrailerCommSdfTableAdapter
        daTrailerCommSdf.Connection = GetConnection()
        Return daTrailerCommSdf.GetDataByFundAgentCommCatNRankNDate(v_sFundCommCat, v_sAgentCommCat, v_sRank, v_dtEffectiveDdate)
    End Function
    ''' <summary>
    ''' Uses Fill on a newly created table instead of a GetData-style call; if the procedure returns
    ''' no rows the caller gets an empty table, not Nothing.
    ''' </summary>
    Function GetAgentAccountSummary(ByVal v_dtCloseDate As Date, ByVal v_sAgentCode As String) As dsAgent.spGetAgentAccountCommSumDataTable Implements IAgentService.GetAgentAccountSummary
        Dim daAgentAccountSummary As New dsAgentTableAdapters.spGetAgentAccountCommSumTableAdapter
        daAgentAccountSummary.Connection = GetConnection()
        Dim dtAgentAccountSummary = New dsAgent.spGetAgentAccountCommSumDataTable
        daAgentAccountSummary.Fill(dtAgentAccountSummary, v_dtCloseDate, v_sAgentCode)
        Return dtAgentAccountSummary
    End Function
    ''' <summary>
    ''' Same Fill pattern and argument order (close date, then agent code) as
    ''' GetAgentAccountSummary, returning detail rows instead of sums.
    ''' </summary>
    Function GetAgentAccountDetails(ByVal v_dtCloseDate As Date, ByVal v_sAgentCode As String) As dsAgent.spGetAgentAccountCommDetailsDataTable Implements IAgentService.GetAgentAccountDetails
        Dim daAgentAccountDetails As New dsAgentTableAdapters.spGetAgentAccountCommDetailsTableAdapter
        daAgentAccountDetails.Connection = GetConnection()
        Dim dtAgentAccountDetails = New dsAgent.spGetAgentAccountCommDetailsDataTable
        daAgentAccountDetails.Fill(dtAgentAccountDetails, v_dtCloseDate, v_sAgentCode)
        Return dtAgentAccountDetails
    End Function
    ''' <summary>
    ''' Fills a new table for one agent code using the Fill pattern above.
    ''' </summary>
    Function GetAgentListing(ByVal v_sAgentCode As String) As dsAgent.spGetAgentListingDataTable Implements IAgentService.GetAgentListing
        Dim daAgentListing As New dsAgentTableAdapters.spGetAgentListingTableAdapter
        daAgentListing.Connection = GetConnection()
        Dim dtAgentListing As New dsAgent.spGetAgentListingDataTable
        daAgentListing.Fill(dtAgentListing, v_sAgentCode)
        Return dtAgentListing
    End Function
    ''' <summary>
    ''' Same last-close and close date pair as the other history views, read from the trailer
    ''' history view.
    ''' </summary>
    Function GetAgentTrailereHst(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDAte As Date) As dsAgent.v_AgentTrailerHstDataTable Implements IAgentService.GetAgentTrailereHst
        Dim daAgentTrailerHstView As New dsAgentTableAdapters.v_AgentTrailerHstTableAdapter
        daAgentTrailerHstView.Connection = GetConnection()
        Return daAgentTrailerHstView.GetAgentTrailerHst(v_dtLstCloseDate, v_dtCloseDAte)
    End Function
    ''' <summary>
    ''' Filters master-agent history on close date, agent and sub-agent, passed in that order.
    ''' </summary>
    Function GetMasterAgentHst(ByVal v_dtCloseDate As Date, ByVal v_sAgentCode As String, ByVal v_sSubAgentCode As String) As dsAgent.MasterAgentHstDataTable Implements IAgentService.GetMasterAgentHst
        Dim daMasterAgentHst As New dsAgentTableAdapters.MasterAgentHstTableAdapter
        daMasterAgentHst.Connection = GetConnection()
        Return daMasterAgentHst.GetDataByHistDateAgentNSubAgent(v_dtCloseDate, v_sAgentCode, v_sSubAgentCode)
    End Function
    ''' <summary>
    ''' Looks up agency rows by agency code; UpdateAgencySdf saves back to the same table type.
    ''' </summary>
    Function GetAgencybyAgencyCode(ByVal v_sAgencyCode As String) As dsAgent.AgencySdfDataTable Implements IAgentService.GetAgencybyAgencyCode
        Dim daAgencySdf As New dsAgentTableAdapters.AgencySdfTableAdapter
        daAgencySdf.Connection = GetConnection()
        Return daAgencySdf.GetDataByAgencyCode(v_sAgencyCode)
    End Function
    ''' <summary>
    ''' Looks up sub-agent type rows by type code; UpdateSubAgentTypeSdf saves back to the same
    ''' table type.
    ''' </summary>
    Function GetSubAgentTypebySubAgentType(ByVal v_sSubAgentType As String) As dsAgent.SubAgentTypeSdfDataTable Implements IAgentService.GetSubAgentTypebySubAgentType
        Dim daSubAgentTypeSdf As New dsAgentTableAdapters.SubAgentTypeSdfTableAdapter
        daSubAgentTypeSdf.Connection = GetConnection()
        Return daSubAgentTypeSdf.GetDataBySubAgentType(v_sSubAgentType)
    End Function

    ''' <summary>
    ''' Update sends each row to the database according to its RowState, so only rows the caller
    ''' added, changed or deleted are written.
    ''' </summary>
    Sub UpdateAgentSdf(ByVal v_DT As dsAgent.AgentSdfDataTable) Implements IAgentService.UpdateAgentSdf
        Dim daAgentSdf As New dsAgentTableAdapters.AgentSdfTableAdapter
        daAgentSdf.Connection = GetConnection()
        ' The audit runs before Update. A successful DataAdapter update accepts the row changes,
        ' which clears RowState and original values, so an audit reading them afterwards would see
        ' nothing to log.
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgentSdf, "", v_DT)
        daAgentSdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Follows the same audit-then-Update order as UpdateAgentSdf.
    ''' </summary>
    Sub UpdateAgencySdf(ByVal v_DT As dsAgent.AgencySdfDataTable) Implements IAgentService.UpdateAgencySdf
        Dim daAgencySdf As New dsAgentTableAdapters.AgencySdfTableAdapter
        daAgencySdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgencySdf, "", v_DT)
        daAgencySdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Unlike the other save methods, no audit call is made here; the table goes straight to
    ''' Update.
    ''' </summary>
    Sub UpdateAgentSdfHst(ByVal v_DT As dsAgent.AgentSdfHstDataTable) Implements IAgentService.UpdateAgentSdfHst
        Dim daAgentSdfHst As New dsAgentTableAdapters.AgentSdfHstTableAdapter
        daAgentSdfHst.Connection = GetConnection()
        daAgentSdfHst.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Deletes by agent code through the adapter's delete query rather than through a DataTable.
    ''' </summary>
    Sub DeleteAgentSdfbyAgentCode(ByVal v_sAgent As String) Implements IAgentService.DeleteAgentSdfbyAgentCode
        Dim daAgentSdf As New dsAgentTableAdapters.AgentSdfTableAdapter
        daAgentSdf.Connection = GetConnection()
        daAgentSdf.DeleteByAgentCode(v_sAgent)
        ' Audit comes after the delete, so if the delete throws, the exception leaves the method
        ' before any audit entry is written.
        ClassAudit.AuditLog_Delete(ClassAudit.Category.Wizard, "AgentSdf", "qAgentCode", v_sAgent, "")
    End Sub

    ''' <summary>
    ''' Removes a commission category by code via the adapter's delete query.
    ''' </summary>
    Sub DeleteAgentCommCategory(ByVal v_sAgentComm As String) Implements IAgentService.DeleteAgentCommCategory
        Dim daAgentComCategorySdf As New dsAgentTableAdapters.AgentComCategorySdfTableAdapter
        daAgentComCategorySdf.Connection = GetConnection()
        daAgentComCategorySdf.pDeleteAgentComCategorybyqAgentComCategory(v_sAgentComm)
        ' As with agent deletes, the audit runs only once the delete has returned without
        ' throwing.
        ClassAudit.AuditLog_Delete(ClassAudit.Category.Wizard, "AgentComCategorySdf", "qAgentComCategory", v_sAgentComm, "")
    End Sub

    ''' <summary>
    ''' Saves commission category changes, with the audit before Update.
    ''' </summary>
    Sub UpdateAgentCommCat(ByVal v_DT As dsAgent.AgentComCategorySdfDataTable) Implements IAgentService.UpdateAgentCommCat
        Dim daAgentComCategorySdf As New dsAgentTableAdapters.AgentComCategorySdfTableAdapter
        daAgentComCategorySdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgentComCategorySdf, "", v_DT)
        daAgentComCategorySdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves agent type changes, with the audit before Update.
    ''' </summary>
    Sub UpdateAgentTypeSdf(ByVal v_DT As dsAgent.AgentTypeSdfDataTable) Implements IAgentService.UpdateAgentTypeSdf
        Dim daAgentTypeSdf As New dsAgentTableAdapters.AgentTypeSdfTableAdapter
        daAgentTypeSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgentTypeSdf, "", v_DT)
        daAgentTypeSdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves sub-agent type changes, with the audit before Update.
    ''' </summary>
    Sub UpdateSubAgentTypeSdf(ByVal v_DT As dsAgent.SubAgentTypeSdfDataTable) Implements IAgentService.UpdateSubAgentTypeSdf
        Dim daSubAgentTypeSdf As New dsAgentTableAdapters.SubAgentTypeSdfTableAdapter
        daSubAgentTypeSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daSubAgentTypeSdf, "", v_DT)
        daSubAgentTypeSdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves chart rows from any of the three chart lookups, since they share this table type.
    ''' </summary>
    Sub UpdateCommChart(ByVal v_DT As dsAgent.CommChartSdfDataTable) Implements IAgentService.UpdateCommChart
        Dim daCommChartSdf As New dsAgentTableAdapters.CommChartSdfTableAdapter
        daCommChartSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daCommChartSdf, "", v_DT)
        daCommChartSdf.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Saves commission relationship rows, with the audit before Update.
    ''' </summary>
    Sub UpdateCommRelationshiop(ByVal v_DT As dsAgent.CommRelationshipSdfDataTable) Implements IAgentService.UpdateCommRelationshiop
        Dim daCommRelationshipSdf As New dsAgentTableAdapters.CommRelationshipSdfTableAdapter
        daCommRelationshipSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daCommRelationshipSdf, "", v_DT)
        daCommRelationshipSdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves agent group rows, with the audit before Update.
    ''' </summary>
    Sub UpdateAgentGroupSdf(ByVal v_DT As dsAgent.AgentGroupSdfDataTable) Implements IAgentService.UpdateAgentGroupSdf
        Dim daAgentGrpSdf As New dsAgentTableAdapters.AgentGroupSdfTableAdapter
        daAgentGrpSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgentGrpSdf, "", v_DT)
        daAgentGrpSdf.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Saves fund trailer rows, with the audit before Update.
    ''' </summary>
    Sub UpdateAgentFundTrailerSdf(ByVal v_DT As dsAgent.AgentFundTrailerSdfDataTable) Implements IAgentService.UpdateAgentFundTrailerSdf
        Dim daAgentFundTrailerSdf As New dsAgentTableAdapters.AgentFundTrailerSdfTableAdapter
        daAgentFundTrailerSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgentFundTrailerSdf, "", v_DT)
        daAgentFundTrailerSdf.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Saves group assignment rows, with the audit before Update.
    ''' </summary>
    Sub UpdateAgentGroupAssignSdf(ByVal v_DT As dsAgent.AgentGroupAssignSdfDataTable) Implements IAgentService.UpdateAgentGroupAssignSdf
        Dim daAgentGroupAssignSdf As New dsAgentTableAdapters.AgentGroupAssignSdfTableAdapter
        daAgentGroupAssignSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daAgentGroupAssignSdf, "", v_DT)
        daAgentGroupAssignSdf.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Saves trailer commission rows, with the audit before Update.
    ''' </summary>
    Sub UpdateTrailerCommSdf(ByVal v_DT As dsAgent.TrailerCommSdfDataTable) Implements IAgentService.UpdateTrailerCommSdf
        Dim daTrailerCommSdf As New dsAgentTableAdapters.TrailerCommSdfTableAdapter
        daTrailerCommSdf.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daTrailerCommSdf, "", v_DT)
        daTrailerCommSdf.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Saves master-agent history rows. Unlike UpdateAgentSdfHst, this history save does call the
    ''' audit first.
    ''' </summary>
    Sub UpdateMasterAgentHst(ByVal v_DT As dsAgent.MasterAgentHstDataTable) Implements IAgentService.UpdateMasterAgentHst
        Dim daMasterAgentHst As New dsAgentTableAdapters.MasterAgentHstTableAdapter
        daMasterAgentHst.Connection = GetConnection()
        ClassAudit.AuditLog(ClassAudit.Category.Wizard, daMasterAgentHst, "", v_DT)
        daMasterAgentHst.Update(v_DT)
    End Sub
    ''' <summary>
    ''' Takes an untyped DataTable plus payment and close dates and hands all three to a fresh
    ''' ClassAgent; no adapter is used here.
    ''' </summary>
    Sub AddAgentPayment(ByVal v_DT As DataTable, ByVal v_dtPaymentDate As Date, ByVal v_dtCloseDate As Date) Implements IAgentService.AddAgentPayment
        Dim oClass As New ClassAgent
        oClass.AddAgentPayment(v_DT, v_dtPaymentDate, v_dtCloseDate)
    End Sub
    ''' <summary>
    ''' Reversal is delegated the same way, with a reversal date in place of the payment and close
    ''' dates.
    ''' </summary>
    Sub RevAgentPayment(ByVal v_DT As DataTable, ByVal v_dtRevDate As Date) Implements IAgentService.RevAgentPayment
        Dim oClass As New ClassAgent
        oClass.RevAgentPayment(v_DT, v_dtRevDate)
    End Sub
    ''' <summary>
    ''' Reads payment transactions for one agent and close date; the payment methods above write to
    ''' this data through ClassAgent.
    ''' </summary>
    Function GetAgentPaymentTran(ByVal v_sAgentCode As String, ByVal v_dtCloseDate As Date) As dsAgent.AgentPaymentTrnDataTable Implements IAgentService.GetAgentPaymentTran
        Dim daAgentPayment As New dsAgentTableAdapters.AgentPaymentTrnTableAdapter
        daAgentPayment.Connection = GetConnection()
        daAgentPayment.Connection = GetConnection()
        Return daAgentPayment.GetDataByAgentCodeNCloseDate(v_sAgentCode, v_dtCloseDate)
    End Function
    ''' <summary>
    ''' Passes a start date and commission category to a new ClassAgent instance.
    ''' </summary>
    Sub CreateAgentPair(ByVal v_stDate As Date, ByVal v_sAgentComCat As String) Implements IAgentService.CreateAgentPair
        Dim oClass As New ClassAgent
        oClass.CreateAgentPair(v_stDate, v_sAgentComCat)
    End Sub
    ''' <summary>
    ''' Takes no input and returns nothing; GetData is called only for the work it does in the
    ''' database, and its result is discarded.
    ''' </summary>
    Sub CreateAvailCommChart() Implements IAgentService.CreateAvailCommChart
        Dim daCommChart As New dsAgentTableAdapters.spBulkCreateCommChartTableAdapter
        daCommChart.Connection = GetConnection()
        daCommChart.Connection = GetConnection()
        ' The caller's WCF identity name is passed to the procedure. This needs a call made under
        ' a security context: without one, ServiceSecurityContext.Current is Nothing and reading
        ' PrimaryIdentity throws.
        daCommChart.GetData(ServiceSecurityContext.Current.PrimaryIdentity.Name)
    End Sub
    ''' <summary>
    ''' Forwards the untyped table to ClassAgent, the same way AddAgentPayment does.
    ''' </summary>
    Sub UpdateAgentPmtReference(ByVal v_DT As DataTable) Implements IAgentService.UpdateAgentPmtReference
        Dim oClass As New ClassAgent
        oClass.UpdateAgentPmtReference(v_DT)
    End Sub
End Class
