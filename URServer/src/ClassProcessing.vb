' Turns approved unit orders, fund switches and unit transfers into UnitTrn rows, and drives the
' start-of-day, end-of-day and month-end scripts that run those batches in turn. Each batch reads
' its rows with status "A", works out prices and units, builds transaction rows through the
' Assign*RowData helpers, saves them, marks the source row "U", and then calls
' AccountbyFundProcessing for every new row. For funds whose RedeemMethod is "1", redemptions,
' switch-outs and transfer-outs are split across existing holding lots, and RebalancingRedemption
' then spreads gross and fee amounts over the split rows. SODEODExecution and MonthEndExecution
' each run one named script per call inside a serializable transaction and advance a stored
' sequence number. Results are reported by appending "ID - message" entries, separated by ";", to
' a ByRef string.
Imports System.ServiceModel
Imports System.Transactions

''' <summary>
''' Declares no fields. Every method opens its own table adapters on FendarenCommon.GetConnection()
''' and reads shared globals such as g_dtBizDate, g_CompanyID, g_iSequence and g_dtSysNow.
''' </summary>
Public Class ClassProcessing

#Region "Unit Order Batch Processing"
    ''' <summary>
    ''' Unit Order Batch Processing
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UnitOrderProcessing(Optional ByVal v_dtValueDate As Date = Nothing, Optional ByVal v_sFundCode As String = "%%", Optional ByRef r_sErrMsg As String = "")
        ' Used only to fetch the total units held when an order is flagged as a full redemption.
        Dim daAcc As New URServer.dsAccountTableAdapters.AccountByFundHstTableAdapter
        daAcc.Connection = FendarenCommon.GetConnection()
        Dim daUnitOrder As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter
        daUnitOrder.Connection = FendarenCommon.GetConnection()
        Dim daUnitTrn As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
        daUnitTrn.Connection = FendarenCommon.GetConnection()
        Dim dsUnitOrder As New dsTransaction.UnitOrderDataTable
        Dim dtUnitTrn As New dsTransaction.UnitTrnDataTable
        Dim oCTran As New ClassTransaction
        Dim sErrMsg As String = ""

        ' A value date left at Nothing picks approved orders through the LessEqualValDate query
        ' keyed on g_dtBizDate(0). A given date picks approved orders with that value date. Both
        ' queries take the fund filter, which defaults to "%%".
        If v_dtValueDate = Nothing Then
            dsUnitOrder = daUnitOrder.GetDataByStatusNFundNLessEqualValDate("A", v_sFundCode, g_dtBizDate(0))
        Else
            dsUnitOrder = daUnitOrder.GetDataByStatusNValueDateNFundCode("A", v_dtValueDate, v_sFundCode)
        End If
        Dim rowUpdated As Integer = dsUnitOrder.Count

        For i = 0 To dsUnitOrder.Rows.Count - 1
            Dim bFIFO As Boolean
            ' The redemption method is read per order because one batch can span several funds.
            ' Only a RedeemMethod of "1" turns on lot-by-lot (FIFO) splitting.
            If GetDesc("RedeemMethod", "FundSdf", "qFundCode", dsUnitOrder(i).qFundCode) = "1" Then
                bFIFO = True
            Else
                bFIFO = False
            End If
            ' For a full redemption, OrderUnits is overwritten with the negated holding as at the
            ' value date. For example, a holding of 1250.5 gives -1250.5. The FIFO branch below
            ' takes Abs of this value, and the non-FIFO path copies it straight into TranUnits.
            If dsUnitOrder(i).qTrnCode = "UR" And dsUnitOrder(i).FullRedemption = True Then
                dsUnitOrder(i).OrderUnits = -1 * daAcc.GetTotalUnitsByFundAgentAccDate(dsUnitOrder(i).qFundCode, dsUnitOrder(i).qAccountCode, dsUnitOrder(i).qAgentCode, dsUnitOrder(i).ValueDate)
            End If
            ' Only FIFO redemptions are split across lots. Purchases, and redemptions in non-FIFO
            ' funds, drop to the single-row Else branch.
            If bFIFO = True And dsUnitOrder(i).qTrnCode = "UR" Then
                Dim iInc As Integer = 0
                ' The GetDesc result is converted implicitly to Integer and sets the decimal
                ' places used for every unit rounding in this branch.
                Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundCode", dsUnitOrder(i).qFundCode)
                Dim daAcct As New URServer.dsAccountTableAdapters.AccountByFundHstTableAdapter
                daAcct.Connection = FendarenCommon.GetConnection()
                Dim dtAcct As New dsAccount.AccountByFundHstDataTable
                ' Each returned row is one holding lot whose qMasterID has the form
                ' "yyyyMMdd~TranID". Lots are consumed in the order the adapter returns them.
                dtAcct = daAcct.GetHoldingByFundAccountAgent(dsUnitOrder(i).qFundCode, dsUnitOrder(i).qAccountCode, dsUnitOrder(i).qAgentCode)
                If dtAcct.Rows.Count > 0 Then
                    Dim ToUnit As Double = 0
                    ' The number of units to redeem comes from the order. If OrderUnits is 0, it
                    ' is NetProceed divided by the order price, or by the looked-up "UR" price
                    ' when no order price was given. For example, NetProceed 1000 at a price of
                    ' 2.5 with rounding 2 gives 400.00 units.
                    If dsUnitOrder(i).OrderUnits = 0 Then
                        If dsUnitOrder(i).OrderPrice = 0 Then
                            ToUnit = Math.Round(Math.Abs(dsUnitOrder(i).NetProceed / GetPrice("UR", dsUnitOrder(i).qFundCode, dsUnitOrder(i).ValueDate, False, , True, sErrMsg)), iUnitRounding)
                        Else
                            ToUnit = Math.Round(Math.Abs(dsUnitOrder(i).NetProceed / dsUnitOrder(i).OrderPrice), iUnitRounding)
                        End If
                    Else
                        ToUnit = Math.Round(Math.Abs(dsUnitOrder(i).OrderUnits), iUnitRounding)
                    End If
                    ' A fresh table per order, so the rebalancing and saving below only touch this
                    ' order's rows.
                    dtUnitTrn = New dsTransaction.UnitTrnDataTable
                    ' Lots are consumed until the remainder fits in one lot. For example, with
                    ' ToUnit 150 and lots of 100 and 80: the first lot yields a -100 row and
                    ' leaves 50, and the second yields a -50 row and keeps 30 units.
                    For j = 0 To dtAcct.Rows.Count - 1
                        Dim DRUnitTrn As dsTransaction.UnitTrnRow
                        ' The remaining units fit inside this lot, so the lot is only partly
                        ' reduced and the loop ends.
                        If ToUnit - dtAcct(j).Units <= 0 Then
                            DRUnitTrn = oCTran.InitTranDR(dtUnitTrn)
                            sErrMsg = ""
                            ' Passing ToUnit makes AssignUnitOrderRowData set TranUnits to -ToUnit
                            ' instead of using the order's own units.
                            AssignUnitOrderRowData(DRUnitTrn, dsUnitOrder(i), bFIFO, ToUnit, sErrMsg)
                            If sErrMsg <> "" Then
                                If r_sErrMsg = "" Then
                                    r_sErrMsg = dsUnitOrder(i).qOrderID & " - " & sErrMsg
                                Else
                                    r_sErrMsg = r_sErrMsg & ";" & dsUnitOrder(i).qOrderID & " - " & sErrMsg
                                End If
                                ' On a pricing error the order is abandoned: no transaction rows
                                ' are saved and the order row is not updated in this path.
                                GoTo NextOrder
                            Else
                                ' Element 1 of the lot's master ID is the transaction ID that
                                ' created the lot. It becomes the redemption row's event ID,
                                ' linking the redemption to that lot.
                                Dim MasterIDList() As String = Split(dtAcct(j).qMasterID, "~")
                                DRUnitTrn.qEventID = MasterIDList(1)
                                DRUnitTrn.qMasterID = dtAcct(j).qMasterID
                                DRUnitTrn.RollCost = True
                                ' The value must be scaled before Units is overwritten, because
                                ' the scaling divides by the old unit count. For example, a lot of
                                ' 80 units worth 200.00 with 50 redeemed keeps 200 / 80 * 30 =
                                ' 75.00.
                                dtAcct(j).Value = Math.Round(dtAcct(j).Value / dtAcct(j).Units * (dtAcct(j).Units - ToUnit), 2)
                                dtAcct(j).Units = Math.Round(dtAcct(j).Units - ToUnit, iUnitRounding)
                                oCTran.AddTran(dtUnitTrn, DRUnitTrn)
                                ' Each lot change is written at once, before the order's
                                ' transaction rows are saved.
                                daAcct.Update(dtAcct(j))
                            End If
                            ' iInc records how many lots were used. It is passed to
                            ' RebalancingRedemption.
                            iInc = j + 1
                            Exit For
                        Else
                            ' The lot is smaller than the remainder, so it is emptied in full and
                            ' the rest carries on to the next lot.
                            DRUnitTrn = oCTran.InitTranDR(dtUnitTrn)
                            sErrMsg = ""
                            AssignUnitOrderRowData(DRUnitTrn, dsUnitOrder(i), bFIFO, Math.Round(dtAcct(j).Units, iUnitRounding), sErrMsg)
                            If sErrMsg <> "" Then
                                If r_sErrMsg = "" Then
                                    r_sErrMsg = dsUnitOrder(i).qOrderID & " - " & sErrMsg
                                Else
                                    r_sErrMsg = r_sErrMsg & ";" & dsUnitOrder(i).qOrderID & " - " & sErrMsg
                                End If
                                GoTo NextOrder
                            Else
                                Dim MasterIDList() As String = Split(dtAcct(j).qMasterID, "~")
                                DRUnitTrn.qEventID = MasterIDList(1)
                                DRUnitTrn.qMasterID = dtAcct(j).qMasterID
                                DRUnitTrn.RollCost = True
                                ' The remainder is reduced before the lot is zeroed, because it
                                ' needs the lot's old unit count.
                                ToUnit = Math.Round(ToUnit - dtAcct(j).Units, iUnitRounding)
                                dtAcct(j).Units = 0
                                dtAcct(j).Value = 0
                                oCTran.AddTran(dtUnitTrn, DRUnitTrn)
                                daAcct.Update(dtAcct(j))
                            End If
                        End If
                    Next
                    'Rebalancing for Gross/Net Value and the fees
                    RebalancingRedemption(dtUnitTrn, iInc, dtUnitTrn(0).GrossProceed, dtUnitTrn(0).UPFrCharAmt, dtUnitTrn(0).BankChargesAmt, dtUnitTrn(0).CpgUpFrAmt, dtUnitTrn(0).UpfrontRebate, dtUnitTrn(0).ServiceFee, dtUnitTrn(0).GSTAmount, -CDbl(dtUnitTrn.Compute("SUM(TranUnits)", "")))
                    daUnitTrn.Update(dtUnitTrn)
                    ' The whole order table is saved, not just row i, so changes to any other
                    ' order rows made so far in this batch are written too.
                    daUnitOrder.Update(dsUnitOrder)
                    ' Each split row is passed separately because each carries its own lot master
                    ' ID.
                    For v = 0 To dtUnitTrn.Rows.Count - 1
                        'Perf Fees On Other Redemption and Forward Fair Value Reset
                        oCTran.RedemptionPerfFeeEqual(dtUnitTrn(v).AccDate, dtUnitTrn(v).AccDate, dtUnitTrn(v).qFundCode, dtUnitTrn(v).qMasterID, dtUnitTrn(v).qTranID)
                    Next
                    ' The last argument 1 is passed as the roll-cost option to the account-by-fund
                    ' procedure for the row's fund, account, agent and master ID.
                    For m = 0 To dtUnitTrn.Rows.Count - 1
                        'Update Account By Fund
                        AccountbyFundProcessing(dtUnitTrn(m).AccDate, dtUnitTrn(m).qFundCode, dtUnitTrn(m).qAccountCode, dtUnitTrn(m).qAgentCode, dtUnitTrn(m).qMasterID, 1)
                    Next
                    If r_sErrMsg = "" Then
                        r_sErrMsg = dsUnitOrder(i).qOrderID & " - Processed!"
                    Else
                        r_sErrMsg = r_sErrMsg & ";" & dsUnitOrder(i).qOrderID & " - Processed!"
                    End If
                Else
                    ' No lots were found for the fund, account and agent, so no redemption rows
                    ' are built and the order stays unsaved.
                    If r_sErrMsg = "" Then
                        r_sErrMsg = dsUnitOrder(i).qOrderID & " - Cannot find transaction for redemption : " & dsUnitOrder(i).qFundCode & "-" & dsUnitOrder(i).qAccountCode & "-" & dsUnitOrder(i).qAgentCode
                    Else
                        r_sErrMsg = r_sErrMsg & ";" & dsUnitOrder(i).qOrderID & " - Cannot find transaction for redemption : " & dsUnitOrder(i).qFundCode & "-" & dsUnitOrder(i).qAccountCode & "-" & dsUnitOrder(i).qAgentCode
                    End If
                End If

            Else
                ' A single-row path for purchases and for redemptions in non-FIFO funds. The 0
                ' passed as the unit figure is not used by AssignUnitOrderRowData outside FIFO
                ' redemptions.
                dtUnitTrn = New dsTransaction.UnitTrnDataTable
                Dim DRUnitTrn As dsTransaction.UnitTrnRow = oCTran.InitTranDR(dtUnitTrn)
                sErrMsg = ""
                AssignUnitOrderRowData(DRUnitTrn, dsUnitOrder(i), bFIFO, 0, sErrMsg)
                If sErrMsg <> "" Then
                    If r_sErrMsg = "" Then
                        r_sErrMsg = dsUnitOrder(i).qOrderID & " - " & sErrMsg
                    Else
                        r_sErrMsg = r_sErrMsg & ";" & dsUnitOrder(i).qOrderID & " - " & sErrMsg
                    End If
                Else
                    oCTran.AddTran(dtUnitTrn, DRUnitTrn)
                    daUnitTrn.Update(dtUnitTrn)
                    ' Only this order's row is saved here, and it now carries status "U" from
                    ' AssignUnitOrderRowData.
                    daUnitOrder.Update(dsUnitOrder(i))
                    'Update Account By Fund Processing
                    For k = 0 To dtUnitTrn.Rows.Count - 1
                        AccountbyFundProcessing(dtUnitTrn(k).AccDate, dtUnitTrn(k).qFundCode, dtUnitTrn(k).qAccountCode, dtUnitTrn(k).qAgentCode, dtUnitTrn(k).qMasterID, 1)
                    Next
                    If r_sErrMsg = "" Then
                        r_sErrMsg = dsUnitOrder(i).qOrderID & " - Processed!"
                    Else
                        r_sErrMsg = r_sErrMsg & ";" & dsUnitOrder(i).qOrderID & " - Processed!"
                    End If
                End If

            End If
