''' <summary>
''' Agent commission work: the month-end agent steps (agent pairs, account and override history, AUM
''' listing, trailer fees, the payment statements rolled forward) and the payments added, reversed and
''' referenced from AgentService. The work runs in the dsAgent procedures; each call takes its own
''' adapter and connection. Agent, fund and account filters take "%%" for all.
''' </summary>
Public Class ClassAgent

    ''' <summary>
    ''' Recalculates the agent history of one closing date, the steps chosen by the flags, in the
    ''' month-end order. The period starts after the closing date before v_dtValDate (1 Jan 1900 when
    ''' there is none). Override needs the agent pairs of the date: the missing ones are added first.
    ''' </summary>
    Public Sub GenerateAgentAccountHst(ByVal v_dtValDate As Date, ByVal v_sAgent As String, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_bAgentAcc As Boolean, ByVal v_bAgentOvr As Boolean, ByVal v_bAgentAUM As Boolean, ByVal v_bAgentTrailer As Boolean, ByVal v_bAgentPmt As Boolean)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        Dim dtLastCloseDate As Date = daQueries.GetLastCloseDate(v_dtValDate).GetValueOrDefault(New Date(1900, 1, 1))

        If v_bAgentAcc Then
            GenerateAgentAccHstSub(v_dtValDate, dtLastCloseDate, v_sAgent, v_sFund, v_sAccount)
        End If
        If v_bAgentOvr Then
            CreateAgentPair(v_dtValDate, "%%")
            GenerateAgentOverrideHistory(v_dtValDate, dtLastCloseDate, v_sAgent)
        End If
        If v_bAgentAUM Then
            GenerateAgentAUMListing(v_dtValDate, dtLastCloseDate, v_sAgent, v_sFund, v_sAccount)
        End If
        If v_bAgentTrailer Then
            GenerateAgentTrailerHst(v_dtValDate, dtLastCloseDate, v_sAgent, v_sFund, v_sAccount)
        End If
        If v_bAgentPmt Then
            RollAgentPayment(v_dtValDate, dtLastCloseDate, v_sAgent)
        End If
    End Sub

    ''' <summary>
    ''' Pairs every agent of the commission category with its master agent at the date, at the override
    ''' rate CommRelationshipSdf gives their ranks. Pairs already recorded for the date are kept.
    ''' </summary>
    Public Sub CreateAgentPair(ByVal v_dtDate As Date, ByVal v_sAgentComCat As String)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        daQueries.CreateAgentPair(v_dtDate, v_sAgentComCat, UserID())
    End Sub

    ''' <summary>
    ''' Rebuilds the agents' account history of the closing date: each transaction after the last
    ''' closing date, up to this one, with its commission.
    ''' </summary>
    Public Sub GenerateAgentAccHstSub(ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByVal v_sAgent As String, Optional ByVal v_sFund As String = "%%", Optional ByVal v_sAccount As String = "%%")
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        daQueries.GenerateAgentAccHst(v_dtCloseDate, v_dtLastCloseDate, v_sAgent, v_sFund, v_sAccount)
    End Sub

    ''' <summary>
    ''' Rebuilds the master agents' overrides of the closing date from the pairs of that date and the
    ''' sub-agents' account history.
    ''' </summary>
    Public Sub GenerateAgentOverrideHistory(ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByVal v_sAgent As String)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        daQueries.GenerateAgentOverrideHst(v_dtCloseDate, v_dtLastCloseDate, v_sAgent)
    End Sub

    ''' <summary>
    ''' Rebuilds the AUM listing of the closing date: units held under each agent, account and fund,
    ''' valued at the fund's last price.
    ''' </summary>
    Public Sub GenerateAgentAUMListing(ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByVal v_sAgent As String, ByVal v_sFund As String, ByVal v_sAccount As String)
        Dim daAUM As New dsAgentTableAdapters.sp_GenerateAgentAUMTableAdapter
        daAUM.Connection = GetConnection()
        daAUM.GenerateAgentAUM(v_dtCloseDate, v_dtLastCloseDate, v_sAgent, v_sFund, v_sAccount)
    End Sub

    ''' <summary>
    ''' Rebuilds the trailer fees of the closing date on the AUM listing of that date, so the listing
    ''' is generated first.
    ''' </summary>
    Public Sub GenerateAgentTrailerHst(ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByVal v_sAgent As String, ByVal v_sFund As String, ByVal v_sAccount As String)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        daQueries.GenerateAgentTrailerHst(v_dtCloseDate, v_dtLastCloseDate, v_sAgent, v_sFund, v_sAccount)
    End Sub

    ''' <summary>
    ''' Opens each agent's payment statement of the closing date: the last statement's balance brought
    ''' forward plus the commission, override and trailer of the period.
    ''' </summary>
    Public Sub RollAgentPayment(ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByVal v_sAgent As String)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        daQueries.RollAgentPayment(v_dtCloseDate, v_dtLastCloseDate, v_sAgent, UserID())
    End Sub

    ''' <summary>
    ''' Records one payment per row (qAgentCode, Amount paid, PaymentRef) on the agent's statement of the
    ''' closing date. A payment lowers the balance owed, so it is stored as a negative amount.
    ''' </summary>
    Public Sub AddAgentPayment(ByVal v_DT As DataTable, ByVal v_dtPaymentDate As Date, ByVal v_dtCloseDate As Date)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        For Each dr As DataRow In v_DT.Rows
            If dr.RowState <> DataRowState.Deleted Then
                daQueries.AddAgentPayment(dr("qAgentCode"), v_dtCloseDate, v_dtPaymentDate, -CDec(dr("Amount")), PaymentRef(dr), UserID())
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reverses the payment of each row (qPaymentID) on its own statement, which gets back the balance it
    ''' had before the payment. A payment already reversed is left alone.
    ''' </summary>
    Public Sub RevAgentPayment(ByVal v_DT As DataTable, ByVal v_dtRevDate As Date)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        For Each dr As DataRow In v_DT.Rows
            If dr.RowState <> DataRowState.Deleted Then
                daQueries.RevAgentPayment(dr("qPaymentID"), v_dtRevDate, UserID())
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the payment reference of each row's payment (qPaymentID, PaymentRef).
    ''' </summary>
    Public Sub UpdateAgentPmtReference(ByVal v_DT As DataTable)
        Dim daQueries As New dsAgentTableAdapters.QueriesTableAdapter
        daQueries.Connection = GetConnection()
        For Each dr As DataRow In v_DT.Rows
            If dr.RowState <> DataRowState.Deleted Then
                daQueries.UpdateAgentPmtReference(PaymentRef(dr), UserID(), dr("qPaymentID"))
            End If
        Next
    End Sub

    Private Shared Function PaymentRef(ByVal dr As DataRow) As String
        If dr.Table.Columns.Contains("PaymentRef") AndAlso Not IsDBNull(dr("PaymentRef")) Then
            Return dr("PaymentRef").ToString
        End If
        Return ""
    End Function

    ' The caller's user ID, as ClassAudit.AuditLog takes it.
    Private Shared Function UserID() As String
        If ServiceSecurityContext.Current IsNot Nothing Then
            Return ServiceSecurityContext.Current.PrimaryIdentity.Name
        End If
        Return "FENDAREN"
    End Function

End Class
