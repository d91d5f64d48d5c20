' Declares the WCF contract for agent reference data and commission work. Lookups by code return
' typed tables from the dsAgent dataset, and matching Update and Delete operations write those
' table types back. A group of operations takes close dates to fetch period history, payments and
' master agent records. Every operation declares ServiceFault as its fault. The ExceptionShielding
' attribute sends unhandled service exceptions through the Enterprise Library exception handling
' policy, so clients receive faults instead of raw exceptions.
Imports System.Data
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Configuration

''' <summary>
''' Operation names on the wire default to the method names. Renaming a method or changing its
''' parameters here therefore changes the contract and breaks clients built against the old one.
''' </summary>
<ServiceContract>
<Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF.ExceptionShielding>
Public Interface IAgentService

#Region "URServer - Agent Listing and Tree"

    ''' <summary>
    ''' The returned table type is the one UpdateAgentSdf accepts. A client can read with this call
    ''' and send its edited rows back through that operation.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentbyAgentCode(ByVal v_sAgentCode As String) As dsAgent.AgentSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentRankingDetails(ByVal v_sAgent As String) As dsAgent.AgentRankingDetailsDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentComCategorybyAgentComCat(ByVal v_sAgentComCat As String) As dsAgent.AgentComCategorySdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentTypebyAgentType(ByVal v_sAgentType As String) As dsAgent.AgentTypeSdfDataTable

    ''' <summary>
    ''' Filters the commission chart by three categories. GetCommChartbyFundCat and
    ''' GetCommChartbyFundAgentCat return the same table type for one or two of these, and
    ''' UpdateCommChart accepts it.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCommChartbyComCatRank(ByVal v_sFundCat As String, ByVal v_sAgentCat As String, ByVal v_sAccountCat As String) As dsAgent.CommChartSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCommChartbyFundCat(ByVal v_sFundCat As String) As dsAgent.CommChartSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCommChartbyFundAgentCat(ByVal v_sFundCat As String, ByVal v_sAgentCat As String) As dsAgent.CommChartSdfDataTable

    ''' <summary>
    ''' Ranks are integers here, while GetTrailerCommByFundNAgentCommCat takes its rank as a string,
    ''' so callers convert between the two forms.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetCommRalationshipbyMstSubRankAgentCom(ByVal v_iMstRank As Integer, ByVal v_iSubRank As Integer, ByVal v_sAgentComCat As String) As dsAgent.CommRelationshipSdfDataTable

    ''' <summary>
    ''' The two dates bound a closing period, from the last close date to the current close date.
    ''' GetAgentOverrideHst and GetAgentTrailereHst take the same pair.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentAccountHist(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDate As Date) As dsAgent.v_AgentAccountHstDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentOverrideHst(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDAte As Date) As dsAgent.v_AgentOverrideHistoryDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentSdf(ByVal v_DT As dsAgent.AgentSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentSdfHst(ByVal v_DT As dsAgent.AgentSdfHstDataTable)

    ''' <summary>
    ''' Deletes by agent code alone, whereas most other writes go through Update operations that
    ''' take typed tables.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub DeleteAgentSdfbyAgentCode(ByVal v_sAgent As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub DeleteAgentCommCategory(ByVal v_sAgentComm As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentCommCat(ByVal v_DT As dsAgent.AgentComCategorySdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentTypeSdf(ByVal v_DT As dsAgent.AgentTypeSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCommChart(ByVal v_DT As dsAgent.CommChartSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateCommRelationshiop(ByVal v_DT As dsAgent.CommRelationshipSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentGroupSdf(ByVal v_DT As dsAgent.AgentGroupSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentFundTrailerSdf(ByVal v_DT As dsAgent.AgentFundTrailerSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentGroupAssignSdf(ByVal v_DT As dsAgent.AgentGroupAssignSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentGroupByAgentGrpCode(ByVal v_sAgentGroupCode As String) As dsAgent.AgentGroupSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundTrailerByAgentGrpCodeNFundCode(ByVal v_sAgentGroupCode As String, ByVal v_sFundCode As String) As dsAgent.AgentFundTrailerSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetFundTrailerByAgentGrpCode(ByVal v_sAgentGroupCode As String) As dsAgent.AgentFundTrailerSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentGroupAssignByAgentGrpCodeNAgentCode(ByVal v_sAgentGroupCode As String, ByVal v_sAgentCode As String) As dsAgent.AgentGroupAssignSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentGroupAssignByAgentCode(ByVal v_sAgentCode As String) As dsAgent.AgentGroupAssignSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentGroupAssignByAgentGrpCode(ByVal v_sAgentGroupCode As String) As dsAgent.AgentGroupAssignSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateTrailerCommSdf(ByVal v_DT As dsAgent.TrailerCommSdfDataTable)

    ''' <summary>
    ''' The effective date is part of the lookup, alongside the fund and agent commission categories
    ''' and a rank passed as a string.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetTrailerCommByFundNAgentCommCat(ByVal v_sFundCommCat As String, ByVal v_sAgentCommCat As String, ByVal v_sRank As String, ByVal v_dtEffectiveDdate As Date) As dsAgent.TrailerCommSdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentAccountSummary(ByVal v_dtCloseDate As Date, ByVal v_sAgentCode As String) As dsAgent.spGetAgentAccountCommSumDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentAccountDetails(ByVal v_dtCloseDate As Date, ByVal v_sAgentCode As String) As dsAgent.spGetAgentAccountCommDetailsDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentListing(ByVal v_sAgentCode As String) As dsAgent.spGetAgentListingDataTable

    ''' <summary>
    ''' Takes an untyped DataTable, unlike most other writes. The DataContractSerializer can only
    ''' send a DataTable whose TableName is set, so callers must name the table before calling. Date
    ''' and DateTime are the same type in Visual Basic, so any time part on the close date travels
    ''' as well.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub AddAgentPayment(ByVal v_DT As System.Data.DataTable, ByVal v_dtPaymentDate As DateTime, ByVal v_dtCloseDate As Date)


    ''' <summary>
    ''' Reversal also takes an untyped table, so the same TableName requirement applies, plus a
    ''' reversal date.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub RevAgentPayment(ByVal v_DT As System.Data.DataTable, ByVal v_dtRevDate As DateTime)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentPaymentTran(ByVal v_sAgentCode As String, ByVal v_dtCloseDate As Date) As dsAgent.AgentPaymentTrnDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgentTrailereHst(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDAte As Date) As dsAgent.v_AgentTrailerHstDataTable

    ''' <summary>
    ''' Filters master agent history by close date and by an agent and sub-agent code pair.
    ''' UpdateMasterAgentHst accepts the same table type.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetMasterAgentHst(ByVal v_dtCloseDate As Date, ByVal v_sAgentCode As String, ByVal v_sSubAgentCode As String) As dsAgent.MasterAgentHstDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateMasterAgentHst(ByVal v_DT As dsAgent.MasterAgentHstDataTable)


    ''' <summary>
    ''' Returns nothing, so the caller gets no record of what was created. Failures reach the caller
    ''' only as faults.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub CreateAgentPair(ByVal v_stDate As Date, ByVal v_sAgentComCat As String)

    ''' <summary>
    ''' Takes no input, so its scope is fixed on the service side. Any failure reaches the caller as
    ''' a fault.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub CreateAvailCommChart()

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAgencybyAgencyCode(ByVal v_sAgencyCode As String) As dsAgent.AgencySdfDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgencySdf(ByVal v_DT As dsAgent.AgencySdfDataTable)

    ''' <summary>
    ''' Another untyped table, so the TableName rule applies here too.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateAgentPmtReference(ByVal v_DT As DataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UpdateSubAgentTypeSdf(ByVal v_DT As dsAgent.SubAgentTypeSdfDataTable)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetSubAgentTypebySubAgentType(ByVal v_sSubAgentType As String) As dsAgent.SubAgentTypeSdfDataTable

#End Region

End Interface