' The jump target for abandoned FIFO orders. Reaching it moves on to the next order.
NextOrder:
        Next
    End Sub

    ''' <summary>
    ''' Fills one UnitTrn row from an order and marks the order "U". v_sUnitRedemption is used only
    ''' for FIFO redemptions, where it replaces the order's units. A pricing failure sets sErrMsg
    ''' and returns before the order status changes, so callers must test sErrMsg before saving.
    ''' </summary>
    Private Sub AssignUnitOrderRowData(ByRef DRUnitTrn As dsTransaction.UnitTrnRow, ByRef DRUnitOrder As dsTransaction.UnitOrderRow, ByVal v_FIFO As Boolean, ByVal v_sUnitRedemption As Double, ByRef sErrMsg As String)
        Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundCode", DRUnitOrder.qFundCode)
        With DRUnitOrder
            ' Each call takes a new run number, so each split row gets its own transaction ID.
            DRUnitTrn.qTranID = FendarenRunNo(g_CompanyID, "UTP", .qTrnCode)
            DRUnitTrn.AccDate = .TradeDate
            DRUnitTrn.ValueDate = .ValueDate
            DRUnitTrn.RevDate = "1-Jan-1900"
            DRUnitTrn.PayDate = .ActSettleDate
            DRUnitTrn.BankChargesAmt = .BankChargesAmt
            DRUnitTrn.BaseCommAmt = .BaseCommAmt
            DRUnitTrn.BaseCommRate = .BaseCommRate
            DRUnitTrn.CommAdj = .CommAdj
            DRUnitTrn.qSettleID = ""
            DRUnitTrn.qAccountCode = .qAccountCode
            DRUnitTrn.qAgentCode = .qAgentCode
            ' A placeholder event ID. The FIFO redemption caller overwrites it with the lot's
            ' transaction ID.
            DRUnitTrn.qEventID = "ABC"
            DRUnitTrn.qFundCode = .qFundCode
            DRUnitTrn.qOrderID = .qOrderID
            DRUnitTrn.qTrnCode = .qTrnCode
            DRUnitTrn.qPlanCode = .qPlanCode
            DRUnitTrn.qCampaignCode = .qCampaignCode
            DRUnitTrn.qChargeCode = .qChargecode
            DRUnitTrn.CumUnits = 0
            DRUnitTrn.RevBy = "N/A"
            DRUnitTrn.ReversalFlag = 0
            DRUnitTrn.SettleFlag = 0
            DRUnitTrn.ServiceFee = 0
            DRUnitTrn.SettleReconKey = .SettleReconKey
            DRUnitTrn.UPFrCharAmt = .UPFrCharAmt
            DRUnitTrn.UPFrCharRate = .UPFrCharRate
            DRUnitTrn.GSTAmount = .GSTAmount
            DRUnitTrn.UpfrontRebate = .UpfrontRebate
            DRUnitTrn.CpgCommAmt = .CpgCommAmt
            DRUnitTrn.CpgUpFrAmt = .CpgUpFrAmt
            ' A non-zero order price is used as given, and the order's stored NetProceed and
            ' GrossProceed are copied without being recalculated.
            If .OrderPrice <> 0 Then
                DRUnitTrn.TranrPrice = .OrderPrice
                ' For FIFO redemptions the units come from the lot share and are stored negative.
                ' For example, a share of 50 gives -50.
                If .qTrnCode = "UR" And (v_FIFO = True) Then
                    DRUnitTrn.TranUnits = Math.Round(v_sUnitRedemption * -1, iUnitRounding)
                Else
                    DRUnitTrn.TranUnits = Math.Round(.OrderUnits, iUnitRounding)
                End If
                DRUnitTrn.NetProceed = .NetProceed
                DRUnitTrn.GrossProceed = .GrossProceed

                ' Only purchases carry a cost. UpfrontInCost stored as "0" or "False" keeps cost
                ' at NetProceed. Any other value adds the upfront charge, the campaign upfront
                ' amount and the rebate on top.
                If .qTrnCode = "UP" Then
                    If (GetDesc("UpfrontInCost", "FundSdf", "qFundCode", DRUnitTrn.qFundCode) = "0" Or GetDesc("UpfrontInCost", "FundSdf", "qFundCode", DRUnitTrn.qFundCode) = "False") Then
                        DRUnitTrn.TransCost = DRUnitTrn.NetProceed
                    Else
                        DRUnitTrn.TransCost = DRUnitTrn.NetProceed + DRUnitTrn.UPFrCharAmt + DRUnitTrn.CpgUpFrAmt + DRUnitTrn.UpfrontRebate
                    End If
                    ' A FIFO purchase starts a new lot keyed "yyyyMMdd~TranID" from the trade
                    ' date. Later FIFO redemptions split this key to recover the TranID. Non-FIFO
                    ' rows share one agent~account~fund key.
                    If v_FIFO = True Then
                        DRUnitTrn.qMasterID = Format(DRUnitTrn.AccDate, "yyyyMMdd") & "~" & DRUnitTrn.qTranID
                    Else
                        DRUnitTrn.qMasterID = DRUnitTrn.qAgentCode & "~" & DRUnitTrn.qAccountCode & "~" & DRUnitTrn.qFundCode
                    End If

                Else
                    ' Non-purchase rows get zero cost. FIFO redemption rows get their master ID
                    ' from the lot in the caller, so it is set here only for non-FIFO rows.
                    If v_FIFO = True Then
                        DRUnitTrn.TransCost = 0
                    Else
                        DRUnitTrn.TransCost = 0
                        DRUnitTrn.qMasterID = DRUnitTrn.qAgentCode & "~" & DRUnitTrn.qAccountCode & "~" & DRUnitTrn.qFundCode
                    End If

                End If
            Else
                ' No order price, so the price is looked up for this transaction code and value
                ' date in error-message mode (no exception). A failure leaves the row half-filled
                ' and returns at once.
                DRUnitTrn.TranrPrice = GetPrice(.qTrnCode, .qFundCode, .ValueDate, False, , True, sErrMsg)
                If sErrMsg <> "" Then
                    Exit Sub
                End If
                ' An amount-based order. Units are NetProceed divided by the price, unless FIFO
                ' supplies them. For example, 1000 / 2.5 = 400 units before rounding.
                If .OrderUnits = 0 And .NetProceed <> 0 Then
                    DRUnitTrn.NetProceed = .NetProceed
                    If .qTrnCode = "UR" And (v_FIFO = True) Then
                        DRUnitTrn.TranUnits = Math.Round(v_sUnitRedemption * -1, iUnitRounding)
                    Else
                        DRUnitTrn.TranUnits = Math.Round(.NetProceed / DRUnitTrn.TranrPrice, iUnitRounding)
                    End If
                    DRUnitTrn.GrossProceed = .GrossProceed
                ' A unit-based order. Gross is units times price rounded to cents. When both or
                ' neither of units and amount are given, units and proceeds are not assigned here.
                ElseIf .OrderUnits <> 0 And .NetProceed = 0 Then
                    If .qTrnCode = "UR" And (v_FIFO = True) Then
                        DRUnitTrn.TranUnits = Math.Round(v_sUnitRedemption * -1, iUnitRounding)
                    Else
                        DRUnitTrn.TranUnits = Math.Round(.OrderUnits, iUnitRounding)
                    End If
                    DRUnitTrn.GrossProceed = Math.Round(.OrderUnits * DRUnitTrn.TranrPrice, 2)
                    ' The upfront charge is derived only when a rate exists and no charge or
                    ' rebate was keyed. For example, gross 1200.00 at rate 0.05 gives 60.00.
                    If .UPFrCharRate <> 0 And (.UPFrCharAmt = 0 And .UpfrontRebate = 0) Then
                        DRUnitTrn.UPFrCharAmt = Math.Abs(Math.Round(DRUnitTrn.GrossProceed * .UPFrCharRate, 2, MidpointRounding.AwayFromZero))
                    End If
                    ' Redemption fees are added to gross, while purchase fees are taken off. For
                    ' example, a purchase with gross 1200.00 and charge 60.00, and no other fees,
                    ' nets 1140.00.
                    If .qTrnCode = "UR" Then
                        DRUnitTrn.NetProceed = DRUnitTrn.GrossProceed + DRUnitTrn.UPFrCharAmt + DRUnitTrn.BankChargesAmt + DRUnitTrn.UpfrontRebate + DRUnitTrn.CpgUpFrAmt + DRUnitTrn.ServiceFee
                    Else
                        DRUnitTrn.NetProceed = DRUnitTrn.GrossProceed - DRUnitTrn.UPFrCharAmt - DRUnitTrn.BankChargesAmt - DRUnitTrn.UpfrontRebate - DRUnitTrn.CpgUpFrAmt - DRUnitTrn.ServiceFee
                    End If
                End If
                ' The same cost and master-ID rules as the priced branch above, applied after the
                ' computed proceeds.
                If .qTrnCode = "UP" Then
                    If (GetDesc("UpfrontInCost", "FundSdf", "qFundCode", DRUnitTrn.qFundCode) = "0" Or GetDesc("UpfrontInCost", "FundSdf", "qFundCode", DRUnitTrn.qFundCode) = "False") Then
                        DRUnitTrn.TransCost = DRUnitTrn.NetProceed
                    Else
                        DRUnitTrn.TransCost = DRUnitTrn.NetProceed + DRUnitTrn.UPFrCharAmt + DRUnitTrn.CpgUpFrAmt + DRUnitTrn.UpfrontRebate
                    End If
                    If v_FIFO = True Then
                        DRUnitTrn.qMasterID = Format(DRUnitTrn.AccDate, "yyyyMMdd") & "~" & DRUnitTrn.qTranID
                    Else
                        DRUnitTrn.qMasterID = DRUnitTrn.qAgentCode & "~" & DRUnitTrn.qAccountCode & "~" & DRUnitTrn.qFundCode
                    End If
                Else
                    If v_FIFO = True Then
                        DRUnitTrn.TransCost = 0
                    Else
                        DRUnitTrn.TransCost = 0
                        DRUnitTrn.qMasterID = DRUnitTrn.qAgentCode & "~" & DRUnitTrn.qAccountCode & "~" & DRUnitTrn.qFundCode
                    End If

                End If
            End If

            DRUnitTrn.ThirdPartyRefId = .ThirdPartyRefId
            DRUnitTrn.EPFTransactionCode = .EPFTransactionCode
            DRUnitTrn.ReleaseControl = .ReleaseControl
            DRUnitTrn.BankAccountNo = .BankAccountNo
            DRUnitTrn.Remarks = .Remarks
            ' The user name comes from the WCF security context, so this needs to run inside a
            ' service call that has one.
            DRUnitTrn.LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
            DRUnitTrn.LastKeyInDate = g_dtSysNow
            ' Marking the order "U" here means the caller's later save records it as processed.
            .Status = "U"
        End With
    End Sub

    ''' <summary>
    ''' Returns True when any order with status "N" has a value date in the range g_dtBizDate(0) to
    ''' g_dtBizDate(-1). EodBatchProcessing uses this to refuse to run while such orders are
    ''' waiting.
    ''' </summary>
    Private Function CheckUnprocessOrder() As Boolean
        Dim daUnitOrder As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter
        daUnitOrder.Connection = FendarenCommon.GetConnection()
        Dim dsUnitOrder As New dsTransaction.UnitOrderDataTable
        dsUnitOrder = daUnitOrder.GetDataByStatusNValueDateRange("N", g_dtBizDate(0), g_dtBizDate(-1))
        If dsUnitOrder.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "Switch Pad Batch Processing"
    ''' <summary>
    ''' Switch Pad Batch Processing
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SwitchPadProcessing(ByRef r_sErrMsg As String, Optional ByVal v_dtAccDate As Date = Nothing, Optional ByVal v_sFundCode As String = "%%") As Boolean
        ' The as-of date limits which legs are due and which prices are fetched.
        Dim dtAsOf As Date = g_dtBizDate(0)
        Dim daSwitchPad As New URServer.dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        daSwitchPad.Connection = FendarenCommon.GetConnection()
        Dim dsSwitchPad As New dsTransaction.SwitchPadWrkDataTable

        Dim daAcc As New URServer.dsAccountTableAdapters.AccountByFundHstTableAdapter
        daAcc.Connection = FendarenCommon.GetConnection()

        ' Without a date, approved switches are picked by the GetDataBy2AccDate2Status query
        ' against the as-of date. With a date, the query uses that date and the fund filter.
        If v_dtAccDate = Nothing Then
            dsSwitchPad = daSwitchPad.GetDataBy2AccDate2Status("A", dtAsOf)
        Else
            dsSwitchPad = daSwitchPad.GetDataByStatusNAccDateNFund("A", v_dtAccDate, v_sFundCode)

        End If
        ' Each switch has two legs: switch-in ("SI") to qFundTo and switch-out ("SO") from
        ' qFundFrom. Each leg has its own status, dates and FIFO setting.
        For Each DRSwitchPad As dsTransaction.SwitchPadWrkRow In dsSwitchPad
            ' A new adapter and table per switch, so each switch's rows are saved and then
            ' post-processed on their own.
            Dim daUnitTrn As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
            daUnitTrn.Connection = FendarenCommon.GetConnection()
            Dim dtUnitTrn As New dsTransaction.UnitTrnDataTable
            Dim dUnitTo, dPriceTo, dUnitFrom, dPriceFrom, dValue As Double
            Dim sErrMsg As String = ""
            Dim bFIFOFrom As Boolean
            Dim bFIFOTo As Boolean
            ' The two funds can use different redemption methods. Only the switch-out leg splits
            ' lots; the switch-in leg's flag only chooses its master-ID form.
            If GetDesc("RedeemMethod", "FundSdf", "qFundCode", DRSwitchPad.qFundFrom) = "1" Then
                bFIFOFrom = True
            Else
                bFIFOFrom = False
            End If
            If GetDesc("RedeemMethod", "FundSdf", "qFundCode", DRSwitchPad.qFundTo) = "1" Then
                bFIFOTo = True
            Else
                bFIFOTo = False
            End If
            ' A full switch replaces UnitFrom with the total holding in the source fund as at the
            ' value date.
            If DRSwitchPad.FullSwitch Then
                DRSwitchPad.UnitFrom = daAcc.GetTotalUnitsByFundAgentAccDate(DRSwitchPad.qFundFrom, DRSwitchPad.qAccountCode, DRSwitchPad.qAgentCode, DRSwitchPad.ValueDate)
            End If

            dUnitFrom = DRSwitchPad.UnitFrom
            dUnitTo = DRSwitchPad.UnitTo
            dValue = DRSwitchPad.ValueFrom
            ' A price is fetched only for a leg whose value date has arrived. Otherwise it stays
            ' 0. GetPrice errors land in sErrMsg, and a later lookup overwrites an earlier one.
            If DRSwitchPad.ValueDate <= dtAsOf Then
                dPriceFrom = Me.GetPrice("SO", DRSwitchPad.qFundFrom, DRSwitchPad.ValueDate, , , True, sErrMsg)
            End If
            If DRSwitchPad.ValueDateTo <= dtAsOf Then
                dPriceTo = Me.GetPrice("SI", DRSwitchPad.qFundTo, DRSwitchPad.ValueDateTo, , , True, sErrMsg)
            End If

            ' Fills in whichever of units-from, units-to and value were not keyed, using the two
            ' prices. See GetSwitchTrnValue.
            GetSwitchTrnValue(dUnitFrom, dUnitTo, dValue, dPriceTo, dPriceFrom)

            ' The switch-in leg is built only while its status still contains "A" and its trade
            ' date has arrived. It is then marked "U" so a later run does not build it again.
            If DRSwitchPad.statusTo.Contains("A") Then
                If DRSwitchPad.AccDateTo <= dtAsOf Then
                    ' A price error skips the whole switch before anything is saved for it.
                    If sErrMsg <> "" Then
                        If r_sErrMsg = "" Then
                            r_sErrMsg = DRSwitchPad.qSwitchID & " - " & sErrMsg
                        Else
                            r_sErrMsg = r_sErrMsg & ";" & DRSwitchPad.qSwitchID & " - " & sErrMsg
                        End If
                        Continue For
                    Else
                        AssignFundSwitchRowData(dtUnitTrn, DRSwitchPad, dPriceTo, dPriceFrom, dUnitTo, dUnitFrom, dValue, "SI", bFIFOTo, 0)
                        DRSwitchPad.statusTo = "U"
                    End If
                End If
            End If

            ' The switch-out leg follows the same due-date and status test. It is built after the
            ' switch-in row, so in the table the SI row comes first.
            If DRSwitchPad.status.Contains("A") Then
                If DRSwitchPad.AccDate <= dtAsOf Then
                    If sErrMsg <> "" Then
                        If r_sErrMsg = "" Then
                            r_sErrMsg = DRSwitchPad.qSwitchID & " - " & sErrMsg
                        Else
                            r_sErrMsg = r_sErrMsg & ";" & DRSwitchPad.qSwitchID & " - " & sErrMsg
                        End If
                        Continue For
                    Else
                        ' A non-FIFO source fund gets a single switch-out row for all of
                        ' dUnitFrom.
                        If bFIFOFrom = False Then
                            AssignFundSwitchRowData(dtUnitTrn, DRSwitchPad, dPriceTo, dPriceFrom, dUnitTo, dUnitFrom, dValue, "SO", bFIFOFrom, 0)
                        Else
                            Dim iInc As Integer = 0
                            Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundCode", DRSwitchPad.qFundFrom)
                            Dim daAcct As New URServer.dsAccountTableAdapters.AccountByFundHstTableAdapter
                            daAcct.Connection = FendarenCommon.GetConnection()
                            Dim dtAcct As New dsAccount.AccountByFundHstDataTable
                            dtAcct = daAcct.GetHoldingByFundAccountAgent(DRSwitchPad.qFundFrom, DRSwitchPad.qAccountCode, DRSwitchPad.qAgentCode)
                            If dtAcct.Rows.Count > 0 Then
                                ' The total to take out of lots, rounded to the source fund's unit
                                ' precision.
                                Dim ToUnit As Double = Math.Round(dUnitFrom, iUnitRounding)
                                For j = 0 To dtAcct.Rows.Count - 1
                                    ' The same lot consumption as in UnitOrderProcessing. The
                                    ' remainder fits in this lot, so the lot is reduced and the
                                    ' loop stops.
                                    If ToUnit - dtAcct(j).Units <= 0 Then
                                        AssignFundSwitchRowData(dtUnitTrn, DRSwitchPad, dPriceTo, dPriceFrom, dUnitTo, dUnitFrom, dValue, "SO", bFIFOFrom, ToUnit)
                                        ' AssignFundSwitchRowData appends its row, so the last
                                        ' index is the row just built.
                                        Dim iRow As Integer = dtUnitTrn.Rows.Count - 1
                                        Dim MasterIDList() As String = Split(dtAcct(j).qMasterID, "~")
                                        dtUnitTrn(iRow).qEventID = MasterIDList(1)
                                        dtUnitTrn(iRow).qMasterID = dtAcct(j).qMasterID
                                        dtUnitTrn(iRow).RollCost = True
                                        ' The value is scaled before units change, because it uses
                                        ' the lot's old unit count. For example, 80 units worth
                                        ' 200.00 less 50 gives 75.00.
                                        dtAcct(j).Value = Math.Round(dtAcct(j).Value / dtAcct(j).Units * (dtAcct(j).Units - ToUnit), 2)
                                        dtAcct(j).Units = Math.Round(dtAcct(j).Units - ToUnit, iUnitRounding)
                                        daAcct.Update(dtAcct(j))
                                        iInc = j + 1
                                        Exit For
                                    Else
                                        ' The lot is smaller than the remainder, so it is emptied
                                        ' and the rest moves on.
                                        AssignFundSwitchRowData(dtUnitTrn, DRSwitchPad, dPriceTo, dPriceFrom, dUnitTo, dUnitFrom, dValue, "SO", bFIFOFrom, dtAcct(j).Units)
                                        Dim iRow As Integer = dtUnitTrn.Rows.Count - 1
                                        Dim MasterIDList() As String = Split(dtAcct(j).qMasterID, "~")
                                        dtUnitTrn(iRow).qEventID = MasterIDList(1)
                                        dtUnitTrn(iRow).qMasterID = dtAcct(j).qMasterID
                                        dtUnitTrn(iRow).RollCost = True
                                        ToUnit = Math.Round(ToUnit - dtAcct(j).Units, iUnitRounding)
                                        dtAcct(j).Units = 0
                                        dtAcct(j).Value = 0
                                        daAcct.Update(dtAcct(j))
                                        iInc = j + 1
                                    End If
                                Next
                                ' iInc must point at the last switch-out row. With an SI row at
                                ' index 0, SO rows occupy 1..n and iInc already equals n. Without
                                ' one, they occupy 0..n-1, so it is reduced by one.
                                If dtUnitTrn(0).qTrnCode <> "SI" Then
                                    iInc = iInc - 1
                                End If
                                ' The gross total is the negated switch value, and the fee totals
                                ' are read from the last switch-out row. RebalancingRedemption
                                ' then shares them over all SO rows in proportion to units.
                                RebalancingRedemption(dtUnitTrn, iInc, -1 * dValue, dtUnitTrn(iInc).UPFrCharAmt, dtUnitTrn(iInc).BankChargesAmt, dtUnitTrn(iInc).CpgUpFrAmt, dtUnitTrn(iInc).UpfrontRebate, dtUnitTrn(iInc).ServiceFee, dtUnitTrn(iInc).GSTAmount, dUnitFrom)
                            Else
                                If r_sErrMsg = "" Then
                                    r_sErrMsg = DRSwitchPad.qSwitchID & " - Cannot find transaction to switch out : " & DRSwitchPad.qFundFrom & "-" & DRSwitchPad.qAccountCode & "-" & DRSwitchPad.qAgentCode
                                Else
                                    r_sErrMsg = r_sErrMsg & ";" & DRSwitchPad.qSwitchID & " - Cannot find transaction to switch out : " & DRSwitchPad.qFundFrom & "-" & DRSwitchPad.qAccountCode & "-" & DRSwitchPad.qAgentCode
                                End If
                            End If
                        End If
                        ' Set even when no lots were found, so the switch-out leg is not retried.
                        DRSwitchPad.status = "U"
                    End If
                End If
            End If

            ' Transaction rows and the switch status are saved together for each switch. A switch
            ' whose legs are not yet due still reaches this point and is reported as processed.
            daUnitTrn.Update(dtUnitTrn)
            daSwitchPad.Update(DRSwitchPad)

            ' Runs after saving, so the procedures see the new rows. Each row is passed with its
            ' own master ID and transaction ID.
            Dim oCTran As New ClassTransaction
            'Perf Fees On Other Redemption and Forward Fair Value Reset
            For j = 0 To dtUnitTrn.Rows.Count - 1
                oCTran.RedemptionPerfFeeEqual(dtUnitTrn(j).AccDate, dtUnitTrn(j).AccDate, dtUnitTrn(j).qFundCode, dtUnitTrn(j).qMasterID, dtUnitTrn(j).qTranID)
            Next
            For j = 0 To dtUnitTrn.Rows.Count - 1
                'Update Account By Fund
                AccountbyFundProcessing(dtUnitTrn(j).AccDate, dtUnitTrn(j).qFundCode, dtUnitTrn(j).qAccountCode, dtUnitTrn(j).qAgentCode, dtUnitTrn(j).qMasterID, 1)
            Next
            If r_sErrMsg = "" Then
                r_sErrMsg = DRSwitchPad.qSwitchID & " - Processed!"
            Else
                r_sErrMsg = r_sErrMsg & ";" & DRSwitchPad.qSwitchID & " - Processed!"
            End If
        Next

        ' Always returns True. Failures are reported only through r_sErrMsg or thrown exceptions.
        Return True

    End Function

    ''' <summary>
    ''' Builds one UnitTrn row for a switch leg and appends it through AddTran. "SI" uses the
    ''' destination fund, price, dates and units. Any other code builds an "SO" row on the source
    ''' fund. For FIFO switch-outs, v_sUnitRedemption gives the lot share.
    ''' </summary>
    Private Sub AssignFundSwitchRowData(ByRef DTUnitTrn As dsTransaction.UnitTrnDataTable, ByRef DRSwitchPad As dsTransaction.SwitchPadWrkRow, ByVal dPriceTo As Double, ByVal dPriceFrom As Double, ByVal dUnitTo As Double, ByVal dUnitFrom As Double, ByVal dValue As Double, ByVal dTrnCode As String, ByVal v_FIFO As Boolean, ByVal v_sUnitRedemption As Double)
        Dim oCTran As New ClassTransaction
        Dim dRow As dsTransaction.UnitTrnRow = oCTran.InitTranDR(DTUnitTrn)
        dRow.qTranID = FendarenRunNo(g_CompanyID, "UTP", dTrnCode)
        dRow.qAccountCode = DRSwitchPad.qAccountCode
        dRow.qAgentCode = DRSwitchPad.qAgentCode

        If dTrnCode = "SI" Then
            dRow.qTrnCode = "SI"
            dRow.TranrPrice = dPriceTo
            Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundcode", DRSwitchPad.qFundTo)
            dRow.TranUnits = Math.Round(dUnitTo, iUnitRounding)
            ' Switch-in gross is price times units, rounded to cents with midpoint away from zero.
            ' For example, 250 units at 4.002 gives 1000.50.
            dRow.GrossProceed = Math.Round(dPriceTo * dUnitTo, 2, MidpointRounding.AwayFromZero)
            dRow.qFundCode = DRSwitchPad.qFundTo
            dRow.ServiceFee = 0
            dRow.GSTAmount = 0
            dRow.CummUnitForRedeem = 0
            dRow.AccDate = DRSwitchPad.AccDateTo
            dRow.PayDate = DRSwitchPad.SettleDateTo
            dRow.ValueDate = DRSwitchPad.ValueDateTo
            ' A FIFO destination fund starts a new lot keyed by trade date and transaction ID.
            ' Otherwise the row uses the agent~account~fund key.
            If v_FIFO = True Then
                dRow.qMasterID = Format(dRow.AccDate, "yyyyMMdd") & "~" & dRow.qTranID
            Else
                dRow.qMasterID = dRow.qAgentCode & "~" & dRow.qAccountCode & "~" & dRow.qFundCode
            End If
        Else
            dRow.qTrnCode = "SO"
            dRow.qFundCode = DRSwitchPad.qFundFrom
            Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundcode", DRSwitchPad.qFundFrom)
            dRow.TranrPrice = dPriceFrom
            ' FIFO rows take the absolute lot share made negative, so the sign of the input does
            ' not matter. For example, 50 or -50 both give -50.
            If v_FIFO = True Then
                dRow.TranUnits = Math.Round(-1 * Math.Abs(v_sUnitRedemption), iUnitRounding)
                dRow.TransCost = 0
            Else
                dRow.TranUnits = dUnitFrom * -1
                dRow.TransCost = 0
                dRow.qMasterID = dRow.qAgentCode & "~" & dRow.qAccountCode & "~" & dRow.qFundCode
            End If
            ' Every switch-out row carries the full negated switch value as gross. For split rows,
            ' RebalancingRedemption later resets gross from units and price.
            dRow.GrossProceed = dValue * -1
            dRow.ServiceFee = DRSwitchPad.SwitchFee
            ' GST is the switch fee times the shared g_dGSTRate. For example, a fee 10 at rate
            ' 0.06 gives 0.6.
            dRow.GSTAmount = DRSwitchPad.SwitchFee * g_dGSTRate
            dRow.CummUnitForRedeem = 0
            dRow.AccDate = DRSwitchPad.AccDate
            dRow.PayDate = DRSwitchPad.SettleDate
            dRow.ValueDate = DRSwitchPad.ValueDate
        End If

        dRow.qOrderID = DRSwitchPad.qSwitchID
        dRow.qEventID = "ABC"
        dRow.UPFrCharRate = DRSwitchPad.UPFrCharRate
        ' The upfront charge and base commission are rate times signed units, not rounded. On a
        ' switch-out they therefore take the sign of the negative units.
        dRow.UPFrCharAmt = DRSwitchPad.UPFrCharRate * dRow.TranUnits
        dRow.BaseCommRate = DRSwitchPad.BaseCommRate
        dRow.BaseCommAmt = DRSwitchPad.BaseCommRate * dRow.TranUnits
        dRow.UpfrontRebate = 0
        dRow.CommAdj = 0

        ' Switch-out adds all charges including GST to gross. Switch-in subtracts the charges,
        ' adds GST, and takes the rounded net as its cost.
        If dRow.qTrnCode = "SO" Then
            dRow.NetProceed = dRow.GrossProceed + dRow.UPFrCharAmt + dRow.BankChargesAmt + dRow.UpfrontRebate + dRow.CpgUpFrAmt + dRow.ServiceFee + dRow.GSTAmount
        Else
            dRow.NetProceed = dRow.GrossProceed - dRow.UPFrCharAmt - dRow.BankChargesAmt - dRow.UpfrontRebate - dRow.CpgUpFrAmt - dRow.ServiceFee + dRow.GSTAmount
            dRow.TransCost = Math.Round(dRow.NetProceed, 2)
        End If
        dRow.Remarks = DRSwitchPad.Remarks

        '2017-01-16 1 qAccCode may have multiple C/A or Is there is new qAccountCode that we dont need to key in BankAccountNo
        dRow.BankAccountNo = GetDefaultBankAccNo(dRow.qAccountCode)

        dRow.ReversalFlag = 0
        dRow.RevBy = "N/A"
        dRow.RevDate = ClassCommonLib.ConvertStrToDate("1-Jan-3000")

        dRow.LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
        dRow.LastKeyInDate = g_dtSysNow
        ' The row is added to the caller's table only at the end, after all fields are set.
        oCTran.AddTran(DTUnitTrn, dRow)
    End Sub

    ''' <summary>
    ''' Fills in the switch figures that were not keyed, working in place on the ByRef arguments. A
    ''' zero price gives Infinity or NaN under Double division, not an exception.
    ''' </summary>
    Private Sub GetSwitchTrnValue(ByRef v_dUnitFrom As Double, ByRef v_dUnitTo As Double, ByRef v_dValue As Double, ByVal v_dFundToPrice As Double, ByVal v_dFundFromPrice As Double)
        ' With neither unit side given, both unit sides come from the value. For example, value
        ' 1000 at from price 2 and to price 4 gives 500 units out and 250 units in.
        If v_dUnitFrom = 0 Then
            If v_dUnitTo = 0 Then
                v_dUnitFrom = v_dValue / v_dFundFromPrice
                v_dUnitTo = v_dValue / v_dFundToPrice
            Else
                ' With only units-in keyed, units-out is set equal to it and the value is priced
                ' at the source fund.
                v_dUnitFrom = v_dUnitTo
                v_dValue = v_dUnitFrom * v_dFundFromPrice
            End If
        Else
            If v_dUnitTo = 0 Then
                If v_dUnitFrom = 0 Then
                    v_dUnitFrom = v_dValue / v_dFundFromPrice
                    v_dUnitTo = v_dUnitFrom
                Else
                    ' With only units-out keyed, the proceeds are rounded to cents before buying
                    ' into the destination. For example, 500 at 2 gives 1000.00, and 1000.00 / 4
                    ' gives 250 units in. The value is then units-out times the from price.
                    v_dUnitTo = Math.Round(v_dUnitFrom * v_dFundFromPrice, 2) / v_dFundToPrice
                    v_dValue = v_dUnitFrom * v_dFundFromPrice
                End If
            Else
                ' With both unit sides keyed and no value, units-in is reset to units-out and the
                ' value is priced from the source side. When all three are keyed they are left
                ' unchanged.
                If v_dValue = 0 Then
                    If v_dUnitFrom = 0 Then
                        v_dUnitFrom = v_dValue / v_dFundFromPrice
                        v_dUnitTo = v_dUnitFrom
                    Else
                        v_dUnitTo = v_dUnitFrom
                        v_dValue = v_dUnitFrom * v_dFundFromPrice
                    End If
                End If
            End If
        End If
    End Sub

#End Region

#Region "Unit Transfer Batch Processing"
    ''' <summary>
    ''' Unit Transfer Batch Processing
    ''' </summary>
    ''' <remarks></remarks>
    Public Function UnitTransferProcessing(ByRef r_sErrMsg As String, Optional ByVal v_dtAccDate As Date = Nothing, Optional ByVal v_sFundCode As String = "%%") As Boolean
        ' Transfers dated after this as-of date are left for a later run.
        Dim dtAsOf As Date = g_dtBizDate(0)
        Dim daTransferPad As New URServer.dsTransactionTableAdapters.TransferPadTableAdapter
        daTransferPad.Connection = FendarenCommon.GetConnection()
        Dim dsTransferPad As New dsTransaction.TransferPadDataTable
        Dim daAcc As New URServer.dsAccountTableAdapters.AccountByFundHstTableAdapter
        daAcc.Connection = FendarenCommon.GetConnection()
        ' Without a date, every approved transfer is read. With a date, only that trade date and
        ' fund filter.
        If v_dtAccDate = Nothing Then
            dsTransferPad = daTransferPad.GetDataByStatus("A")
        Else
            dsTransferPad = daTransferPad.GetDataByAccDateNStatusNFund(v_dtAccDate, "A", v_sFundCode)
        End If

        For Each DRTransferPad As dsTransaction.TransferPadRow In dsTransferPad
            ' Only transfers whose trade date has arrived are built. Later ones stay "A".
            If DRTransferPad.AccDate <= dtAsOf Then
                Dim daUnitTrn As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
                daUnitTrn.Connection = FendarenCommon.GetConnection()
                Dim dtUnitTrn As New dsTransaction.UnitTrnDataTable
                Dim dUnitTo, dPrice As Double, dUnitFrom As Double = 0, dValueTo As Double = 0
                Dim sErrMsg As String = ""
                Dim bFIFO As Boolean
                ' A transfer moves units within one fund, so one redemption-method setting covers
                ' both sides.
                If GetDesc("RedeemMethod", "FundSdf", "qFundCode", DRTransferPad.qFundCode) = "1" Then
                    bFIFO = True
                Else
                    bFIFO = False
                End If
                Dim dValueFrom As Double
                If dUnitFrom <> 0 And dValueTo <> 0 Then
                    Dim iPriceRounding As Integer = GetDesc("PriceRounding", "FundSdf", "qFundcode", DRTransferPad.qFundCode)
                    dPrice = Math.Round(dValueTo / dUnitFrom, iPriceRounding, MidpointRounding.AwayFromZero)
                Else
                    dPrice = Me.GetPrice("TI", DRTransferPad.qFundCode, DRTransferPad.ValueDate, , , True, sErrMsg)
                End If
                ' A price error skips this transfer with nothing saved and its status left "A".
                If sErrMsg <> "" Then
                    If r_sErrMsg = "" Then
                        r_sErrMsg = DRTransferPad.qTranID & " - " & sErrMsg
                    Else
                        r_sErrMsg = r_sErrMsg & ";" & DRTransferPad.qTranID & " - " & sErrMsg
                    End If
                    Continue For
                Else
                    ' A full transfer replaces Units with the source account's total holding as at
                    ' the value date.
                    If DRTransferPad.FullTransfer Then
                        DRTransferPad.Units = daAcc.GetTotalUnitsByFundAgentAccDate(DRTransferPad.qFundCode, DRTransferPad.AccountFrom, DRTransferPad.AgentFrom, DRTransferPad.ValueDate)
                    End If

                    dUnitFrom = DRTransferPad.Units
                    dUnitTo = 0
                    dValueTo = DRTransferPad.Value
                    dValueFrom = 0

                    ' Derives any missing units and values from the fund price. See
                    ' GetTransferTrnValue for how each argument slot is filled.
                    GetTransferTrnValue(dUnitFrom, dUnitTo, dValueTo, dValueFrom, dPrice)

                    ' The transfer-in row is built first, so it sits at index 0 and the split rows
                    ' follow it.
                    AssignUnitTransferRowData(dtUnitTrn, DRTransferPad, dUnitTo, dUnitFrom, dValueFrom, dValueTo, dPrice, "TI", bFIFO, 0)

                    ' A non-FIFO fund gets one transfer-out row for the whole unit amount.
                    If bFIFO = False Then
                        AssignUnitTransferRowData(dtUnitTrn, DRTransferPad, dUnitTo, dUnitFrom, dValueFrom, dValueTo, dPrice, "TO", bFIFO, 0)
                    Else
                        Dim iInc As Integer = 0
                        Dim daAcct As New URServer.dsAccountTableAdapters.AccountByFundHstTableAdapter
                        daAcct.Connection = FendarenCommon.GetConnection()
                        Dim dtAcct As New dsAccount.AccountByFundHstDataTable
                        dtAcct = daAcct.GetHoldingByFundAccountAgent(DRTransferPad.qFundCode, DRTransferPad.AccountFrom, DRTransferPad.AgentFrom)
                        If dtAcct.Rows.Count > 0 Then
                            ' FIFO transfers take units from the source account's lots in returned
                            ' order, just as FIFO redemptions do.
                            Dim ToUnit As Double = dUnitFrom
                            For j = 0 To dtAcct.Rows.Count - 1
                                Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundCode", DRTransferPad.qFundCode)

                                If ToUnit - dtAcct(j).Units <= 0 Then
                                    AssignUnitTransferRowData(dtUnitTrn, DRTransferPad, dUnitTo, dUnitFrom, dValueFrom, dValueTo, dPrice, "TO", bFIFO, ToUnit)
                                    Dim iRow As Integer = dtUnitTrn.Rows.Count - 1
                                    Dim MasterIDList() As String = Split(dtAcct(j).qMasterID, "~")
                                    dtUnitTrn(iRow).qEventID = MasterIDList(1)
                                    dtUnitTrn(iRow).qMasterID = dtAcct(j).qMasterID
                                    ' The lot value is scaled before units change. For example,
                                    ' 100 units worth 300.00 less 40 leaves 180.00.
                                    dtAcct(j).Value = Math.Round(dtAcct(j).Value / dtAcct(j).Units * (dtAcct(j).Units - ToUnit), 2)
                                    dtAcct(j).Units = Math.Round(dtAcct(j).Units - ToUnit, iUnitRounding)
                                    daAcct.Update(dtAcct(j))
                                    iInc = j + 1
                                    Exit For
                                Else
                                    AssignUnitTransferRowData(dtUnitTrn, DRTransferPad, dUnitTo, dUnitFrom, dValueFrom, dValueTo, dPrice, "TO", bFIFO, dtAcct(j).Units)
                                    Dim iRow As Integer = dtUnitTrn.Rows.Count - 1
                                    Dim MasterIDList() As String = Split(dtAcct(j).qMasterID, "~")
                                    dtUnitTrn(iRow).qEventID = MasterIDList(1)
                                    dtUnitTrn(iRow).qMasterID = dtAcct(j).qMasterID
                                    ' The remainder is reduced by this lot's old units before the
                                    ' lot is emptied.
                                    ToUnit = Math.Round(ToUnit - dtAcct(j).Units, iUnitRounding)
                                    dtAcct(j).Units = 0
                                    dtAcct(j).Value = 0
                                    daAcct.Update(dtAcct(j))
                                    iInc = j + 1
                                End If
                            Next
                            'Rebalancing for Gross/Net Value and the fees
                            RebalancingRedemption(dtUnitTrn, iInc, -1 * dtUnitTrn(0).GrossProceed, dtUnitTrn(iInc).UPFrCharAmt, dtUnitTrn(iInc).BankChargesAmt, dtUnitTrn(iInc).CpgUpFrAmt, dtUnitTrn(iInc).UpfrontRebate, dtUnitTrn(iInc).ServiceFee, dtUnitTrn(iInc).GSTAmount, dUnitFrom)
                        Else
                            If r_sErrMsg = "" Then
                                r_sErrMsg = DRTransferPad.qTranID & " - Cannot find transaction to transfer out : " & DRTransferPad.qFundCode & "-" & DRTransferPad.AccountFrom & "-" & DRTransferPad.AgentFrom
                            Else
                                r_sErrMsg = r_sErrMsg & ";" & DRTransferPad.qTranID & " - Cannot find transaction to transfer out : " & DRTransferPad.qFundCode & "-" & DRTransferPad.AccountFrom & "-" & DRTransferPad.AgentFrom
                            End If

                        End If

                    End If
                    ' Unlike the FIFO order path, lots are updated and the transfer is marked "U"
                    ' even when no lots were found.
                    daUnitTrn.Update(dtUnitTrn)
                    DRTransferPad.status = "U"
                    daTransferPad.Update(DRTransferPad)

                    ' Runs after saving so the procedures see the new rows, one call per row with
                    ' its own master ID.
                    Dim oCTran As New ClassTransaction
                    'Perf Fees On Other Redemption
                    For m = 0 To dtUnitTrn.Rows.Count - 1
                        oCTran.RedemptionPerfFeeEqual(dtUnitTrn(m).AccDate, dtUnitTrn(m).AccDate, dtUnitTrn(m).qFundCode, dtUnitTrn(m).qMasterID, dtUnitTrn(m).qTranID)
                    Next
                    For m = 0 To dtUnitTrn.Rows.Count - 1
                        'Update Account By Fund
                        AccountbyFundProcessing(dtUnitTrn(m).AccDate, dtUnitTrn(m).qFundCode, dtUnitTrn(m).qAccountCode, dtUnitTrn(m).qAgentCode, dtUnitTrn(m).qMasterID, 1)
                    Next
                    If r_sErrMsg = "" Then
                        r_sErrMsg = DRTransferPad.qTranID & " - Processed!"
                    Else
                        r_sErrMsg = r_sErrMsg & ";" & DRTransferPad.qTranID & " - Processed!"
                    End If
                End If
            End If

        Next
        ' Always returns True. Problems are reported in r_sErrMsg.
        Return True

    End Function

    ''' <summary>
    ''' Builds one transfer row and appends it. "TI" credits AccountTo/AgentTo, and any other code
    ''' debits AccountFrom/AgentFrom as "TO". Both sides share the fund, price, trade date and value
    ''' date. v_sUnitRedemption is used only for FIFO "TO" rows.
    ''' </summary>
    Private Sub AssignUnitTransferRowData(ByRef DTUnitTrn As dsTransaction.UnitTrnDataTable, ByRef DRTransferPad As dsTransaction.TransferPadRow, ByVal dUnitTo As Double, ByVal dUnitFrom As Double, ByVal dValueTo As Double, ByVal dValueFrom As Double, ByVal dPrice As Double, ByVal dTrnCode As String, ByVal v_FIFO As Boolean, ByVal v_sUnitRedemption As Double)
        Dim oCTran As New ClassTransaction
        Dim dRow As dsTransaction.UnitTrnRow = oCTran.InitTranDR(DTUnitTrn)
        Dim iUnitRounding As Integer = GetDesc("UnitRounding", "FundSdf", "qFundcode", DRTransferPad.qFundCode)

        dRow.qTranID = FendarenRunNo(g_CompanyID, "UTP", dTrnCode)
        dRow.qFundCode = DRTransferPad.qFundCode
        ' Transfer-in gross is the incoming value rounded to cents with midpoint away from zero.
        If dTrnCode = "TI" Then
            dRow.qTrnCode = "TI"
            dRow.TranUnits = Math.Round(dUnitTo, iUnitRounding)
            dRow.GrossProceed = Math.Round(dValueTo, 2, MidpointRounding.AwayFromZero)
            dRow.qAccountCode = DRTransferPad.AccountTo
            dRow.qAgentCode = DRTransferPad.AgentTo
            dRow.ServiceFee = 0
            dRow.GSTAmount = 0
            dRow.CummUnitForRedeem = 0
            ' For a FIFO fund, the transfer-in opens a new lot keyed by the transfer's trade date
            ' and the new transaction ID.
            If v_FIFO = True Then
                dRow.qMasterID = Format(DRTransferPad.AccDate, "yyyyMMdd") & "~" & dRow.qTranID
            Else
                dRow.qMasterID = dRow.qAgentCode & "~" & dRow.qAccountCode & "~" & dRow.qFundCode
            End If
        Else
            dRow.qAccountCode = DRTransferPad.AccountFrom
            dRow.qAgentCode = DRTransferPad.AgentFrom
            ' FIFO transfer-out units come from the lot share, forced negative. Non-FIFO rows use
            ' the whole outgoing units negated and the agent~account~fund key.
            If v_FIFO = True Then
                dRow.TranUnits = Math.Round(-1 * Math.Abs(v_sUnitRedemption), iUnitRounding)
                dRow.TransCost = 0
            Else
                dRow.TranUnits = Math.Round(dUnitFrom * -1, iUnitRounding)
                dRow.TransCost = 0
                dRow.qMasterID = dRow.qAgentCode & "~" & dRow.qAccountCode & "~" & dRow.qFundCode
            End If
            dRow.qTrnCode = "TO"
            ' Transfer-out gross is the outgoing value negated and rounded. The transfer fee and
            ' its GST are charged on this side only.
            dRow.GrossProceed = Math.Round(dValueFrom * -1, 2, MidpointRounding.AwayFromZero)
            dRow.ServiceFee = DRTransferPad.TransferFee
            dRow.GSTAmount = DRTransferPad.TransferFee * g_dGSTRate
            dRow.CummUnitForRedeem = 0
        End If
        dRow.TranrPrice = dPrice
        dRow.qOrderID = DRTransferPad.qTranID
        dRow.AccDate = DRTransferPad.AccDate
        dRow.ValueDate = DRTransferPad.ValueDate
        dRow.qEventID = "ABC"
        dRow.UPFrCharRate = 0
        dRow.UPFrCharAmt = 0
        dRow.BaseCommRate = 0
        dRow.BaseCommAmt = 0
        dRow.UpfrontRebate = 0
        dRow.CommAdj = 0
        ' ExcludeCost turns off cost rolling on both rows, and below it zeroes the transfer-in
        ' cost.
        If DRTransferPad.ExcludeCost Then
            dRow.RollCost = False
        Else
            dRow.RollCost = True
        End If

        ' Transfer-out adds charges and GST to its negative gross. Transfer-in subtracts them, and
        ' its rounded net becomes cost unless cost is excluded.
        If dRow.qTrnCode = "TO" Then
            dRow.NetProceed = dRow.GrossProceed + dRow.UPFrCharAmt + dRow.BankChargesAmt + dRow.UpfrontRebate + dRow.CpgUpFrAmt + dRow.ServiceFee + dRow.GSTAmount
        Else
            dRow.NetProceed = dRow.GrossProceed - dRow.UPFrCharAmt - dRow.BankChargesAmt - dRow.UpfrontRebate - dRow.CpgUpFrAmt - dRow.ServiceFee - dRow.GSTAmount
            If DRTransferPad.ExcludeCost Then
                dRow.TransCost = 0
            Else
                dRow.TransCost = Math.Round(dRow.NetProceed, 2)
            End If
        End If
        dRow.Remarks = DRTransferPad.Remarks

        '2017-01-16 1 qAccCode may have multiple C/A or Is there is new qAccountCode that we dont need to key in BankAccountNo
        dRow.BankAccountNo = GetDefaultBankAccNo(dRow.qAccountCode)
        dRow.ReversalFlag = 0
        dRow.RevBy = "N/A"
        dRow.RevDate = ClassCommonLib.ConvertStrToDate("1-Jan-3000")
        dRow.LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
        dRow.LastKeyInDate = g_dtSysNow
        ' The third argument True is passed only from this method, not from the order or switch
        ' builders.
        oCTran.AddTran(DTUnitTrn, dRow, True)
    End Sub

    ''' <summary>
    ''' Fills in transfer figures in place. With units-out and value-out both given, both are copied
    ''' to the incoming side. With only value-out, units come from value / price. Otherwise value
    ''' comes from units * price, e.g. 100 units at 1.5 gives 150 on both sides.
    ''' </summary>
    Private Sub GetTransferTrnValue(ByRef v_dUnitFrom As Double, ByRef v_dUnitTo As Double, ByRef v_dValueFrom As Double, ByRef v_dValueTo As Double, ByVal v_dFundPrice As Double)
        If v_dUnitFrom <> 0 And v_dValueFrom <> 0 Then
            v_dUnitTo = v_dUnitFrom
            v_dValueTo = v_dValueFrom
        ElseIf v_dUnitFrom = 0 And v_dValueFrom <> 0 Then
            v_dUnitFrom = v_dValueFrom / v_dFundPrice
            v_dUnitTo = v_dValueFrom / v_dFundPrice
            v_dValueTo = v_dValueFrom
        Else
            ' This branch also covers both unit and value at zero, leaving every output zero.
            v_dValueFrom = v_dUnitFrom * v_dFundPrice
            v_dUnitTo = v_dUnitFrom
            v_dValueTo = v_dUnitFrom * v_dFundPrice
        End If

    End Sub

#End Region

#Region "Other Batch Processing"

    ''' <summary>
    ''' Shares a redemption-side total (gross and each fee) over the UR, SO and TO rows of one
    ''' table. Every such row except the table's last gets a proportional, cent-rounded share. The
    ''' last row gets whatever is left, so the parts always add back to the totals.
    ''' </summary>
    Private Sub RebalancingRedemption(ByRef DTUnitTrn As dsTransaction.UnitTrnDataTable, ByVal numCross As Integer, ByVal tGrossProceed As Double, ByVal tUPFrCharAmt As Double, ByVal tBankChargeAmt As Double, ByVal tCpgUpFrAmt As Double, ByVal tUpfrontRebate As Double, ByVal tServiceFee As Double, ByVal tGSTAmount As Double, ByVal v_dTotalUnit As Double)
        Dim GrossProceed As Double = tGrossProceed
        Dim UPFrCharAmt As Double = tUPFrCharAmt
        Dim BankChargesAmt As Double = tBankChargeAmt
        Dim CpgUpFrAmt As Double = tCpgUpFrAmt
        Dim UpfrontRebate As Double = tUpfrontRebate
        Dim ServiceFee As Double = tServiceFee
        Dim GSTAmount As Double = tGSTAmount
        For k = 0 To DTUnitTrn.Rows.Count - 1
            If DTUnitTrn(k).qTrnCode = "UR" Or DTUnitTrn(k).qTrnCode = "SO" Or DTUnitTrn(k).qTrnCode = "TO" Then
                ' Shares use |row units / total units|. For example, a 10.00 fee over rows of -60
                ' and -40 units out of 100 gives 6.00 to the first row and 4.00 to the second.
                If k <> DTUnitTrn.Rows.Count - 1 Then
                    ' Non-last rows get gross recomputed from their own units and price. For
                    ' example, -60 at 1.2345 gives -74.07, and the last row takes the total minus
                    ' that.
                    DTUnitTrn(k).GrossProceed = Math.Round(DTUnitTrn(k).TranUnits * DTUnitTrn(k).TranrPrice, 2)
                    ' Each share scales the fee already on the row. This works because every split
                    ' row was filled with the full order or switch fee before this call.
                    DTUnitTrn(k).UPFrCharAmt = Math.Round(DTUnitTrn(k).UPFrCharAmt * Math.Abs(DTUnitTrn(k).TranUnits / v_dTotalUnit), 2)
                    DTUnitTrn(k).BankChargesAmt = Math.Round(DTUnitTrn(k).BankChargesAmt * Math.Abs(DTUnitTrn(k).TranUnits / v_dTotalUnit), 2)
                    DTUnitTrn(k).CpgUpFrAmt = Math.Round(DTUnitTrn(k).CpgUpFrAmt * Math.Abs(DTUnitTrn(k).TranUnits / v_dTotalUnit), 2)
                    DTUnitTrn(k).UpfrontRebate = Math.Round(DTUnitTrn(k).UpfrontRebate * Math.Abs(DTUnitTrn(k).TranUnits / v_dTotalUnit), 2)
                    DTUnitTrn(k).ServiceFee = Math.Round(DTUnitTrn(k).ServiceFee * Math.Abs(DTUnitTrn(k).TranUnits / v_dTotalUnit), 2)
                    DTUnitTrn(k).GSTAmount = Math.Round(DTUnitTrn(k).GSTAmount * Math.Abs(DTUnitTrn(k).TranUnits / v_dTotalUnit), 2)
                    DTUnitTrn(k).NetProceed = Math.Round(DTUnitTrn(k).GrossProceed + DTUnitTrn(k).UPFrCharAmt + DTUnitTrn(k).BankChargesAmt + DTUnitTrn(k).CpgUpFrAmt + DTUnitTrn(k).UpfrontRebate + DTUnitTrn(k).ServiceFee + DTUnitTrn(k).GSTAmount, 2)
                    ' Running remainders are rounded to cents at each step, so the last row gets
                    ' an exact cent figure.
                    GrossProceed = Math.Round(GrossProceed - DTUnitTrn(k).GrossProceed, 2)
                    UPFrCharAmt = Math.Round(UPFrCharAmt - DTUnitTrn(k).UPFrCharAmt, 2)
                    BankChargesAmt = Math.Round(BankChargesAmt - DTUnitTrn(k).BankChargesAmt, 2)
                    CpgUpFrAmt = Math.Round(CpgUpFrAmt - DTUnitTrn(k).CpgUpFrAmt, 2)
                    UpfrontRebate = Math.Round(UpfrontRebate - DTUnitTrn(k).UpfrontRebate, 2)
                    ServiceFee = Math.Round(ServiceFee - DTUnitTrn(k).ServiceFee, 2)
                    GSTAmount = Math.Round(GSTAmount - DTUnitTrn(k).GSTAmount, 2)
                Else
                    ' The last row in the table takes the remainders. The SI and TI rows are
                    ' placed first, so for switches and transfers this is always a split
                    ' redemption-side row.
                    DTUnitTrn(k).GrossProceed = GrossProceed
                    DTUnitTrn(k).UPFrCharAmt = UPFrCharAmt
                    DTUnitTrn(k).BankChargesAmt = BankChargesAmt
                    DTUnitTrn(k).CpgUpFrAmt = CpgUpFrAmt
                    DTUnitTrn(k).UpfrontRebate = UpfrontRebate
                    DTUnitTrn(k).ServiceFee = ServiceFee
                    DTUnitTrn(k).GSTAmount = GSTAmount
                    ' Net is the plain sum here, because the remainders are already at cents.
                    DTUnitTrn(k).NetProceed = DTUnitTrn(k).GrossProceed + DTUnitTrn(k).UPFrCharAmt + DTUnitTrn(k).BankChargesAmt + DTUnitTrn(k).CpgUpFrAmt + DTUnitTrn(k).UpfrontRebate + DTUnitTrn(k).ServiceFee + DTUnitTrn(k).GSTAmount
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds account-by-fund history through a stored procedure for the given date and filters,
    ''' recording the WCF caller and company. The "%%" defaults are passed through unchanged. The
    ''' batch paths pass 1 as the roll-cost option.
    ''' </summary>
    Public Sub AccountbyFundProcessing(ByVal v_dtDate As DateTime, Optional ByVal ov_sFund As String = "%%", Optional ByVal ov_sAccount As String = "%%", Optional ByVal ov_sAgent As String = "%%", Optional ByVal ov_sMasterID As String = "%%", Optional ByVal ov_iRollCost As Integer = 0)
        Dim daAccbyFundpr As New URServer.dsAccountTableAdapters.sp_EOMAccountbyFundProcessTableAdapter
        daAccbyFundpr.Connection = FendarenCommon.GetConnection()
        ' A one-hour timeout, since a run across all funds and accounts can be long.
        daAccbyFundpr.CommandTimeout = 3600
        daAccbyFundpr.GetData(v_dtDate, ov_sFund, ov_sAccount, ServiceSecurityContext.Current.PrimaryIdentity.Name, ov_sAgent, ov_sMasterID, g_CompanyID, ov_iRollCost)
    End Sub

    ''' <summary>
    ''' Returns the unit price for a transaction code, fund and value date. On failure it throws, or
    ''' when ov_bErrMsg is True it sets or_sErrMsg and returns 0, so callers in that mode must check
    ''' the message before using the price.
    ''' </summary>
    Public Function GetPrice(ByVal v_sTrnCode As String, ByVal v_sFund As String, ByVal v_dtValue As Date, Optional ByVal ov_Val As Boolean = False, Optional ByVal ov_LastAvail As Boolean = False, Optional ByVal ov_bErrMsg As Boolean = False, Optional ByRef or_sErrMsg As String = "") As Double
        GetPrice = 0
        Dim dPrice As Double = 0
        Dim daPrice As New URServer.dsTransactionTableAdapters.UnitPricesTrnTableAdapter
        daPrice.Connection = FendarenCommon.GetConnection()
        Dim dtPrice As New dsTransaction.UnitPricesTrnDataTable
        dtPrice = daPrice.GetDataByFundnValDate(v_sFund, v_dtValue)
        ' No price on the value date. With ov_LastAvail, one retry is made on the business date
        ' found by stepping back one day through sp_GetBizDate.
        If dtPrice.Rows.Count < 1 Then
            If ov_LastAvail = True Then
                Dim sp_getbiz As New URServer.dsGeneralSDFTableAdapters.sp_GetBizDateTableAdapter
                sp_getbiz.Connection = FendarenCommon.GetConnection()
                Dim dtbiz As New dsGeneralSDF.sp_GetBizDateDataTable
                ' Only the first row of the business-date result is used.
                Dim dtVal As Date = sp_getbiz.GetBusinessDate(v_dtValue, -1, "MY", "DAILY", g_CompanyID, 0)(0).BusinessDate
                dtPrice = daPrice.GetDataByFundnValDate(v_sFund, dtVal)
                If dtPrice.Rows.Count < 1 Then
                    If ov_bErrMsg = False Then
                        Throw New Exception(dtVal & " " & "Price not found for Fund " & v_sFund & ".")
                    Else
                        or_sErrMsg = dtVal & ": " & v_sFund & " Price Not found."
                        Exit Function
                    End If
                End If
            Else
                If ov_bErrMsg = False Then
                    Throw New Exception(v_dtValue & " " & "Price not found for Fund " & v_sFund & ".")
                Else
                    or_sErrMsg = v_dtValue & ": " & v_sFund & " Price Not found."
                    Exit Function
                End If
            End If
        End If

        ' Purchases and switch-ins use BuyPrice, redemptions and switch-outs use RedeemPrice, and
        ' transfers use ValuePrice. Other codes give 0 and hit the zero-price error. If several
        ' rows come back, the last one wins.
        For Each row As dsTransaction.UnitPricesTrnRow In dtPrice
            Select Case v_sTrnCode
                Case "UP", "SI"
                    dPrice = row.BuyPrice
                Case "UR", "SO"
                    dPrice = row.RedeemPrice
                Case "TI", "TO"
                    dPrice = row.ValuePrice
                Case Else
                    dPrice = 0
            End Select
            ' ov_Val forces RedeemPrice whatever the transaction code.
            If ov_Val = True Then
                dPrice = row.RedeemPrice
            End If
        Next
        ' A stored zero price is handled like a missing price, so callers never divide by a zero
        ' price that GetPrice returned without an error.
        If dPrice = 0 Then
            If ov_bErrMsg = False Then
                Throw New Exception(v_dtValue & " " & "Price is 0 for Fund " & v_sFund & ".")
            Else
                or_sErrMsg = v_dtValue & ": " & v_sFund & " Price is 0."
                Exit Function
            End If
        End If
        GetPrice = dPrice
    End Function

    ''' <summary>
    ''' Average cost per unit from the last month-end close to the accounting date, as total cost /
    ''' total units. For example, 1500 cost over 1000 units gives 1.5. Zero units gives 0, and no
    ''' rows throws "Zero Holding".
    ''' </summary>
    Public Function GetAveragePrice(ByVal v_dtAccdate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String) As Double
        Dim dLMClosingDate As Date = ClassCommonLib.GetLastMonthCloseDate(v_dtAccdate)
        Dim dAverPrice As Double = 0
        Dim daAveragePrice As New URServer.dsTransactionTableAdapters.sp_GetAveragePriceTableAdapter
        daAveragePrice.Connection = FendarenCommon.GetConnection()
        Dim dtAveragePrice As New dsTransaction.sp_GetAveragePriceDataTable
        dtAveragePrice = daAveragePrice.GetAveragePricebyFundnAccountAgent(dLMClosingDate, v_dtAccdate, v_sFund, v_sAccount, v_sAgent)
        If dtAveragePrice.Rows.Count < 1 Then
            Throw New Exception("Zero Holding")
        End If
        If dtAveragePrice(0).TTLUnits <> 0 Then
            dAverPrice = dtAveragePrice(0).TTLCost / dtAveragePrice(0).TTLUnits
        End If
        GetAveragePrice = dAverPrice
    End Function

    ''' <summary>
    ''' Returns the total units and value for one fund, account and agent on a date. Only a single
    ''' result row is used; none or several give zero for both outputs.
    ''' </summary>
    Public Shared Sub GetAccountbyFund(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date, ByRef r_dTotalUnit As Double, ByRef r_dTotalValue As Double)
        Dim daAbf As New URServer.dsAccountTableAdapters.sp_AccountbyFundProcessTableAdapter
        daAbf.Connection = FendarenCommon.GetConnection()
        Dim dtAbf As New dsAccount.sp_AccountbyFundProcessDataTable
        dtAbf = daAbf.GetAccountByFundData(v_dtDate, v_sFundCode, v_sAccountCode, v_sAgentCode)
        If dtAbf.Count = 1 Then
            For Each row As dsAccount.sp_AccountbyFundProcessRow In dtAbf
                r_dTotalUnit = row.TotalUnit
                r_dTotalValue = row.TotalValue
            Next
        Else
            r_dTotalUnit = 0
            r_dTotalValue = 0
        End If

    End Sub

#End Region

#Region "SOD Batch Processing"

    ''' <summary>
    ''' Runs one start-of-day, end-of-day or month-end script per call, named by v_sRootScript.
    ''' After a step succeeds, the stored CurrSequence usually moves to g_iSequence() + 1. Any
    ''' exception is written to the Application event log and rethrown.
    ''' </summary>
    Public Sub SODEODExecution(ByVal v_sRootScript As String, ByVal v_bMonthEnd As Boolean, ByRef r_sWarningMsg As String)

        Try
            ' The price import and the integration script run outside the transaction scope, so
            ' their work and the sequence step are committed separately.
            If v_sRootScript.Equals("EodUnitPriceUpload") Then
                Dim oCTran As New ClassTransaction
                oCTran.ImportUnitPrice(g_dtBizDate(0), r_sWarningMsg)
                UpdateCurrSequence(g_iSequence() + 1)
                If r_sWarningMsg <> "" Then
                    r_sWarningMsg = "Import Unit Prices from OnePortfolio:;" & r_sWarningMsg
                End If

            ElseIf v_sRootScript.Equals("EodOPCrCnIntegration") Then
                Dim oCTran As New ClassTransaction
                oCTran.OPCrCnIntegration(g_dtBizDate(0), r_sWarningMsg, "%%", False)
                UpdateCurrSequence(g_iSequence() + 1)
                If r_sWarningMsg <> "" Then
                    r_sWarningMsg = "Total Units and Amounts Integeration to OP:;" & r_sWarningMsg
                End If

            Else
                ' Every other script runs in one serializable transaction with a ten-minute
                ' timeout, so a failure also undoes its sequence update.
                Dim options As New TransactionOptions()
                Dim span As Global.System.TimeSpan = New TimeSpan(0, 10, 0)
                options.IsolationLevel = System.Transactions.IsolationLevel.Serializable
                options.Timeout = span
                Using scope As New TransactionScope(TransactionScopeOption.Required, options)
                    Select Case v_sRootScript
                        Case "SodChangeBizDate"
                            Dim CDaSysParam As New URServer.dsCommonSdfTableAdapters.GlobalSdfTableAdapter
                            CDaSysParam.Connection = FendarenCommon.GetConnection()
                            Dim CDtSysParam As New dsCommonSdf.GlobalSdfDataTable
                            CDtSysParam = CDaSysParam.GetDataByCompanyID(g_CompanyID)
                            ' Changing the business date is allowed only while EODLock is True,
                            ' which EodCompleteEOD sets and SodCompleteSOD clears.
                            If CDtSysParam(0).EODLock = False Then
                                Throw New Exception("Process Aborted")
                            End If

                            UpdateBizDate(v_bMonthEnd)
                            UpdateCurrSequence(g_iSequence() + 1)

                        Case "SodUpdDormantAccount"
                            UpdDormantAccount(g_dtBizDate(0), "%%", r_sWarningMsg)
                            UpdateCurrSequence(g_iSequence() + 1)
                            If r_sWarningMsg <> "" Then
                                r_sWarningMsg = "Update Dormant Account Status:;" & r_sWarningMsg
                            End If
                        Case "SodAutoRedeemMaturedFund"
                            AutoRedeemMaturedFund(g_dtBizDate(0), r_sWarningMsg)
                            UpdateCurrSequence(g_iSequence() + 1)
                            If r_sWarningMsg <> "" Then
                                r_sWarningMsg = "Auto Redemption on Matured Fund:;" & r_sWarningMsg
                            End If

                        Case "SodCompleteSOD"
                            UpdateEODFlag(False)
                            UpdateCurrSequence(g_iSequence() + 1)

                        Case "EodFilePriceUpload"
                            Dim oCTran As New ClassTransaction
                            Dim dtbl As New DataTable
                            oCTran.PriceUpload("", "EOD", dtbl, r_sWarningMsg)
                            UpdateCurrSequence(g_iSequence() + 1)
                            If r_sWarningMsg <> "" Then
                                r_sWarningMsg = "Unit Prices Upload:;" & r_sWarningMsg
                            End If

                        Case "EodBatchProcessing"
                            ' The batch refuses to run while orders with status "N" are in the
                            ' value-date window. See CheckUnprocessOrder.
                            If CheckUnprocessOrder() Then
                                Throw New Exception("Process Aborted! Check Pending Order(s) for Approval!")
                            End If

                            ' Switches, then transfers, then unit orders, all appending to the
                            ' same warning string. The unit orders are picked by the default
                            ' business-date query.
                            SwitchPadProcessing(r_sWarningMsg)
                            UnitTransferProcessing(r_sWarningMsg)
                            UnitOrderProcessing(, , r_sWarningMsg)
                            UpdateCurrSequence(g_iSequence() + 1)
                            If r_sWarningMsg <> "" Then
                                r_sWarningMsg = "Batch Processing:;" & r_sWarningMsg
                            End If

                        Case "EodExecDistEvent"
                            ExecIncDistEvent(g_dtBizDate(0), r_sWarningMsg)
                            UpdateCurrSequence(g_iSequence() + 1)
                            If r_sWarningMsg <> "" Then
                                r_sWarningMsg = "Income Distribution Process:;" & r_sWarningMsg
                            End If

                        Case "EodExecReInvProcess"
                            ExecReInvestmentProcess(g_dtBizDate(0), "%%", r_sWarningMsg)
                            UpdateCurrSequence(g_iSequence() + 1)
                            If r_sWarningMsg <> "" Then
                                r_sWarningMsg = "ReInvestment Process:;" & r_sWarningMsg
                            End If

                        Case "EodCompleteEOD"
                            Dim iSeq As Integer
                            ' After the end-of-day script, a month-end run keeps counting on from
                            ' the current sequence, while a normal day resets the next sequence to
                            ' 1.
                            If v_bMonthEnd = True Then
                                iSeq = g_iSequence()
                            Else
                                iSeq = 0
                            End If
                            UpdateEODFlag(True)
                            UpdateCurrSequence(iSeq + 1)

                        ' These script names all rebuild account-by-fund history for the current
                        ' business date with every filter left at "%%".
                        Case "EomAccByFundHst", "EodAccByFundHst", "SodAccByFundHst"
                            Dim oCProc As New ClassProcessing
                            oCProc.AccountbyFundProcessing(g_dtBizDate(0))
                            UpdateCurrSequence(g_iSequence() + 1)

                        Case "EomAgentAccHstCalculation"
                            Dim oCAgent As New ClassAgent
                            oCAgent.GenerateAgentAccountHst(g_dtBizDate(0), "%%", "%%", "%%", True, True, True, True, True)
                            ' Resets the sequence to 1 and relocks, unlike the other steps, which
                            ' count upward.
                            UpdateCurrSequence(1)
                            UpdateEODFlag(True)

                        Case "EomPP" 'EndOfScript
                            UpdateCurrSequence(g_iSequence() + 1)
                            UpdateEODFlag(True)

                    End Select
                    ' Reached for any script name, including ones with no matching case, in which
                    ' case the sequence is left unchanged.
                    scope.Complete()
                End Using
            End If
        Catch ex As Exception
            Using evlog As New EventLog("Application")
                evlog.Source = "FendarenUnitRegService"
                evlog.WriteEntry("Error happened when SODEODExecution: " & ex.Message & ", Stacktrace: " & ex.StackTrace.ToString)
            End Using
            ' Rethrow keeps the original stack for the caller after logging.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Sets CurrSequence on every GlobalSdf row for the current company and saves them in one
    ''' update.
    ''' </summary>
    Private Sub UpdateCurrSequence(ByVal v_iCurrSeq As Integer)
        Dim daGlobal As New URServer.dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        daGlobal.Connection = FendarenCommon.GetConnection()
        Dim dtGlobal As New dsCommonSdf.GlobalSdfDataTable
        dtGlobal = daGlobal.GetDataByCompanyID(g_CompanyID)
        For Each drGlobal As dsCommonSdf.GlobalSdfRow In dtGlobal
            drGlobal.CurrSequence = v_iCurrSeq
        Next
        daGlobal.Update(dtGlobal)
    End Sub


#End Region

#Region "MonthEnd Batch Process"

    ''' <summary>
    ''' Runs one month-end close script inside a serializable ten-minute transaction. After the
    ''' step, CurrCloseSequence becomes v_iSeq + 1. An unknown script name changes nothing but still
    ''' completes the scope.
    ''' </summary>
    Public Sub MonthEndExecution(ByVal v_sRootScript As String, ByVal v_iSeq As Integer, ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByRef r_sWarningMsg As String)
        Dim oCProc As New ClassProcessing
        Dim oCAgent As New ClassAgent

        Dim options As New TransactionOptions()
        Dim span As Global.System.TimeSpan = New TimeSpan(0, 10, 0)
        options.IsolationLevel = System.Transactions.IsolationLevel.Serializable
        options.Timeout = span
        ' The step and its sequence update commit together, or neither does.
        Using scope As New TransactionScope(TransactionScopeOption.Required, options)
            Select Case v_sRootScript
                Case "EomAccByFundHst"
                    oCProc.AccountbyFundProcessing(v_dtCloseDate)
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomAgentCommPair"
                    oCAgent.CreateAgentPair(v_dtCloseDate, "%%")
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomAgentAccHstCalculation"
                    oCAgent.GenerateAgentAccHstSub(v_dtCloseDate, v_dtLastCloseDate, "%%")
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomAgentOverrideCalc"
                    oCAgent.GenerateAgentOverrideHistory(v_dtCloseDate, v_dtLastCloseDate, "%%")
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomAgentAUMListing"
                    oCAgent.GenerateAgentAUMListing(v_dtCloseDate, v_dtLastCloseDate, "%%", "%%", "%%")
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomAgentTrailerCalc"
                    oCAgent.GenerateAgentTrailerHst(v_dtCloseDate, v_dtLastCloseDate, "%%", "%%", "%%")
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomRollAgentPayment"
                    oCAgent.RollAgentPayment(v_dtCloseDate, v_dtLastCloseDate, "%%")
                    UpdateCurrCloseSequence(v_iSeq + 1)
                Case "EomUpdateClosingDate"
                    UpdateClosingDate(v_dtCloseDate)
                    UpdateCurrCloseSequence(v_iSeq + 1)

            End Select
            scope.Complete()
        End Using
    End Sub

    ''' <summary>
    ''' Sets CurrCloseSequence on every GlobalSdf row for the current company, mirroring
    ''' UpdateCurrSequence for the close sequence.
    ''' </summary>
    Private Sub UpdateCurrCloseSequence(ByVal v_iCurrSeq As Integer)
        Dim daGlobal As New URServer.dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        daGlobal.Connection = FendarenCommon.GetConnection()
        Dim dtGlobal As New dsCommonSdf.GlobalSdfDataTable
        dtGlobal = daGlobal.GetDataByCompanyID(g_CompanyID)
        For Each drGlobal As dsCommonSdf.GlobalSdfRow In dtGlobal
            drGlobal.CurrCloseSequence = v_iCurrSeq
        Next
        daGlobal.Update(dtGlobal)
    End Sub

    ''' <summary>
    ''' Adds one new ClosingDateHst row holding the close date. Other columns keep their DataTable
    ''' defaults.
    ''' </summary>
    Private Sub UpdateClosingDate(ByVal v_dtCloseDate As Date)
        Dim daClosingDate As New URServer.dsCommonSdfTableAdapters.ClosingDateHstTableAdapter
        daClosingDate.Connection = FendarenCommon.GetConnection()
        Dim dtClosingDate As New dsCommonSdf.ClosingDateHstDataTable
        Dim drClosingDate As dsCommonSdf.ClosingDateHstRow = dtClosingDate.NewClosingDateHstRow
        drClosingDate.ClosingDate = v_dtCloseDate
        dtClosingDate.Rows.Add(drClosingDate)
        daClosingDate.Update(dtClosingDate)
    End Sub
#End Region

#Region "Old Code"
    Private Sub UpdateGridStatus(ByVal v_sRootScript As String)
        Dim darProSeq As New URServer.dsCommonSdfTableAdapters.ProcessSequenceSdfTableAdapter
        darProSeq.Connection = FendarenCommon.GetConnection()
        Dim dtProSeq As New dsCommonSdf.ProcessSequenceSdfDataTable
        dtProSeq = darProSeq.GetDataByScriptID(v_sRootScript)
        For i = 0 To dtProSeq.Rows.Count - 1
            Dim iSeq As Integer = dtProSeq(i).Sequence
            Dim iCurrSeq As Integer = g_iSequence
        Next
    End Sub

    ''' <summary>
    ''' Sets EODLock on every GlobalSdf row for the current company. SodChangeBizDate reads this
    ''' flag from the first row.
    ''' </summary>
    Private Sub UpdateEODFlag(ByVal v_bEODLock As Boolean)
        Dim daGlobal As New URServer.dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        daGlobal.Connection = FendarenCommon.GetConnection()
        Dim dtGlobal As New dsCommonSdf.GlobalSdfDataTable
        dtGlobal = daGlobal.GetDataByCompanyID(g_CompanyID)
        For Each drGlobal As dsCommonSdf.GlobalSdfRow In dtGlobal
            drGlobal.EODLock = v_bEODLock
        Next
        daGlobal.Update(dtGlobal)
    End Sub

    ''' <summary>
    ''' The dormant-status procedure does the update. Each returned row adds account code and
    ''' description, with no separator between them, and entries are joined by ";".
    ''' </summary>
    Private Sub UpdDormantAccount(ByVal v_dtDate As Date, ByVal v_sAccountCode As String, ByRef r_sMsg As String)
        Dim daDormant As New URServer.dsAccountTableAdapters.sp_UpdateAccountDormantStatusTableAdapter
        daDormant.Connection = FendarenCommon.GetConnection()
        Dim dtDormant As New dsAccount.sp_UpdateAccountDormantStatusDataTable
        dtDormant = daDormant.GetData(v_dtDate, v_sAccountCode)
        For i = 0 To dtDormant.Rows.Count - 1
            If r_sMsg = "" Then
                r_sMsg = dtDormant(i).qAccCode & dtDormant(i).Description
            Else
                r_sMsg = r_sMsg & ";" & dtDormant(i).qAccCode & dtDormant(i).Description
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rolls FIFO lots and then unit transaction cost for the given filters. FIFO rolling runs
    ''' before the cost roll, and the cost roll always runs.
    ''' </summary>
    Public Sub RollTransactionCost(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date)
        Dim daFIFO As New URServer.dsTransactionTableAdapters.sp_RollFIFOMethodTableAdapter
        daFIFO.Connection = FendarenCommon.GetConnection()
        daFIFO.CommandTimeout = 3600

        If v_sFundCode = "%%" Then
            ' For "%%", GetDesc is called with the key and column reversed (qFundCode looked up by
            ' RedeemMethod "1"). FIFO rolling runs unless that lookup returns "0".
            If GetDesc("qFundCode", "FundSdf", "RedeemMethod", "1") <> "0" Then
                daFIFO.RollFIFOMethod(v_sFundCode, v_sAccountCode, v_sAgentCode, v_dtDate)
            End If
        Else
            ' For one fund, FIFO rolling runs only when its RedeemMethod is "1".
            If GetDesc("RedeemMethod", "FundSdf", "qFundCode", v_sFundCode) = "1" Then
                daFIFO.RollFIFOMethod(v_sFundCode, v_sAccountCode, v_sAgentCode, v_dtDate)
            End If
        End If


        Dim daTrnCost As New URServer.dsTransactionTableAdapters.sp_RollUnitTrnCostTableAdapter
        daTrnCost.Connection = FendarenCommon.GetConnection()
        daTrnCost.RollUnitTrnCost(v_dtDate, v_sFundCode, v_sAccountCode, v_sAgentCode)

    End Sub

    ''' <summary>
    ''' Runs the reinvestment procedure for the date and event filter and appends one "event -
    ''' message" entry per returned row.
    ''' </summary>
    Public Sub ExecReInvestmentProcess(ByVal v_dtReInvDate As DateTime, ByVal v_sEventID As String, ByRef r_sMsg As String)
        Dim daUnitTrn As New URServer.dsTransactionTableAdapters.spEODUpdateReInvUnitTableAdapter
        daUnitTrn.Connection = FendarenCommon.GetConnection()
        Dim dtUnitTrn As New dsTransaction.spEODUpdateReInvUnitDataTable

        dtUnitTrn = daUnitTrn.GetData(v_dtReInvDate, v_sEventID, ServiceSecurityContext.Current.PrimaryIdentity.Name)
        For i = 0 To dtUnitTrn.Rows.Count - 1
            If r_sMsg = "" Then
                r_sMsg = dtUnitTrn(i).qEventID & " - " & dtUnitTrn(i).Msg
            Else
                r_sMsg = r_sMsg & ";" & dtUnitTrn(i).qEventID & " - " & dtUnitTrn(i).Msg
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts the income distribution process for every event with this ex-date and status "N",
    ''' passing the shared message string through.
    ''' </summary>
    Public Sub ExecIncDistEvent(ByVal v_dtExDate As DateTime, ByRef r_sMsg As String)
        Dim daIncDistEvent As New URServer.dsTransactionTableAdapters.IncomeDistributionEventTableAdapter
        daIncDistEvent.Connection = FendarenCommon.GetConnection()
        Dim dtIncDistEvent As New dsTransaction.IncomeDistributionEventDataTable
        Dim oCIncome As New ClassIncomeDistribution
        dtIncDistEvent = daIncDistEvent.GetDataByExDateNStatus(v_dtExDate, "N")
        For j = 0 To dtIncDistEvent.Rows.Count - 1
            oCIncome.GenIncomeDistributionProcess(dtIncDistEvent(j).qEventID, r_sMsg, "")
        Next
    End Sub

    ''' <summary>
    ''' The matured-fund procedure creates the redemption orders. Only the first returned row's
    ''' message is appended.
    ''' </summary>
    Public Sub AutoRedeemMaturedFund(ByVal v_dtBizDate As DateTime, ByRef r_sMsg As String)
        Dim daAutoRedeemMaturedFund As New URServer.dsTransactionTableAdapters.spAutoCreateMaturedFundUROrderTableAdapter
        daAutoRedeemMaturedFund.Connection = FendarenCommon.GetConnection()
        Dim dtAutoRedeemMaturedFund As New dsTransaction.spAutoCreateMaturedFundUROrderDataTable
        dtAutoRedeemMaturedFund = daAutoRedeemMaturedFund.GetData(v_dtBizDate, g_CompanyID, ServiceSecurityContext.Current.PrimaryIdentity.Name)
        If dtAutoRedeemMaturedFund.Rows.Count > 0 Then
            If r_sMsg = "" Then
                r_sMsg = dtAutoRedeemMaturedFund(0).Msg
            Else
                r_sMsg = r_sMsg & ";" & dtAutoRedeemMaturedFund(0).Msg
            End If
        End If
    End Sub

#End Region

End Class
