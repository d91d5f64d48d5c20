' Moves unit-trust prices and transactions between this server's database and a second database
' opened through GetConnectionOnePort. It imports prices from that database, from a spreadsheet or
' from a manual table. It pushes daily creation and cancellation summaries back as pricing input.
' It also saves, approves, rejects, edits, reverses and cancels orders and UnitTrn rows. Almost
' every method builds its own typed table adapter, points it at GetConnection or
' GetConnectionOnePort, changes rows in memory and writes them back with Update. Multi-row writes
' run in a TransactionScope with TransactionScopeOption.Required, so nested calls such as
' ReverseUnitTrn join the caller's transaction instead of committing alone.
Imports System.ServiceModel.Security
Imports System.ServiceModel
Imports System.Transactions
Imports URServer.dsTransaction
Imports URServer.dsTransactionTableAdapters
Imports URServer.dsAccount
Imports URServer.DSOnePortfolio

''' <summary>
''' The class declares no fields, so instances carry no state between calls. EditUnitTrn and
''' RevPerfFeeEqualUploadedTrn create fresh instances of it, and those behave the same as the
''' caller's.
''' </summary>
Public Class ClassTransaction



    ''' <summary>
    ''' The status goes straight to the adapter query GetDataFilterOutByStatus, and its table is
    ''' returned unchanged. Which rows are kept or dropped is decided entirely inside that query.
    ''' </summary>
    Public Function GetUnitOrderFilterOutbyStatus(ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable
        Dim ta_Order As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter
        ta_Order.Connection = GetConnection()

        Return ta_Order.GetDataFilterOutByStatus(v_sStatus)
    End Function
    ''' <summary>
    ''' Replaces the UnitPricesTrn rows for a value date with the prices held in the other database.
    ''' Missing prices are handled at two levels. If the whole set is missing or all zero, an
    ''' exception is thrown and the method never returns False. If only some funds are unpriced,
    ''' each one is appended to r_sMsg and the remaining funds are still saved.
    ''' </summary>
    Public Function ImportUnitPrice(ByVal v_dtValDate As Date, ByRef r_sMsg As String) As Boolean
        Dim i As Integer = 1
        Dim tbUnitPrice As New URServer.dsTransactionTableAdapters.UnitPricesTrnTableAdapter
        tbUnitPrice.Connection = GetConnection()

        ' In monthly mode this date is the start of both the delete window and the fetch window
        ' below.
        Dim dtLastMonthEnd As Date = ClassCommonLib.GetLastMonthCloseDate(v_dtValDate)

        Dim blnSuccess As Boolean = False
        ' Old rows are cleared before the existence checks further down, and this method opens no
        ' transaction scope of its own. So if one of those checks throws, the date is left with no
        ' prices until the import succeeds on a rerun.
        tbUnitPrice.DeleteUnitPricesTrnbyValuedate(v_dtValDate)
        ' In monthly mode, every stored price from the last month close up to the value date is
        ' removed, because the fetch below brings the whole range back. Otherwise the interval
        ' delete covers only the value date itself.
        If g_ProcessType() = "MONTHLY" Then
            tbUnitPrice.DeleteUnitPricesTrnbyValueDateInterval(dtLastMonthEnd, v_dtValDate)
        Else
            tbUnitPrice.DeleteUnitPricesTrnbyValueDateInterval(v_dtValDate, v_dtValDate)
        End If

        '===========================Begin Check Unit Price Existence in OP================================
        Dim sFundListOP As String = ""

        ' Only funds with status "A" are included. Their AltFundCode values are joined with a
        ' trailing pipe: two funds F1 and F2 give "F1|F2|". That string is the filter the other
        ' database's queries receive.
        Dim tbFund As New URServer.dsAccountTableAdapters.FundSdfAltFundCodeTableAdapter
        tbFund.Connection = GetConnection()
        Dim dtFund As New dsAccount.FundSdfAltFundCodeDataTable
        dtFund = tbFund.GetDataByStatus("A")

        For Each drFund As dsAccount.FundSdfAltFundCodeRow In dtFund
            sFundListOP += drFund.AltFundCode & "|"
        Next

        ' The price source lives in the other database, so this adapter uses GetConnectionOnePort
        ' rather than GetConnection.
        Dim taUnitPricingOP As New URServer.DSOnePortfolioTableAdapters.BoAAAUPricingTrnTableAdapter
        taUnitPricingOP.Connection = GetConnectionOnePort()
        Dim dtUnitPricingOP As New DSOnePortfolio.BoAAAUPricingTrnDataTable
        ' This is the date prices are actually read for. It starts equal to the value date and
        ' moves back only when the holiday check below fires.
        Dim v_dtBizDate As Date = v_dtValDate


        ' The GlobalSdf value for the company goes through CBool. "True", "False" or a number
        ' convert normally, but an empty or other text makes CBool throw before any price is read.
        Dim iSettingValue As Boolean = CBool(GetDesc("SkipWeekendHoliday", "GlobalSdf", "qCompanyID", g_CompanyID))
        'This setting is to check if any weekend or holiday. If yes, then take the previous work day
        If iSettingValue = True Then
            Dim ta_Cont As New URServer.dsCommonSdfTableAdapters.sp_CheckWeekendHolidayTableAdapter
            ta_Cont.Connection = GetConnection()
            Dim dt_Cont As New dsCommonSdf.sp_CheckWeekendHolidayDataTable
            ' The procedure returns one row whose Result is nonzero on a weekend or holiday for
            ' "MY". In that case GetWorkDay with -1 picks the previous working day, so a Saturday
            ' value date reads the preceding Friday's prices.
            dt_Cont = ta_Cont.CheckWeekendHoliday("MY", v_dtValDate)
            If dt_Cont(0).Result <> 0 Then
                v_dtBizDate = GetWorkDay(v_dtValDate, -1, "MY")
            End If
        End If

        ' In monthly mode the fetch covers every valuation from the last month close to the
        ' business date. Otherwise it reads the single business date. Both use the active-fund
        ' list built above.
        If g_ProcessType() = "MONTHLY" Then
            dtUnitPricingOP = taUnitPricingOP.GetDataByFundListwithDateRangeAll(dtLastMonthEnd, v_dtBizDate, sFundListOP)
        Else
            dtUnitPricingOP = taUnitPricingOP.GetDataByFundListAll(v_dtBizDate, sFundListOP)
        End If


        ' Two separate failures are raised here. The first is an empty result. The second is rows
        ' that exist but whose BuyPrice values sum to zero, meaning every fund is present yet none
        ' is priced for that day.
        If dtUnitPricingOP.Rows.Count < 1 Then
            Throw New Exception("Price not Found at OnePortfolio as at " & v_dtValDate & "!")
        Else
            'Check identify whole day (Saturday, Sunday and Public Holiday) no price
            If dtUnitPricingOP.Compute("Sum(BuyPrice)", "") = 0 Then
                Throw New Exception("Please Generate Unit Pricing at OnePortfolio as at " & v_dtValDate & "!")
            End If
        End If
        '===========================End Check Unit Price Existence in OP================================
        Dim tbUnitPriceIn As New URServer.dsTransactionTableAdapters.UnitPricesTrnTableAdapter
        tbUnitPriceIn.Connection = GetConnection()
        Dim dtUnitPriceIn As New dsTransaction.UnitPricesTrnDataTable
        Dim drUnitPriceIn As dsTransaction.UnitPricesTrnRow

        ' Each source row either adds a "Price not Found" note (when BuyPrice is zero) or becomes
        ' a new UnitPricesTrn row in memory. Nothing is written until the single Update after the
        ' loop.
        For Each Unitdr As DSOnePortfolio.BoAAAUPricingTrnRow In dtUnitPricingOP
            If Unitdr.BuyPrice = 0 Then
                If r_sMsg = "" Then
                    ' The message shows the fund's qFundCode looked up from its AltFundCode, not
                    ' the code used by the other database. Several missing funds are joined with
                    ' ";".
                    r_sMsg = GetDesc("qFundCode", "FundSdf", "AltFundCode", Unitdr.qFundCode) & " - Price not Found!"
                Else
                    r_sMsg = r_sMsg & ";" & GetDesc("qFundCode", "FundSdf", "AltFundCode", Unitdr.qFundCode) & " - Price not Found!"
                End If

            Else
                drUnitPriceIn = dtUnitPriceIn.NewUnitPricesTrnRow
                With drUnitPriceIn
                    .ValueDate = Unitdr.qValDate

                    'Adjust the Value Date pricing if the Public Holiday is business date

                    If Unitdr.qValDate = v_dtBizDate AndAlso v_dtValDate > v_dtBizDate Then
                        .ValueDate = v_dtValDate
                    End If

                    ' GetDesc maps the source AltFundCode back to this database's qFundCode, so
                    ' stored prices are keyed by the local fund code.
                    .qFundCode = GetDesc("qFundCode", "FundSdf", "AltFundCode", Unitdr.qFundCode)
                    .BuyPrice = CDbl(Unitdr.BuyPrice)
                    .RedeemPrice = CDbl(Unitdr.SellPrice)
                    ' ValuePrice is filled from BuyPrice, while the source ValPrice goes only into
                    ' ValuePrice12D.
                    .ValuePrice = CDbl(Unitdr.BuyPrice)
                    .ValuePrice12D = CDbl(Unitdr.ValPrice)
                    .HWM = CDbl(Unitdr.HWM)
                    .GrossPerfFeePrice = CDbl(Unitdr.GrossPerfFeePrice)
                    ' Reading the caller's name needs an active WCF call with a security context.
                    ' Without one, ServiceSecurityContext.Current is Nothing and this line fails.
                    .LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                    .LastKeyInDate = g_dtSysNow
                End With
                dtUnitPriceIn.Rows.Add(drUnitPriceIn)
                i = i + 1
            End If
        Next
        ' One Update inserts every row added in the loop. Because the matching rows were deleted
        ' at the start, these inserts do not collide with old rows for the same dates.
        tbUnitPriceIn.Update(dtUnitPriceIn)

        ' True is returned even when r_sMsg gained "Price not Found" notes. Callers must read the
        ' message to spot partly priced days.
        blnSuccess = True
        Return blnSuccess
    End Function

    ''' <summary>
    ''' Sends one summary row per fund and value date into the other database's pricing-input
    ''' tables. Three settings choose the target table: the plain input table, the settle-date
    ''' table, or the performance-fee equalisation table. A fund missing from aaAAAFundSdf, or a
    ''' pricing date already closed, only produces a message and the row is skipped. The function
    ''' returns True once the loop ends, and exceptions propagate.
    ''' </summary>
    Public Function UploadCRCNToOP(ByVal v_DT As DataTable, ByRef v_sMsg As String, ByVal v_bReInvOnly As Boolean) As Boolean
        Dim taBoAAAUPricingOP As New URServer.DSOnePortfolioTableAdapters.BoAAAUPricingTrnTableAdapter
        taBoAAAUPricingOP.Connection = GetConnectionOnePort()
        Dim dtBoAAAUPricingOP As New DSOnePortfolio.BoAAAUPricingTrnDataTable
        Dim taBoAAAUPricingInputOP As New URServer.DSOnePortfolioTableAdapters.BoAAAUPricingInputTrnTableAdapter
        taBoAAAUPricingInputOP.Connection = GetConnectionOnePort()
        Dim dtBoAAAUPricingInputOP As New DSOnePortfolio.BoAAAUPricingInputTrnDataTable
        Dim drBoAAAUPricingInputOP As DSOnePortfolio.BoAAAUPricingInputTrnRow

        'Begin Add on 29 Aug 2018
        Dim taSquareOnePortSetting As New URServer.DSOnePortfolioTableAdapters._SettingTableAdapter
        taSquareOnePortSetting.Connection = GetConnectionOnePort()
        Dim dtSquareOnePortSetting As New DSOnePortfolio._SettingDataTable
        Dim taBoAAAUPricingInputOPSettleDate As New URServer.DSOnePortfolioTableAdapters.BoAAAUPricingInputTrnSettleDateTableAdapter
        taBoAAAUPricingInputOPSettleDate.Connection = GetConnectionOnePort()
        Dim dtBoAAAUPricingInputOPSettleDate As New DSOnePortfolio.BoAAAUPricingInputTrnSettleDateDataTable
        Dim drBoAAAUPricingInputOPSettleDate As DSOnePortfolio.BoAAAUPricingInputTrnSettleDateRow
        'End Add on 29 Aug 2018

        'Begin Add on 20 Nov 2019
        Dim taBoAAAUPricingInputOPPerfEqual As New URServer.DSOnePortfolioTableAdapters.BoAAAUPricingInputTrnPerfEqualTableAdapter
        taBoAAAUPricingInputOPPerfEqual.Connection = GetConnectionOnePort()
        Dim dtBoAAAUPricingInputOPPerfEqual As New DSOnePortfolio.BoAAAUPricingInputTrnPerfEqualDataTable
        Dim drBoAAAUPricingInputOPPerfEqual As DSOnePortfolio.BoAAAUPricingInputTrnPerfEqualRow

        'End Add on 20 Nov 2019
        Dim iCheck As Integer = 0         'Add on 19 Apr 2018
        Dim taFundSdfTier0OP As New URServer.DSOnePortfolioTableAdapters.aaAAAFundSdfTableAdapter
        taFundSdfTier0OP.Connection = GetConnectionOnePort()
        Dim dtFundSdfTier0OP As New DSOnePortfolio.aaAAAFundSdfDataTable

        'Begin Add on 19 Apr 2018
        Dim dtCheckingDT As New DataTable
        'Create the dtCheckingDT schema with same schema in v_DT. 
        '(This method is to avoid repetitive coding "v_DT.Columns.Add("ColumnName", type)". 
        'This way is risk free to the schema and Column Type varying)

        dtCheckingDT = v_DT.Clone
        ' Holds the message for the current summary row only. It is appended to v_sMsg at the
        ' bottom of each pass, and every branch sets it first.
        Dim sMsg As String = ""
        'End Add on 19 Apr 2018

        '2018-11-16 BEGIN Import Unit Creation
        Dim sUnitCreationMethod As String = ""

        ' The unit-creation setting counts as on only when its text is exactly "True". A missing
        ' setting row is treated as "False".
        dtSquareOnePortSetting = taSquareOnePortSetting.GetDataBySettingName("UPInputTm1CrMthdA")
        If dtSquareOnePortSetting.Rows.Count <> 0 Then
            sUnitCreationMethod = dtSquareOnePortSetting.Item(0).S_Value.ToString
        Else
            sUnitCreationMethod = "False"
        End If
        '2018-11-16 END Import Unit Creation

        'Begin Add on 29 Aug 2018
        Dim sCrCnSettleDateOP As String = GetSetting(g_CompanyID, "CrCntoOPWSettleDate")
        If sCrCnSettleDateOP = "" Then sCrCnSettleDateOP = "False"
        'End Add on 29 Aug 2018

        'Begin Add on 20 Nov 2019
        Dim sPerfFeeEqualisation As String = GetSetting(g_CompanyID, "PerfFeeEqualisation")
        ' As with the settle-date setting, anything except "False" selects the equalisation table.
        ' This check runs before the settle-date one, so it wins when both are on.
        If sPerfFeeEqualisation = "" Then sPerfFeeEqualisation = "False"
        'End Add on 20 Nov 2019

        For I As Integer = 0 To v_DT.Rows.Count - 1
            'Change on 6 Dec 2017
            dtFundSdfTier0OP.Clear()
            ' The fund is looked up by AltFundCode in the other database. With no match the row is
            ' reported as missing and nothing is written for it.
            dtFundSdfTier0OP = taFundSdfTier0OP.GetDataByFundCode(v_DT.Rows(I)("AltFundCode"))

            If dtFundSdfTier0OP.Rows.Count = 0 Then
                sMsg = "Alt. Fund Code: " & v_DT.Rows(I)("AltFundCode").ToString & " NOT EXIST in OnePortfolio!"
            Else
                ' Clearing the old pricing rows matters less than the reassignment below, which
                ' replaces the table object. The net effect is that nothing from the previous fund
                ' leaks into this pass.
                dtBoAAAUPricingOP.Clear()
                ' With the creation setting on, the adapter's last-valuation-date query is tried
                ' first. If its first row's UnitCreationMethod is not "A", the exact fund-and-date
                ' query is used instead. An empty first result keeps the empty table and skips the
                ' fallback.
                If sUnitCreationMethod = "True" Then
                    dtBoAAAUPricingOP = taBoAAAUPricingOP.GetDataByFundNLastValDate(v_DT.Rows(I)("AltFundCode"), v_DT.Rows(I)("ValueDate"))
                    If dtBoAAAUPricingOP.Rows.Count <> 0 Then
                        If dtBoAAAUPricingOP.Item(0).UnitCreationMethod <> "A" Then
                            dtBoAAAUPricingOP.Clear()
                            dtBoAAAUPricingOP = taBoAAAUPricingOP.GetDataByFundNDate(v_DT.Rows(I)("AltFundCode"), v_DT.Rows(I)("ValueDate"))
                        End If
                    End If
                Else
                    dtBoAAAUPricingOP = taBoAAAUPricingOP.GetDataByFundNDate(v_DT.Rows(I)("AltFundCode"), v_DT.Rows(I)("ValueDate"))
                End If

                ' The closed check applies only when exactly one pricing row came back. The
                ' message shows both the requested value date and the pricing row's qValDate,
                ' because the two can differ when the last-valuation query was used.
                If dtBoAAAUPricingOP.Rows.Count = 1 AndAlso dtBoAAAUPricingOP(0).CloseFlag = "T" Then
                    sMsg = v_DT.Rows(I)("qFundCode").ToString & " (" & v_DT.Rows(I)("AltFundCode").ToString & "): " & Format(v_DT.Rows(I)("ValueDate"), "dd/MMM/yyyy") & " (Pricing Date - " & Format(dtBoAAAUPricingOP(0).qValDate, "dd/MMM/yyyy") & ") already CLOSED in OnePortfolio!"
                Else
                    ' The row is copied into dtCheckingDT before the Select below runs, so a count
                    ' of 1 means this is the first summary row for this fund and date in the
                    ' current call.
                    dtCheckingDT.Rows.Add(v_DT.Rows(I).ItemArray)             'Modified on 6 Dec 2017

                    'Begin Add on 20 Nov 2019
                    If sPerfFeeEqualisation = "False" Then
                        ' Plain mode keys the input row by fund and value date only. This is the
                        ' only branch that never reads the SettleDate column of the summary.
                        If sCrCnSettleDateOP = "False" Then 'Modified on 1 Aug 2018
                            dtBoAAAUPricingInputOP.Clear()

                            ' On the first occurrence of a fund and date (and only when not in
                            ' reinvest-only mode), stored input is deleted so the totals start
                            ' from zero. A later summary row for the same pair then finds and
                            ' overwrites the row just written, so the last duplicate wins.
                            ' Reinvest-only calls never delete, which keeps the other figures
                            ' already stored.
                            If v_bReInvOnly = False And dtCheckingDT.Select("ValueDate = '" & v_DT.Rows(I)("ValueDate") & "' And AltFundCode = '" & v_DT.Rows(I)("AltFundCode") & "'").Count = 1 Then
                                taBoAAAUPricingInputOP.DeleteByFundNDate(v_DT.Rows(I)("ValueDate"), v_DT.Rows(I)("AltFundCode"))    'Modified On 7 Dec 2017
                            End If

                            ' After the delete this normally finds nothing, and a fresh row is
                            ' built. It finds a row in reinvest-only mode or for a repeated pair.
                            dtBoAAAUPricingInputOP = taBoAAAUPricingInputOP.GetDataByFundNDate(v_DT.Rows(I)("AltFundCode"), v_DT.Rows(I)("ValueDate"))
                            'Modified on 7 Dec 2017
                            If dtBoAAAUPricingInputOP.Rows.Count = 0 Then
                                ' A new row starts with every amount at zero and both flags False.
                                ' Columns the current mode does not copy then hold a defined
                                ' value.
                                drBoAAAUPricingInputOP = dtBoAAAUPricingInputOP.NewBoAAAUPricingInputTrnRow
                                drBoAAAUPricingInputOP.qFundCode = v_DT.Rows(I)("AltFundCode")
                                drBoAAAUPricingInputOP.qValDate = v_DT.Rows(I)("ValueDate")
                                drBoAAAUPricingInputOP.FlagUnitBonus = False
                                drBoAAAUPricingInputOP.FlagUnitOnly = False
                                drBoAAAUPricingInputOP.UnitsBonus = 0
                                drBoAAAUPricingInputOP.UnitsCreated = 0
                                drBoAAAUPricingInputOP.UnitsReInvest = 0
                                drBoAAAUPricingInputOP.UnitsRedeem = 0
                                drBoAAAUPricingInputOP.DollarBonus = 0
                                drBoAAAUPricingInputOP.DollarCreated = 0
                                drBoAAAUPricingInputOP.DollarRedeem = 0
                                drBoAAAUPricingInputOP.DollarReinvest = 0
                                ' A value of 1 marks a newly created input row and 0 an existing
                                ' one. It only decides whether the final message says "Uploaded"
                                ' or "Updated".
                                iCheck = 1
                            Else
                                drBoAAAUPricingInputOP = dtBoAAAUPricingInputOP.Item(0)
                                iCheck = 0
                            End If

                            'End Modified on 7 Dec 2017
                            With drBoAAAUPricingInputOP
                                ' Full mode overwrites bonus, created and redeemed units and
                                ' amounts, and FlagUnitBonus. Reinvest-only mode skips all of
                                ' these and changes only the two reinvestment columns below.
                                If v_bReInvOnly = False Then
                                    .UnitsBonus = v_DT.Rows(I)("UnitsBonus")
                                    .UnitsCreated = v_DT.Rows(I)("UnitsCreated")
                                    .UnitsRedeem = v_DT.Rows(I)("UnitsRedeem")
                                    .DollarBonus = v_DT.Rows(I)("DollarBonus")
                                    .DollarCreated = v_DT.Rows(I)("DollarCreated")
                                    .DollarRedeem = v_DT.Rows(I)("DollarRedeem")
                                    .FlagUnitBonus = v_DT.Rows(I)("FlagUnitBonus")
                                End If
                                .UnitsReInvest = v_DT.Rows(I)("UnitsReInvest")
                                .DollarReinvest = v_DT.Rows(I)("DollarReinvest")
                                .KeyInDate = g_dtSysNow
                                ' KeyInBy is the caller's name prefixed with "OR-", which marks
                                ' rows written through this upload.
                                .KeyInBy = "OR-" & ServiceSecurityContext.Current.PrimaryIdentity.Name  'Add the OR- in the beginning  Add on 28 Aug 2018
                            End With
                            'Begin Modified on 7 Dec 2017
                            If dtBoAAAUPricingInputOP.Rows.Count = 0 Then
                                ' Only a newly built row needs adding. An existing row already
                                ' belongs to the table and is saved by the following Update as a
                                ' modification.
                                dtBoAAAUPricingInputOP.Rows.Add(drBoAAAUPricingInputOP)
                            End If
                            'End Modified on 7 Dec 2017
                            taBoAAAUPricingInputOP.Update(dtBoAAAUPricingInputOP)
                        Else
                            dtBoAAAUPricingInputOPSettleDate.Clear()

                            ' The delete here is by fund and value date, but the fetch below also
                            ' matches SettleDate. For two summary rows of one fund and date with
                            ' settle dates D1 and D2, the first wipes all stored rows and inserts
                            ' D1. The second sees a count of 2, keeps D1 and inserts D2.
                            If v_bReInvOnly = False And dtCheckingDT.Select("ValueDate = '" & v_DT.Rows(I)("ValueDate") & "' And AltFundCode = '" & v_DT.Rows(I)("AltFundCode") & "'").Count = 1 Then
                                taBoAAAUPricingInputOPSettleDate.DeleteByFundNDate(v_DT.Rows(I)("ValueDate"), v_DT.Rows(I)("AltFundCode"))    'Modified On 7 Dec 2017
                            End If

                            ' This branch needs a SettleDate column in the summary table, because
                            ' it becomes part of the row key.
                            dtBoAAAUPricingInputOPSettleDate = taBoAAAUPricingInputOPSettleDate.GetDataByFundValDateNSettleDate(v_DT.Rows(I)("AltFundCode"), v_DT.Rows(I)("ValueDate"), v_DT.Rows(I)("SettleDate"))
                            'Modified on 7 Dec 2017
                            If dtBoAAAUPricingInputOPSettleDate.Rows.Count = 0 Then
                                drBoAAAUPricingInputOPSettleDate = dtBoAAAUPricingInputOPSettleDate.NewBoAAAUPricingInputTrnSettleDateRow
                                drBoAAAUPricingInputOPSettleDate.qFundCode = v_DT.Rows(I)("AltFundCode")
                                drBoAAAUPricingInputOPSettleDate.qValDate = v_DT.Rows(I)("ValueDate")
                                drBoAAAUPricingInputOPSettleDate.SettleDate = v_DT.Rows(I)("SettleDate")
                                drBoAAAUPricingInputOPSettleDate.FlagUnitBonus = False
                                drBoAAAUPricingInputOPSettleDate.FlagUnitOnly = False
                                drBoAAAUPricingInputOPSettleDate.UnitsBonus = 0
                                drBoAAAUPricingInputOPSettleDate.UnitsCreated = 0
                                drBoAAAUPricingInputOPSettleDate.UnitsReInvest = 0
                                drBoAAAUPricingInputOPSettleDate.UnitsRedeem = 0
                                drBoAAAUPricingInputOPSettleDate.DollarBonus = 0
                                drBoAAAUPricingInputOPSettleDate.DollarCreated = 0
                                drBoAAAUPricingInputOPSettleDate.DollarRedeem = 0
                                drBoAAAUPricingInputOPSettleDate.DollarReinvest = 0
                                iCheck = 1
                            Else
                                drBoAAAUPricingInputOPSettleDate = dtBoAAAUPricingInputOPSettleDate.Item(0)
                                iCheck = 0
                            End If

                            'End Modified on 7 Dec 2017
                            With drBoAAAUPricingInputOPSettleDate
                                ' Same split as the plain branch: reinvestment figures are always
                                ' written, and everything else only outside reinvest-only mode.
                                If v_bReInvOnly = False Then
                                    .UnitsBonus = v_DT.Rows(I)("UnitsBonus")
                                    .UnitsCreated = v_DT.Rows(I)("UnitsCreated")
                                    .UnitsRedeem = v_DT.Rows(I)("UnitsRedeem")
                                    .DollarBonus = v_DT.Rows(I)("DollarBonus")
                                    .DollarCreated = v_DT.Rows(I)("DollarCreated")
                                    .DollarRedeem = v_DT.Rows(I)("DollarRedeem")
                                    .FlagUnitBonus = v_DT.Rows(I)("FlagUnitBonus")
                                End If
                                .UnitsReInvest = v_DT.Rows(I)("UnitsReInvest")
                                .DollarReinvest = v_DT.Rows(I)("DollarReinvest")
                                .KeyInDate = g_dtSysNow
                                .KeyInBy = "OR-" & ServiceSecurityContext.Current.PrimaryIdentity.Name  'Add the OR- in the beginning  Add on 18 Jan 2020
                            End With
                            'Begin Modified on 7 Dec 2017
                            If dtBoAAAUPricingInputOPSettleDate.Rows.Count = 0 Then
                                dtBoAAAUPricingInputOPSettleDate.Rows.Add(drBoAAAUPricingInputOPSettleDate)
                            End If
                            'End Modified on 7 Dec 2017
                            taBoAAAUPricingInputOPSettleDate.Update(dtBoAAAUPricingInputOPSettleDate)
                        End If
                    Else
                        ' The equalisation branch uses the same delete-on-first-occurrence and
                        ' settle-date keying as the settle-date branch. It adds four equalisation
                        ' and contingent-redemption columns and a FlagRedeemUnitOnly flag that
                        ' starts False.
                        dtBoAAAUPricingInputOPPerfEqual.Clear()

                        If v_bReInvOnly = False And dtCheckingDT.Select("ValueDate = '" & v_DT.Rows(I)("ValueDate") & "' And AltFundCode = '" & v_DT.Rows(I)("AltFundCode") & "'").Count = 1 Then
                            taBoAAAUPricingInputOPPerfEqual.DeleteByFundNDate(v_DT.Rows(I)("ValueDate"), v_DT.Rows(I)("AltFundCode"))    'Modified On 7 Dec 2017
                        End If

                        ' The summary row must also supply EqualCreditUnit, EqualCreditAmt,
                        ' ContRedeemUnit, ContRedeemAmt and PerfFeePayableAmt columns for this
                        ' mode.
                        dtBoAAAUPricingInputOPPerfEqual = taBoAAAUPricingInputOPPerfEqual.GetDataByFundValDateNSettleDate(v_DT.Rows(I)("AltFundCode"), v_DT.Rows(I)("ValueDate"), v_DT.Rows(I)("SettleDate"))
                        'Modified on 7 Dec 2017
                        If dtBoAAAUPricingInputOPPerfEqual.Rows.Count = 0 Then
                            drBoAAAUPricingInputOPPerfEqual = dtBoAAAUPricingInputOPPerfEqual.NewBoAAAUPricingInputTrnPerfEqualRow
                            drBoAAAUPricingInputOPPerfEqual.qFundCode = v_DT.Rows(I)("AltFundCode")
                            drBoAAAUPricingInputOPPerfEqual.qValDate = v_DT.Rows(I)("ValueDate")
                            drBoAAAUPricingInputOPPerfEqual.SettleDate = v_DT.Rows(I)("SettleDate")
                            drBoAAAUPricingInputOPPerfEqual.FlagUnitBonus = False
                            drBoAAAUPricingInputOPPerfEqual.FlagUnitOnly = False
                            drBoAAAUPricingInputOPPerfEqual.FlagRedeemUnitOnly = False
                            drBoAAAUPricingInputOPPerfEqual.UnitsBonus = 0
                            drBoAAAUPricingInputOPPerfEqual.UnitsCreated = 0
                            drBoAAAUPricingInputOPPerfEqual.UnitsReInvest = 0
                            drBoAAAUPricingInputOPPerfEqual.UnitsRedeem = 0
                            drBoAAAUPricingInputOPPerfEqual.DollarBonus = 0
                            drBoAAAUPricingInputOPPerfEqual.DollarCreated = 0
                            drBoAAAUPricingInputOPPerfEqual.DollarRedeem = 0
                            drBoAAAUPricingInputOPPerfEqual.DollarReinvest = 0
                            drBoAAAUPricingInputOPPerfEqual.EqualCreditUnit = 0
                            drBoAAAUPricingInputOPPerfEqual.EqualCreditAmt = 0
                            drBoAAAUPricingInputOPPerfEqual.ContRedeemUnit = 0
                            drBoAAAUPricingInputOPPerfEqual.ContRedeemAmt = 0
                            iCheck = 1
                        Else
                            drBoAAAUPricingInputOPPerfEqual = dtBoAAAUPricingInputOPPerfEqual.Item(0)
                            iCheck = 0
                        End If

                        'End Modified on 7 Dec 2017
                        With drBoAAAUPricingInputOPPerfEqual
                            ' The equalisation-credit and contingent-redemption figures are
                            ' replaced only in full mode. A reinvest-only call leaves them as
                            ' stored.
                            If v_bReInvOnly = False Then
                                .UnitsBonus = v_DT.Rows(I)("UnitsBonus")
                                .UnitsCreated = v_DT.Rows(I)("UnitsCreated")
                                .UnitsRedeem = v_DT.Rows(I)("UnitsRedeem")
                                .DollarBonus = v_DT.Rows(I)("DollarBonus")
                                .DollarCreated = v_DT.Rows(I)("DollarCreated")
                                .DollarRedeem = v_DT.Rows(I)("DollarRedeem")
                                .FlagUnitBonus = v_DT.Rows(I)("FlagUnitBonus")
                                .EqualCreditUnit = v_DT.Rows(I)("EqualCreditUnit")
                                .EqualCreditAmt = v_DT.Rows(I)("EqualCreditAmt")
                                .ContRedeemUnit = v_DT.Rows(I)("ContRedeemUnit")
                                .ContRedeemAmt = v_DT.Rows(I)("ContRedeemAmt")

                            End If
                            .UnitsReInvest = v_DT.Rows(I)("UnitsReInvest")
                            .DollarReinvest = v_DT.Rows(I)("DollarReinvest")
                            .KeyInDate = g_dtSysNow
                            .KeyInBy = "OR-" & ServiceSecurityContext.Current.PrimaryIdentity.Name  'Add the OR- in the beginning  Add on 18 Jan 2020
                        End With
                        'Begin Modified on 7 Dec 2017
                        If dtBoAAAUPricingInputOPPerfEqual.Rows.Count = 0 Then
                            dtBoAAAUPricingInputOPPerfEqual.Rows.Add(drBoAAAUPricingInputOPPerfEqual)
                        End If
                        'End Modified on 7 Dec 2017
                        taBoAAAUPricingInputOPPerfEqual.Update(dtBoAAAUPricingInputOPPerfEqual)

                        ' The summary's PerfFeePayableAmt is copied onto the first pricing row
                        ' fetched earlier and saved. This needs at least one pricing row for the
                        ' fund and date, otherwise indexing the first row throws and ends the
                        ' whole upload.
                        dtBoAAAUPricingOP(0).OvrPerfFeeC = v_DT.Rows(I)("PerfFeePayableAmt")
                        taBoAAAUPricingOP.Update(dtBoAAAUPricingOP)

                    End If
                    'End Add on 20 Nov 2019

                    sMsg = v_DT.Rows(I)("qFundCode").ToString & " (" & v_DT.Rows(I)("AltFundCode").ToString & ")Then: " & Format(v_DT.Rows(I)("ValueDate"), "dd/MMM/yyyy") & _
                            IIf(v_bReInvOnly = True, " ReInvest", " Total") & " Units and Amounts " & IIf(iCheck = 1, "Uploaded", "Updated") & " to OnePortfolio!"
                End If
            End If

            ' Messages from all summary rows build up in v_sMsg, separated by ";". Any text the
            ' caller put there first is kept in front.
            If v_sMsg = "" Then
                v_sMsg = sMsg
            Else
                v_sMsg = v_sMsg & ";" & sMsg
            End If
        Next

        ' No path in the loop returns False. Failures reach the caller only as exceptions or as
        ' message text.
        UploadCRCNToOP = True
    End Function

    ''' <summary>
    ''' Runs the summary-and-upload step for one business date and optional fund. Success and
    ''' "nothing to send" both end up as ";"-separated text in r_sMsg, and this method never throws
    ''' for an empty day.
    ''' </summary>
    Public Sub OPCrCnIntegration(ByVal v_dtBizDate As Date, ByRef r_sMsg As String, ByVal v_sFundCode As String, ByVal v_bReInvOnly As Boolean)
        Dim dtCrCnSummary As New DataTable
        ' Start and end are the same date, so only that day is summarised. "%%" is passed as the
        ' fund-universe argument.
        dtCrCnSummary = GetCrCnSummaryByValueDate(v_dtBizDate, v_dtBizDate, "%%", v_sFundCode)

        '2017-08-01 BEGIN: Add ReInvest to OP and Redeem from OP
        Dim sCrCnMsg As String = IIf(v_bReInvOnly = True, "ReInvestment Units and Amounts", "Total Units and Amounts")

        ' Only a non-empty summary reaches UploadCRCNToOP. An empty day adds a "No ... on
        ' dd/MMM/yyyy" note instead.
        If dtCrCnSummary.Rows.Count > 0 Then
            If UploadCRCNToOP(dtCrCnSummary, r_sMsg, v_bReInvOnly) = False Then
                If r_sMsg = "" Then
                    r_sMsg = "Integrate " & sCrCnMsg & " to OP: Process Aborted with Error!"
                Else
                    r_sMsg = r_sMsg & ";Integrate " & sCrCnMsg & " to OP: Process Aborted with Error!"
                End If
            End If
        Else
            If r_sMsg = "" Then
                r_sMsg = "Integrate " & sCrCnMsg & " to OP: No " & sCrCnMsg & " on " & Format(v_dtBizDate, "dd/MMM/yyyy") & " !"
            Else
                r_sMsg = r_sMsg & ";Integrate " & sCrCnMsg & " to OP: No " & sCrCnMsg & " on " & Format(v_dtBizDate, "dd/MMM/yyyy") & " !"
            End If

        End If

        '2017-08-01 END: Add ReInvest to OP and Redeem from OP
    End Sub

    ''' <summary>
    ''' Fills a fresh typed table from the summary query for a date range, fund universe and fund
    ''' code. Nothing is cached, so every call reads the database again.
    ''' </summary>
    Public Function GetCrCnSummaryByValueDate(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date, ByVal v_sFundUniverse As String, ByVal v_sFundCode As String) As dsTransaction.pGetCrCnSumbyValueDateDataTable

        Dim ta As New URServer.dsTransactionTableAdapters.pGetCrCnSumbyValueDateTableAdapter
        ta.Connection = GetConnection()
        Dim dt As New dsTransaction.pGetCrCnSumbyValueDateDataTable

        ta.Fill(dt, v_dtStartDate, v_dtEndDate, v_sFundUniverse, v_sFundCode)

        Return dt
    End Function

    ''' <summary>
    ''' Upserts UnitPricesTrn rows keyed by fund and value date. With sType "Upload" the rows come
    ''' from dtManual. Any other sType reads PriceUpload.xls from the folder in the "PriceUpload"
    ''' setting, and the incoming sFileLoc is overwritten. With sType "EOD", spreadsheet rows not
    ''' dated on the business date (or month, in monthly mode) are skipped. All writes share one
    ''' transaction, so one bad row rolls back the whole file.
    ''' </summary>
    Public Function PriceUpload(ByVal sFileLoc As String, ByVal sType As String, ByVal dtManual As DataTable, Optional ByRef r_sMesg As String = "") As String
        ' The Excel instance is started even for manual input. Each exit path below (missing file,
        ' normal end, exception) quits and releases it.
        Dim objExcel As New Microsoft.Office.Interop.Excel.Application
        Dim iCount As Long
        Dim sFileName As String
        Dim IntLoop As Long
        Dim irowcheck As Long
        Dim orowcheck As Long
        ' g_ProcessType is read once here and reused for every row of the spreadsheet.
        Dim sProcessType As String = g_ProcessType()
        Dim dr As dsTransaction.UnitPricesTrnRow
        ' r_sMesg is cleared up front. The missing-file return leaves it empty and reports through
        ' the return value instead.
        r_sMesg = ""
        ' The scope is opened without explicit options, so the default isolation applies with a
        ' ten-minute timeout. Every Update below commits only if Complete is reached after the Try
        ' block.
        Dim tsScope As New TransactionScope(TransactionScopeOption.Required, New TimeSpan(0, 10, 0))
        Using (tsScope)
            Try

                Dim ta_Price As New URServer.dsTransactionTableAdapters.UnitPricesTrnTableAdapter
                ta_Price.Connection = GetConnection()
                Dim dtPrice As New dsTransaction.UnitPricesTrnDataTable
                Dim drPrice As dsTransaction.UnitPricesTrnRow
                Dim dtPriceUpdated As New dsTransaction.UnitPricesTrnDataTable
                'Begin Manual Input
                iCount = 0
                ' For manual input, dtManual needs the columns qFundCode, ValueDate, BuyPrice,
                ' RedeemPrice, ValuePrice, ValuePrice12D, HWM and GrossPerfFeePrice. Each of them
                ' is read for every row.
                If sType = "Upload" Then
                    For X As Integer = 0 To dtManual.Rows.Count - 1
                        Dim sFundCode As String = dtManual.Rows(X).Item("qFundCode").ToString
                        ' The value date passes through its string form before becoming a Date, so
                        ' it is parsed with the server's current culture.
                        Dim dtValDate As Date = dtManual.Rows(X).Item("ValueDate").ToString

                        ' Any rows found for the fund and date are all overwritten. With none, a
                        ' new row is inserted, so each file row ends as exactly one stored price
                        ' when the key is unique.
                        dtPriceUpdated = ta_Price.GetDataByFundnValDate(sFundCode, dtValDate)

                        If dtPriceUpdated.Rows.Count > 0 Then
                            'Update Record
                            For Each dr In dtPriceUpdated
                                dr.qFundCode = sFundCode
                                dr.ValueDate = dtValDate
                                ' Prices are rounded to 9 decimals (12 for ValuePrice12D) with
                                ' Math.Round's default to-even midpoint rule. For example,
                                ' 1.23456789012 becomes 1.23456789.
                                dr.BuyPrice = Math.Round(CDbl(dtManual.Rows(X).Item("BuyPrice").ToString), 9)
                                dr.RedeemPrice = Math.Round(CDbl(dtManual.Rows(X).Item("RedeemPrice").ToString), 9)
                                dr.ValuePrice = Math.Round(CDbl(dtManual.Rows(X).Item("ValuePrice").ToString), 9)
                                dr.ValuePrice12D = Math.Round(CDbl(dtManual.Rows(X).Item("ValuePrice12D").ToString), 12)
                                dr.HWM = Math.Round(CDbl(dtManual.Rows(X).Item("HWM").ToString), 9)
                                dr.GrossPerfFeePrice = Math.Round(CDbl(dtManual.Rows(X).Item("GrossPerfFeePrice").ToString), 9)
                                dr.LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                dr.LastKeyInDate = g_dtSysNow()
                            Next
                            ta_Price.Update(dtPriceUpdated)
                        Else
                            'Insert Record
                            drPrice = dtPrice.NewUnitPricesTrnRow
                            ' The insert path builds the row the same way as the update path.
                            ' LastKeyInDate uses g_dtSysNow in both paths.
                            With drPrice
                                .qFundCode = sFundCode
                                .ValueDate = dtValDate
                                .BuyPrice = Math.Round(CDbl(dtManual.Rows(X).Item("BuyPrice").ToString), 9)
                                .RedeemPrice = Math.Round(CDbl(dtManual.Rows(X).Item("RedeemPrice").ToString), 9)
                                .ValuePrice = Math.Round(CDbl(dtManual.Rows(X).Item("ValuePrice").ToString), 9)
                                .ValuePrice12D = Math.Round(CDbl(dtManual.Rows(X).Item("ValuePrice12D").ToString), 12)
                                .HWM = Math.Round(CDbl(dtManual.Rows(X).Item("HWM").ToString), 9)
                                .GrossPerfFeePrice = Math.Round(CDbl(dtManual.Rows(X).Item("GrossPerfFeePrice").ToString), 9)
                                .LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                .LastKeyInDate = g_dtSysNow()
                            End With
                            dtPrice.Rows.Add(drPrice)

                            ' dtPrice keeps every row inserted in this call. Update sends only
                            ' rows still marked Added, because earlier ones were accepted by
                            ' previous Updates, so nothing is inserted twice.
                            ta_Price.Update(dtPrice)
                        End If

                        ' The count covers both updates and inserts. It feeds the final "N Price
                        ' Record Uploaded" message.
                        iCount = iCount + 1
                    Next
                Else
                    ' The setting supplies the folder, and the file name is appended directly. The
                    ' stored value must therefore end with a path separator.
                    sFileLoc = GetDesc("S_Value", "_Setting", "S_Name", "PriceUpload").ToString.Trim()
                    sFileName = sFileLoc + "PriceUpload.xls"
                    ' A missing file is the one spreadsheet failure that returns normally. The
                    ' message goes back as the return value, and the scope is disposed without
                    ' Complete, but nothing has been written yet.
                    If Not System.IO.File.Exists(sFileName) Then
                        objExcel.DisplayAlerts = False
                        objExcel.Quit()
                        System.GC.Collect()
                        System.GC.WaitForPendingFinalizers()
                        ' Mono: the Excel stand-in is no COM object, and ReleaseComObject throws for anything else.
                        If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                        If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objExcel)
                        PriceUpload = "File (" & sFileName & ") not exist!"
                        Exit Function
                    Else
                        ' The opened workbook's active sheet is what the Range calls below read.
                        objExcel.Workbooks.Open(sFileName)
                    End If

                    ' CountA counts non-empty cells in column A, header included. A header plus
                    ' five funds gives 6, so rows 2 to 6 are read. A blank cell between entries
                    ' lowers the count, and the last rows would then not be reached.
                    irowcheck = objExcel.WorksheetFunction.CountA(objExcel.Range("A:A"))

                    ' A count of 1 or less means only a header or an empty sheet. Nothing is
                    ' written and the message reports 0 records.
                    If irowcheck > 1 Then
                        Dim sDate As String
                        'BEGIN: ADD IF STATEMENT FOR EOD '2017-06-12
                        If sProcessType = "MONTHLY" And sType = "EOD" Then
                            ' In a monthly EOD run only month and year are compared, so every row
                            ' dated in the business month qualifies. Other runs need the exact
                            ' business day.
                            sDate = Format(g_dtBizDate(0), "MMM-yyyy")
                        Else
                            sDate = Format(g_dtBizDate(0), "dd-MMM-yyyy")
                        End If

                        ' This pre-pass counts the column B dates that match sDate at the same
                        ' granularity as the filter below.
                        If sType = "EOD" Then
                            'BEGIN: Remark Date Checking for EOD '2017-05-03
                            orowcheck = 0
                            For IntLoop = 2 To irowcheck
                                If sProcessType = "MONTHLY" Then
                                    If sDate = Format(CDate(objExcel.Range("B" & IntLoop).Value.ToString), "MMM-yyyy") Then
                                        orowcheck += 1
                                    End If
                                Else
                                    If sDate = Format(CDate(objExcel.Range("B" & IntLoop).Value.ToString), "dd-MMM-yyyy") Then
                                        orowcheck += 1
                                    End If
                                End If
                            Next
                        End If


                        ' Captured once before the loop, this timestamp is not read again. Rows
                        ' are stamped with g_dtSysNow() as each is written.
                        Dim dtLastUpdate As Date = g_dtSysNow

                        For IntLoop = 2 To irowcheck
                            ' Rows with a blank column A are skipped without being counted. The
                            ' following condition skips EOD rows whose column B date does not
                            ' match sDate. Because And binds tighter than Or, it reads as an EOD
                            ' daily mismatch or an EOD monthly mismatch.
                            If Trim(CStr(objExcel.Range("A" & IntLoop).Value)) <> "" Then
                                'BEGIN: IF EOD, SKIP IF THE DATE IS NOT EQUAL '2017-05-03
                                If Not (sType = "EOD" And sDate <> Format(CDate(objExcel.Range("B" & IntLoop).Value.ToString), "dd-MMM-yyyy") And sProcessType <> "MONTHLY" Or sType = "EOD" And sDate <> Format(CDate(objExcel.Range("B" & IntLoop).Value.ToString), "MMM-yyyy") And sProcessType = "MONTHLY") Then
                                    ' The fund code in column A is checked against FundSdf. The
                                    ' code treats a "0" result as an unknown fund and throws. The
                                    ' Catch rethrows, so every row already saved in this call
                                    ' rolls back.
                                    Dim sFundCode As String = GetDesc("qFundCode", "FundSdf", "qFundCode", Trim(CStr(objExcel.Range("A" & IntLoop).Value)))

                                    If sFundCode = "0" Then
                                        r_sMesg = "Fund Code (" & Trim(CStr(objExcel.Range("A" & IntLoop).Value)) & ") didn't exist at FundSdf. 0 Record Uploaded."
                                        Throw New Exception(r_sMesg)
                                    End If

                                    ' Column B is read as a string and converted to a Date, so it
                                    ' is parsed with the current culture, the same as the EOD
                                    ' filter.
                                    Dim dtValDate As Date = objExcel.Range("B" & IntLoop).Value.ToString

                                    dtPriceUpdated = ta_Price.GetDataByFundnValDate(sFundCode, dtValDate)

                                    If dtPriceUpdated.Rows.Count > 0 Then
                                        'Update Record
                                        For Each dr In dtPriceUpdated
                                            dr.qFundCode = sFundCode
                                            dr.ValueDate = dtValDate
                                            dr.BuyPrice = Math.Round(CDbl(Trim(objExcel.Range("C" & IntLoop).Value)), 9)
                                            dr.RedeemPrice = Math.Round(CDbl(Trim(objExcel.Range("D" & IntLoop).Value)), 9)
                                            ' A blank column E makes ValuePrice take the BuyPrice
                                            ' from column C.
                                            If Not objExcel.Range("E" & IntLoop).Value Is Nothing Then
                                                dr.ValuePrice = Math.Round(CDbl(Trim(objExcel.Range("E" & IntLoop).Value)), 9)
                                            Else
                                                dr.ValuePrice = Math.Round(CDbl(Trim(objExcel.Range("C" & IntLoop).Value)), 9)
                                            End If
                                            ' When updating, a blank F, G or H leaves the stored
                                            ' value as it was. The insert path below writes 0 for
                                            ' the same blanks.
                                            If Not objExcel.Range("F" & IntLoop).Value Is Nothing Then

                                                dr.ValuePrice12D = Math.Round(CDbl(Trim(objExcel.Range("F" & IntLoop).Value)), 12)
                                            End If
                                            If Not objExcel.Range("G" & IntLoop).Value Is Nothing Then

                                                dr.HWM = Math.Round(CDbl(Trim(objExcel.Range("G" & IntLoop).Value)), 9)
                                            End If
                                            If Not objExcel.Range("H" & IntLoop).Value Is Nothing Then

                                                dr.GrossPerfFeePrice = Math.Round(CDbl(Trim(objExcel.Range("H" & IntLoop).Value)), 9)

                                            End If
                                            dr.LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                            dr.LastKeyInDate = g_dtSysNow()

                                        Next
                                        ta_Price.Update(dtPriceUpdated)
                                    Else
                                        'Insert Record
                                        drPrice = dtPrice.NewUnitPricesTrnRow
                                        ' New rows apply the same fallbacks as updates, except
                                        ' that a missing ValuePrice12D, HWM or GrossPerfFeePrice
                                        ' becomes 0.
                                        With drPrice
                                            .qFundCode = sFundCode
                                            .ValueDate = dtValDate
                                            .BuyPrice = Math.Round(CDbl(Trim(objExcel.Range("C" & IntLoop).Value)), 9)
                                            .RedeemPrice = Math.Round(CDbl(Trim(objExcel.Range("D" & IntLoop).Value)), 9)
                                            If Not objExcel.Range("E" & IntLoop).Value Is Nothing Then
                                                .ValuePrice = Math.Round(CDbl(Trim(objExcel.Range("E" & IntLoop).Value)), 9)
                                            Else
                                                .ValuePrice = Math.Round(CDbl(Trim(objExcel.Range("C" & IntLoop).Value)), 9)
                                            End If
                                            If Not objExcel.Range("F" & IntLoop).Value Is Nothing Then

                                                .ValuePrice12D = Math.Round(CDbl(Trim(objExcel.Range("F" & IntLoop).Value)), 12)
                                            Else
                                                .ValuePrice12D = 0
                                            End If
                                            If Not objExcel.Range("G" & IntLoop).Value Is Nothing Then

                                                .HWM = Math.Round(CDbl(Trim(objExcel.Range("G" & IntLoop).Value)), 9)
                                            Else
                                                .HWM = 0
                                            End If
                                            If Not objExcel.Range("H" & IntLoop).Value Is Nothing Then

                                                .GrossPerfFeePrice = Math.Round(CDbl(Trim(objExcel.Range("H" & IntLoop).Value)), 9)
                                            Else
                                                .GrossPerfFeePrice = 0
                                            End If
                                            .LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                            .LastKeyInDate = g_dtSysNow()
                                        End With
                                        dtPrice.Rows.Add(drPrice)
                                        ta_Price.Update(dtPrice)

                                    End If

                                    iCount = iCount + 1
                                    'END: If EOD, skip that is not equal
                                End If
                            End If
                        Next
                    End If
                End If
                'End Manual Input
                r_sMesg = iCount & " Price Record " & "Uploaded"
                ' DisplayAlerts is turned off so Quit cannot stop on a save prompt. The forced
                ' collection and finalizer wait let Excel's runtime wrappers release the process
                ' before the COM references are dropped.
                objExcel.DisplayAlerts = False
                objExcel.Quit()
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
                If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objExcel)
            Catch ex As Exception
                ' The Catch repeats the same cleanup so a failing row does not leave Excel
                ' running.
                objExcel.DisplayAlerts = False
                objExcel.Quit()
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
                If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                If System.Runtime.InteropServices.Marshal.IsComObject(objExcel) Then System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objExcel)
                r_sMesg = ex.Message
                ' The message is copied into r_sMesg and a new exception with that text is thrown.
                ' Leaving the Using block this way skips Complete, so every upsert rolls back.
                Throw New Exception(r_sMesg)
            End Try

            ' Complete runs only after the Try block finishes without an exception, which commits
            ' all the upserts together.
            tsScope.Complete()
        End Using

        Return r_sMesg

    End Function

    ''' <summary>
    ''' Imports prices for every working day from the start date through g_dtBizDate(0), stepping
    ''' with GetWorkDay(+1, "MY"). A start date after the business date does nothing.
    ''' </summary>
    Public Sub ImportUnitPriceInternal(ByVal v_dtStartDate As Date, ByRef r_sMsg As String)
        Dim i As Integer = 1

        ' The business date is re-read each pass. The loop ends once the stepped date passes it.
        While v_dtStartDate <= g_dtBizDate(0)
            If r_sMsg = "" Then
                r_sMsg = "Import Unit Prices from OnePortfolio - Date: " & v_dtStartDate.ToString("dd-MMM-yyyy")
            Else
                r_sMsg = r_sMsg & ";" & "Import Unit Prices from OnePortfolio - Date: " & v_dtStartDate.ToString("dd-MMM-yyyy")
            End If
            ' A heading for the date is appended before each import, and price-missing notes
            ' follow it in the same string. An exception from ImportUnitPrice stops the loop, and
            ' the days already imported stay saved.
            ImportUnitPrice(v_dtStartDate, r_sMsg)
            v_dtStartDate = GetWorkDay(v_dtStartDate, 1, "MY")
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' IDs and payment references are "|"-separated lists matched by position: "O1|O2" with "P1|P2"
    ''' sets P1 on O1 and P2 on O2. The reference list must have at least as many items as there are
    ''' IDs found, so omitting it works only for a single ID.
    ''' </summary>
    Public Sub UpdateOrderStatusbyIDArray(ByVal v_sOrderID As String, ByVal v_sStatus As String, Optional ByVal v_sPaymentReference As String = "")
        Dim vArrID() As String
        Dim vArrPayRef() As String
        vArrID = v_sOrderID.Split("|")
        vArrPayRef = v_sPaymentReference.Split("|")
        ' Each ID is saved by its own Update with no transaction scope, so a failure partway keeps
        ' the earlier orders' changes.
        For IntLoop As Integer = 0 To vArrID.Length - 1
            Dim ta As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter
            ta.Connection = GetConnection()
            Dim dt As New dsTransaction.UnitOrderDataTable

            dt = ta.GetDataByOrderID(vArrID(IntLoop))
            If dt.Rows.Count > 0 Then
                dt(0).Status = v_sStatus
                dt(0).SettleReconKey = vArrPayRef(IntLoop)
            End If
            ' When the ID is not found the table is empty and Update writes nothing.
            ta.Update(dt)
        Next
    End Sub

    ''' <summary>
    ''' Same positional "|" pairing as the order version, but here the reference goes into Remarks.
    ''' Status "A" also stamps the approver and "X" the canceller, using Now() rather than
    ''' g_dtSysNow. Any other status changes only status and Remarks.
    ''' </summary>
    Public Sub UpdateSwitchpadStatusbyIDArray(ByVal v_sSwitchID As String, ByVal v_sStatus As String, Optional ByVal v_sPaymentReference As String = "")
        Dim vArrID() As String
        Dim vArrPayRef() As String
        vArrID = v_sSwitchID.Split("|")
        vArrPayRef = v_sPaymentReference.Split("|")
        For IntLoop As Integer = 0 To vArrID.Length - 1
            Dim ta As New URServer.dsTransactionTableAdapters.SwitchPadWrkTableAdapter
            ta.Connection = GetConnection()
            Dim dt As New dsTransaction.SwitchPadWrkDataTable

            dt = ta.GetDataBySwitchID(vArrID(IntLoop))
            If dt.Rows.Count > 0 Then
                dt(0).status = v_sStatus
                dt(0).Remarks = vArrPayRef(IntLoop)
                If v_sStatus = "A" Then
                    dt(0).LastApprovedBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                    dt(0).LastApprovedDate = Now()

                ElseIf v_sStatus = "X" Then
                    dt(0).LastCancelBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                    dt(0).LastCancelDate = Now()

                End If
                ta.Update(dt)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works the same way as the switch version, but against TransferPad and looked up by
    ''' transaction ID.
    ''' </summary>
    Public Sub UpdateTransferPadStatusbyIDArray(ByVal v_sTranID As String, ByVal v_sStatus As String, Optional ByVal v_sPaymentReference As String = "")
        Dim vArrID() As String
        Dim vArrPayRef() As String
        vArrID = v_sTranID.Split("|")
        vArrPayRef = v_sPaymentReference.Split("|")
        For IntLoop As Integer = 0 To vArrID.Length - 1
            Dim ta As New URServer.dsTransactionTableAdapters.TransferPadTableAdapter
            ta.Connection = GetConnection()
            Dim dt As New dsTransaction.TransferPadDataTable

            dt = ta.GetDataByTranID(vArrID(IntLoop))
            If dt.Rows.Count > 0 Then
                dt(0).status = v_sStatus
                dt(0).Remarks = vArrPayRef(IntLoop)
                If v_sStatus = "A" Then
                    dt(0).LastApprovedBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                    dt(0).LastApprovedDate = Now()

                ElseIf v_sStatus = "X" Then
                    dt(0).LastCancelBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                    dt(0).LastCancelDate = Now()

                End If
                ta.Update(dt)
            End If
        Next
    End Sub


    ''' <summary>
    ''' For each selected grid row it builds a replacement UnitTrn under a new ID and reverses the
    ''' original. It then recomputes TransCost when RollCost holds, saves the replacement and runs
    ''' AccountbyFundProcessing. All of this shares one serializable scope, so any failure rolls
    ''' back every edited row in the batch, and the function returns False with ErrMsg.
    ''' </summary>
    Public Function EditUnitTrn(ByVal v_sDT As DataTable, Optional ByRef ErrMsg As String = "") As Boolean
        Try


            Dim taUnitTrn As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
            taUnitTrn.Connection = GetConnection()
            Dim dtUnitTrn As New dsTransaction.UnitTrnDataTable
            ' A second instance used only for InitTranDR. Because the class holds no fields, this
            ' gives the same result as calling it on Me.
            Dim udUnit As New ClassTransaction
            Dim ClsProcessing As New ClassProcessing
            Dim drUnit As dsTransaction.UnitTrnRow

            Dim tsOpt As New TransactionOptions
            With tsOpt
                .IsolationLevel = IsolationLevel.Serializable
                .Timeout = New TimeSpan(0, 10, 0)
            End With
            ' ReverseUnitTrn opens its own Required scope and so joins this one. Reversals and
            ' replacements commit or roll back together.
            Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
            Using (tsScope)
                For I As Integer = 0 To v_sDT.Rows.Count - 1
                    If v_sDT.Rows(I)("Select") = True Then
                        'Begin Check if unit transaction is record exist one must perform reversal
                        Dim dtCheck As New dsTransaction.UnitTrnDataTable
                        ' The original row is read before it is reversed so its TransCost can be
                        ' compared below. The ID must exist, otherwise dtCheck(0) throws and the
                        ' batch rolls back.
                        dtCheck = taUnitTrn.GetDataByTranID(v_sDT.Rows(I)("qTranID"))

                        dtUnitTrn = New dsTransaction.UnitTrnDataTable
                        ' A fresh table per row keeps the later Update from resending rows saved
                        ' for earlier selections.
                        drUnit = udUnit.InitTranDR(dtUnitTrn)

                        ' Every grid column except RevAccDate, Select and RedeemMethod is copied
                        ' by name. Each of those column names must therefore exist in UnitTrn, or
                        ' the assignment throws.
                        For j As Integer = 0 To v_sDT.Columns.Count - 1
                            If v_sDT.Columns(j).ColumnName <> "RevAccDate" And v_sDT.Columns(j).ColumnName <> "Select" And v_sDT.Columns(j).ColumnName <> "RedeemMethod" Then
                                drUnit(v_sDT.Columns(j).ColumnName) = v_sDT.Rows(I)(j)
                            End If
                        Next
                        ' Gives the number of decimals for units in this fund. It is used for the
                        ' SI and SO sign handling and for the final rounding.
                        Dim iUnitRound As Integer = CInt(GetDesc("UnitRounding", "FundSdf", "qFundCode", drUnit.qFundCode))
                        ' If the user changed TransCost, RollCost is switched off so the manual
                        ' cost survives. An unchanged cost keeps the grid's RollCost and may be
                        ' recomputed below.
                        If drUnit.TransCost <> dtCheck(0).TransCost Then drUnit.RollCost = False
                        ' The replacement gets a new ID from FendarenRunNo, built from the
                        ' company, the first three characters of the original ID and the
                        ' transaction code. The original ID stays free for its "R" reversal row.
                        drUnit.qTranID = FendarenRunNo(g_CompanyID(), Left(v_sDT.Rows(I)("qTranID"), 3), drUnit.qTrnCode)

                        ' SI rows are forced positive and SO rows negative whatever sign the grid
                        ' held. An SO of 100.12345 with rounding 2 becomes -100.12.
                        If drUnit.qTrnCode = "SI" Then
                            drUnit.TranUnits = Math.Round(Math.Abs(drUnit.TranUnits), iUnitRound)
                        ElseIf drUnit.qTrnCode = "SO" Then
                            drUnit.TranUnits = Math.Round(-1 * Math.Abs(drUnit.TranUnits), iUnitRound)
                        End If

                        drUnit.LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                        drUnit.LastKeyInDate = g_dtSysNow

                        ' The reversal is dated with the grid row's AccDate. On failure, Exit
                        ' Function leaves the Using block without Complete, so every row in the
                        ' batch is rolled back.
                        If ReverseUnitTrn(v_sDT.Rows(I)("qTranID"), v_sDT.Rows(I)("AccDate"), ErrMsg) = False Then
                            EditUnitTrn = False
                            Exit Function
                        End If

                        ' Cost is rolled only when RollCost is still True and the code is not UR,
                        ' SO or TO. Those three codes keep whatever TransCost came from the grid.
                        If drUnit.RollCost = True Then
                            If drUnit.qTrnCode <> "UR" And drUnit.qTrnCode <> "SO" And drUnit.qTrnCode <> "TO" Then

                                'Charge Management Fee of Cost

                                'Begin Modification 15 Apr add roll cost by agent commission/upfront commission
                                'Upfront commission charging on first investment
                                If drUnit.qTrnCode <> "DI" And drUnit.qTrnCode <> "DR" Then
                                    Dim iUpfrontInCost As Integer
                                    ' The FundSdf flag counts as off when it reads "0" or "False".
                                    ' Any other text switches it on.
                                    If GetDesc("UpfrontInCost", "FundSdf", "qFundCode", drUnit.qFundCode) = "0" Or GetDesc("UpfrontInCost", "FundSdf", "qFundCode", drUnit.qFundCode) = "False" Then
                                        iUpfrontInCost = 0
                                    Else : iUpfrontInCost = 1
                                    End If
                                    ' With upfront costs included, NetProceed 1000, CpgUpFrAmt 10,
                                    ' UpfrontRebate 5 and UPFrCharAmt 20 give 1035.00. Without
                                    ' them it is 1000.00.
                                    drUnit.TransCost = Math.Round(IIf(iUpfrontInCost = 1, drUnit.NetProceed + drUnit.CpgUpFrAmt + drUnit.UpfrontRebate + drUnit.UPFrCharAmt, drUnit.NetProceed), 2)
                                    'End Modification 15 Apr  add roll cost by agent commission/upfront commission
                                    'charge 0 for DI
                                ElseIf drUnit.qTrnCode = "DI" Then
                                    drUnit.TransCost = 0
                                ElseIf drUnit.qTrnCode = "DR" Then

                                    Dim iReInvCost As Integer
                                    If GetDesc("ReInvWithCost", "FundSdf", "qFundCode", drUnit.qFundCode) = "0" Or GetDesc("ReInvWithCost", "FundSdf", "qFundCode", drUnit.qFundCode) = "False" Then
                                        iReInvCost = 0
                                    Else : iReInvCost = 1
                                    End If

                                    ' With ReInvWithCost on, a DR row costs its NetProceed rounded
                                    ' to 2 decimals, otherwise 0.
                                    drUnit.TransCost = Math.Round(IIf(iReInvCost = 1, drUnit.NetProceed, 0), 2)

                                End If

                            End If
                        End If

                        ' Units are rounded once more so that codes other than SI and SO also end
                        ' at the fund's precision.
                        drUnit.TranUnits = Math.Round(drUnit.TranUnits, iUnitRound)

                        ' AddTran fills the EPF code, may set the account's inception date and
                        ' sets HWM before the row is saved.
                        AddTran(dtUnitTrn, drUnit, False)
                        taUnitTrn.Update(dtUnitTrn)
                        ' The last argument is 1 here, while reversals and cancellations pass 0.
                        ClsProcessing.AccountbyFundProcessing(drUnit.AccDate, drUnit.qFundCode, drUnit.qAccountCode, drUnit.qAgentCode, drUnit.qMasterID, 1)
                    End If
                Next
                ' This is reached only when every selected row was reversed and replaced. An
                ' exception skips it and the Catch returns False.
                tsScope.Complete()
            End Using

            EditUnitTrn = True
        Catch ex As Exception
            ErrMsg = ex.Message.ToString
            EditUnitTrn = False
        End Try
    End Function

    ''' <summary>
    ''' Builds an offsetting row for each UnitTrn the ID-list query returns. Its ID ends in "R", its
    ''' amounts are negated, and it is dated on the reversal date. The originals are marked
    ''' reversed, then all rows are saved in one Update inside a serializable scope that joins any
    ''' caller's transaction. ErrMsg ends with the last reversed ID's message. Any exception returns
    ''' False with the message in ErrMsg.
    ''' </summary>
    Public Function ReverseUnitTrn(ByVal v_sTrnID As String, ByVal v_dtReverseDT As Date, Optional ByRef ErrMsg As String = "") As Boolean
        Try
            Dim ClsProcessing As New ClassProcessing
            Dim tsOpt As New TransactionOptions
            With tsOpt
                .IsolationLevel = IsolationLevel.Serializable
                .Timeout = New TimeSpan(0, 10, 0)
            End With
            Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
            Using (tsScope)
                Dim taTran As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
                taTran.Connection = GetConnection()
                Dim dtTran As New dsTransaction.UnitTrnDataTable
                dtTran = taTran.GetDataByTrnIDList(v_sTrnID)

                ' The upper bound is evaluated once when the loop starts. The reversal rows
                ' appended by AddTran during the loop are therefore never reversed themselves.
                For I As Integer = 0 To dtTran.Rows.Count - 1
                    ' The new row comes from the same table as the originals, so the single Update
                    ' after the loop saves both.
                    Dim dr As dsTransaction.UnitTrnRow = InitTranDR(dtTran)
                    With dr
                        ' The "R" suffix ties the reversal to its original. AddTran also looks at
                        ' this suffix when choosing an EPF code.
                        .qTranID = dtTran(I).qTranID & "R"
                        .qOrderID = dtTran(I).qOrderID
                        .AccDate = v_dtReverseDT
                        .ValueDate = dtTran(I).ValueDate
                        .PayDate = dtTran(I).PayDate
                        ' The reversal points back at the original's accounting date, while its
                        ' own AccDate is the reversal date.
                        .RevDate = dtTran(I).AccDate
                        .qTrnCode = dtTran(I).qTrnCode
                        .qFundCode = dtTran(I).qFundCode
                        .qAccountCode = dtTran(I).qAccountCode
                        .qAgentCode = dtTran(I).qAgentCode
                        .qEventID = dtTran(I).qEventID
                        .qPlanCode = dtTran(I).qPlanCode
                        .qCampaignCode = dtTran(I).qCampaignCode
                        .qChargeCode = dtTran(I).qChargeCode
                        .SettleReconKey = dtTran(I).SettleReconKey
                        ' Amounts and units change sign, while rates, prices and CommAdj are
                        ' copied as they are. TranUnits 250 and NetProceed 1000 become -250 and
                        ' -1000, so the pair nets to zero.
                        .TransCost = (dtTran(I).TransCost * (-1))
                        .CumUnits = (dtTran(I).CumUnits * (-1))
                        .TranUnits = (dtTran(I).TranUnits * (-1))
                        .TranrPrice = dtTran(I).TranrPrice
                        .GrossProceed = (dtTran(I).GrossProceed * (-1))
                        .UPFrCharRate = dtTran(I).UPFrCharRate
                        .UPFrCharAmt = (dtTran(I).UPFrCharAmt * (-1))
                        .BaseCommRate = dtTran(I).BaseCommRate
                        .BaseCommAmt = (dtTran(I).BaseCommAmt * (-1))
                        .BankChargesAmt = (dtTran(I).BankChargesAmt * (-1))
                        .UpfrontRebate = (dtTran(I).UpfrontRebate * (-1))
                        .CommAdj = dtTran(I).CommAdj
                        .NetProceed = (dtTran(I).NetProceed * (-1))
                        .ServiceFee = (dtTran(I).ServiceFee * (-1))
                        .GSTAmount = (dtTran(I).GSTAmount * (-1))
                        .CpgCommAmt = (dtTran(I).CpgCommAmt * (-1))
                        .CpgUpFrAmt = (dtTran(I).CpgUpFrAmt * (-1))
                        .BankAccountNo = dtTran(I).BankAccountNo
                        .RollCost = dtTran(I).RollCost
                        .ReversalFlag = 1
                        .qMasterID = dtTran(I).qMasterID

                        'Copy 1 March 2018
                        .DistDE = (dtTran(I).DistDE * (-1))
                        .DistForeignTax = (dtTran(I).DistForeignTax * (-1))
                        .DistLocalTax = (dtTran(I).DistLocalTax * (-1))
                        .DistNonAllowExp = (dtTran(I).DistNonAllowExp * (-1))
                        .DistNonTaxableInc = (dtTran(I).DistNonTaxableInc * (-1))
                        .DistTaxableInc = (dtTran(I).DistTaxableInc * (-1))
                        .DistUnits = (dtTran(I).DistUnits * (-1))
                        .DistWTHTax = (dtTran(I).DistWTHTax * (-1))

                        .Remarks = dtTran(I).Remarks
                        .ReleaseControl = dtTran(I).ReleaseControl
                        .ThirdPartyRefId = dtTran(I).ThirdPartyRefId

                        .RevBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                        .LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                        .LastKeyInDate = g_dtSysNow
                    End With

                    ' The original's units are no longer available for redemption, and it records
                    ' when and by whom it was reversed.
                    dtTran(I).CummUnitForRedeem = 0
                    dtTran(I).RevDate = v_dtReverseDT
                    dtTran(I).ReversalFlag = 1
                    dtTran(I).RevBy = ServiceSecurityContext.Current.PrimaryIdentity.Name

                    Call AddTran(dtTran, dr, False)
                    ' Overwritten on each pass, so a multi-row reversal reports only its last ID.
                    ErrMsg = dtTran(I).qTranID & " - Reversed!"
                Next

                taTran.Update(dtTran)
                ' Account processing runs once, with the first row's fund, account, agent and
                ' master ID. If no rows matched, dtTran(0) throws and the Catch returns False.
                ClsProcessing.AccountbyFundProcessing(v_dtReverseDT, dtTran(0).qFundCode, dtTran(0).qAccountCode, dtTran(0).qAgentCode, dtTran(0).qMasterID, 0)

                tsScope.Complete()
            End Using

            ReverseUnitTrn = True
        Catch ex As Exception
            ErrMsg = ex.Message.ToString
            ReverseUnitTrn = False
        End Try
    End Function


    ''' <summary>
    ''' Like ReverseUnitTrn, but driven by selected grid rows read through the "TranID" column and
    ''' with the code set to "UC". EffectiveCancelPrice is taken from the grid. CummUnitForRedeem on
    ''' the original is not zeroed, and the batch commits or rolls back as one serializable
    ''' transaction.
    ''' </summary>
    Public Function CancelUnitTrn(ByVal v_sDT As DataTable, ByVal v_dtCancelDate As Date, Optional ByRef ErrMsg As String = "") As Boolean
        Try
            Dim ClsProcessing As New ClassProcessing
            Dim tsOpt As New TransactionOptions
            With tsOpt
                .IsolationLevel = IsolationLevel.Serializable
                .Timeout = New TimeSpan(0, 10, 0)
            End With
            Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
            Using (tsScope)

                For I As Integer = 0 To v_sDT.Rows.Count - 1

                    If v_sDT.Rows(I)("Select") = True Then
                        Dim taT As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
                        taT.Connection = GetConnection()
                        Dim dtT As New dsTransaction.UnitTrnDataTable
                        ' Only the first row for the ID is cancelled, and the ID must exist or
                        ' dtT(0) throws and the batch rolls back.
                        dtT = taT.GetDataByTranID(v_sDT.Rows(I)("TranID"))

                        Dim drTran As dsTransaction.UnitTrnRow = InitTranDR(dtT)
                        With drTran
                            .qTranID = dtT(0).qTranID & "R"
                            .qOrderID = dtT(0).qOrderID
                            .AccDate = v_dtCancelDate
                            .ValueDate = dtT(0).ValueDate
                            .PayDate = dtT(0).PayDate
                            .RevDate = dtT(0).AccDate
                            ' The cancellation row carries code "UC", not the original code, which
                            ' separates it from a plain reversal.
                            .qTrnCode = "UC"
                            .qFundCode = dtT(0).qFundCode
                            .qAccountCode = dtT(0).qAccountCode
                            .qAgentCode = dtT(0).qAgentCode
                            .qEventID = dtT(0).qEventID
                            .qPlanCode = dtT(0).qPlanCode
                            .qCampaignCode = dtT(0).qCampaignCode
                            .qChargeCode = dtT(0).qChargeCode
                            .SettleReconKey = dtT(0).SettleReconKey
                            .TransCost = (dtT(0).TransCost * (-1))
                            .CumUnits = (dtT(0).CumUnits * (-1))
                            .TranUnits = (dtT(0).TranUnits * (-1))
                            .TranrPrice = dtT(0).TranrPrice
                            .GrossProceed = (dtT(0).GrossProceed * (-1))
                            .UPFrCharRate = dtT(0).UPFrCharRate
                            .UPFrCharAmt = (dtT(0).UPFrCharAmt * (-1))
                            .BaseCommRate = dtT(0).BaseCommRate
                            .BaseCommAmt = (dtT(0).BaseCommAmt * (-1))
                            .BankChargesAmt = (dtT(0).BankChargesAmt * (-1))
                            .UpfrontRebate = (dtT(0).UpfrontRebate * (-1))
                            .CommAdj = dtT(0).CommAdj
                            .NetProceed = (dtT(0).NetProceed * (-1))
                            .ServiceFee = (dtT(0).ServiceFee * (-1))
                            .GSTAmount = (dtT(0).GSTAmount * (-1))
                            .CpgCommAmt = (dtT(0).CpgCommAmt * (-1))
                            .CpgUpFrAmt = (dtT(0).CpgUpFrAmt * (-1))
                            .EffectiveCancelPrice = v_sDT.Rows(I)("EffectiveCancelPrice")
                            .RollCost = dtT(0).RollCost
                            .qMasterID = dtT(0).qMasterID

                            'Copy 1 March 2018
                            .DistDE = (dtT(0).DistDE * (-1))
                            .DistForeignTax = (dtT(0).DistForeignTax * (-1))
                            .DistLocalTax = (dtT(0).DistLocalTax * (-1))
                            .DistNonAllowExp = (dtT(0).DistNonAllowExp * (-1))
                            .DistNonTaxableInc = (dtT(0).DistNonTaxableInc * (-1))
                            .DistTaxableInc = (dtT(0).DistTaxableInc * (-1))
                            .DistUnits = (dtT(0).DistUnits * (-1))
                            .DistWTHTax = (dtT(0).DistWTHTax * (-1))

                            .Remarks = dtT(0).Remarks
                            .ReleaseControl = dtT(0).ReleaseControl
                            .ThirdPartyRefId = dtT(0).ThirdPartyRefId

                            .ReversalFlag = 1
                            .RevBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                            .LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                            .LastKeyInDate = g_dtSysNow
                        End With
                        ' Like a reversal, the original records the cancellation date and user,
                        ' and is saved in the same Update as the new row.
                        dtT(0).RevDate = v_dtCancelDate
                        dtT(0).ReversalFlag = 1
                        dtT(0).RevBy = ServiceSecurityContext.Current.PrimaryIdentity.Name

                        AddTran(dtT, drTran, False)
                        taT.Update(dtT)
                        ' Processing uses the cancellation row's keys, which were copied from the
                        ' original, and passes flag 0.
                        ClsProcessing.AccountbyFundProcessing(v_dtCancelDate, drTran.qFundCode, drTran.qAccountCode, drTran.qAgentCode, drTran.qMasterID, 0)

                    End If

                Next
                tsScope.Complete()
            End Using
            CancelUnitTrn = True
        Catch ex As Exception
            ErrMsg = ex.Message.ToString
            CancelUnitTrn = False
        End Try
    End Function

    ''' <summary>
    ''' Wraps the ID query with the standard connection and returns the whole table. Callers index
    ''' its first row.
    ''' </summary>
    Private Function GetTrnbyID(ByVal v_sTrnID As String) As dsTransaction.UnitTrnDataTable
        Dim ta As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
        ta.Connection = GetConnection()

        Return ta.GetDataByTranID(v_sTrnID)
    End Function

    Public Function UpdateSimSettle(ByVal v_sTranArr() As String, ByVal v_bBackDated As Boolean, ByVal v_dtAccDate As Date, ByVal v_sPayMode As String, ByVal v_sPayRef As String, ByVal v_sRemarks As String, Optional ByVal v_bIgnoreEODFlag As Boolean = False) As Boolean
        Dim dtSettle As New dsTransaction.SettlementTrnDataTable
        Dim dtT As New dsTransaction.UnitTrnDataTable
        Dim sArr(4) As String

        UpdateSimSettle = False
        ' Each array element is one comma-separated record in the order TranID, proceed, exchange
        ' rate, settlement and fund currency. Split yields the pieces in that order, so the
        ' proceed and fund currency convert to Double implicitly.
        For IntLoop As Integer = 0 To v_sTranArr.GetUpperBound(0) - 1
            Dim bFlag As Boolean
            If IntLoop <> v_sTranArr.GetUpperBound(0) - 1 Then
                bFlag = True
            End If

            Dim sTranID As String

            Dim arrData() As String = Split(v_sTranArr(IntLoop), ",")
            sTranID = arrData(0)
            Dim dProceed As Double = arrData(1)
            Dim dExchgRate As Double = CDbl(arrData(2))
            Dim sSettlement As String = arrData(3)
            Dim dFundCurr As Double
            Dim drSett As dsTransaction.SettlementTrnRow = dtSettle.NewSettlementTrnRow

            dtT = GetTrnbyID(sTranID)
            dFundCurr = arrData(4)

            Dim sSettleGL As String
            Dim dAdjustment As Double = 0
            With drSett
                If CStr(dtT(0).SettleFlag) = 0 Then     ' If no record exist 
                End If

            End With
        Next

        UpdateSimSettle = True

    End Function
    ''' <summary>
    ''' Takes a new settlement ID from FendarenRunNo with prefix "STM" and returns it through
    ''' r_SettleID. It stamps that ID, the accounting date and g_dtSysNow() as RevDate on the row
    ''' the caller passes.
    ''' </summary>
    Private Sub AddSettlementRow(ByVal v_DTTRan As dsTransaction.UnitTrnDataTable, ByVal v_bBackDated As Boolean, ByVal v_dtAccDate As Date, ByVal iCycle As Integer, ByVal sTranID As String, ByVal v_sRemarks As String, ByVal sBankAccNo As String, ByVal v_sPayMode As String, ByVal v_sPayRef As String, ByVal dAdjustment As Double, ByVal sSettleGL As String, ByVal dProceed As Double, ByVal dExchgRate As Double, ByVal dSettlement As Double, ByVal sFundCurr As String, ByVal v_bFX As Boolean, ByRef r_SettleID As String, ByRef r_DRSett As dsTransaction.SettlementTrnRow)

        r_SettleID = FendarenRunNo(g_CompanyID(), "STM", "")
        With r_DRSett
            .qSettleID = r_SettleID
            .AccDate = v_dtAccDate
            .RevDate = g_dtSysNow()
        End With
    End Sub
    ''' <summary>
    ''' Returns a new row of the given table with every column preset, so reading its typed
    ''' properties never runs into DBNull. The row is not added to the table, and callers must go
    ''' through AddTran to add it.
    ''' </summary>
    Public Function InitTranDR(ByVal v_DTTran As dsTransaction.UnitTrnDataTable) As dsTransaction.UnitTrnRow
        ' All four date columns, and LastKeyInDate, default to the first business date from
        ' g_dtBizDate.
        Dim dtToday As Date = g_dtBizDate(0)
        Dim dr As dsTransaction.UnitTrnRow = v_DTTran.NewUnitTrnRow
        dr.qTranID = ""
        ' Reference columns default to "N/A" rather than empty text, while codes and names default
        ' to "".
        dr.qOrderID = "N/A"
        dr.qSettleID = "N/A"
        dr.qMasterID = "N/A"
        dr.qChargeCode = "N/A"
        dr.qCampaignCode = "N/A"
        dr.qPlanCode = "N/A"
        dr.AccDate = dtToday
        dr.ValueDate = dtToday
        dr.PayDate = dtToday
        dr.RevDate = dtToday
        dr.qTrnCode = ""
        dr.qFundCode = ""
        dr.qAccountCode = ""
        dr.qAgentCode = ""
        dr.qEventID = ""
        dr.TransCost = 0
        dr.TranUnits = 0
        dr.CumUnits = 0
        dr.TranrPrice = 0
        dr.GrossProceed = 0
        dr.UPFrCharRate = 0
        dr.UPFrCharAmt = 0
        dr.GSTAmount = 0
        dr.BaseCommRate = 0
        dr.BaseCommAmt = 0
        dr.BankChargesAmt = 0
        dr.CpgUpFrAmt = 0
        dr.CpgCommAmt = 0
        dr.UpfrontRebate = 0
        dr.CommAdj = 0
        dr.NetProceed = 0
        dr.ServiceFee = 0
        dr.EffectiveCancelPrice = 0
        dr.CummUnitForRedeem = 0
        dr.SettleReconKey = ""
        dr.SettleFlag = 0
        ' RollCost starts True, so EditUnitTrn recomputes the cost unless the user changed it.
        dr.RollCost = True
        dr.ReversalFlag = 0
        dr.RevBy = ""
        dr.LastKeyInBy = ""
        dr.LastKeyInDate = dtToday
        dr.ThirdPartyRefId = ""
        dr.EPFTransactionCode = ""
        dr.ReleaseControl = ""
        dr.BankAccountNo = ""

        dr.DistTaxableInc = 0
        dr.DistNonTaxableInc = 0
        dr.DistNonAllowExp = 0
        dr.DistLocalTax = 0
        dr.DistForeignTax = 0
        dr.DistDE = 0
        dr.DistUnits = 0
        dr.DistWTHTax = 0
        dr.Remarks = ""
        dr.HWM = 0

        Return dr
    End Function


    'Add Unit Transaction
    Public Sub AddTran(ByRef r_DTTran As dsTransaction.UnitTrnDataTable, ByRef r_DRTran As dsTransaction.UnitTrnRow, Optional ByVal bUpdPayDate As Boolean = False)
        ' Adds a UnitTrn row to its table and completes it. An empty EPF code is looked up from
        ' the transaction code and reversal flag. Pay date is optional, and the account's
        ' inception date is set when the query returns no count. HWM comes either from a procedure
        ' or, for "CH", from the equalisation record. All rows built in this class pass
        ' bUpdPayDate False.
        If r_DRTran.EPFTransactionCode = "" Then
            r_DRTran.EPFTransactionCode = GetEPFTrnCode(r_DRTran.qTrnCode, CInt(IIf(r_DRTran.ReversalFlag = 0 And Right(Trim(r_DRTran.qTranID), 1) <> "R", 0, r_DRTran.ReversalFlag)))
        End If

        ' The row joins the table before the later assignments. Since it is still in the Added
        ' state, the caller's Update saves the pay date and HWM set below.
        r_DTTran.Rows.Add(r_DRTran)
        ' GetSettDate is called with the accounting date and 1 as its last argument, and that
        ' result replaces PayDate.
        If bUpdPayDate = True Then
            r_DRTran.PayDate = GetSettDate(r_DRTran.qFundCode, r_DRTran.qAgentCode, r_DRTran.qTrnCode, r_DRTran.AccDate, 1)
        End If
        'Update Account SDF Inception Date 
        Dim ta As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
        ta.Connection = GetConnection()
        ' The count comes from rows already in the database for this account and date, not from
        ' the unsaved row. When it is 0, the account's InceptionDate is set to this row's AccDate
        ' and saved at once.
        If ta.GetRecNoByAccountCodeForIncDate(r_DRTran.qAccountCode, r_DRTran.AccDate) = 0 Then
            Dim taA As New URServer.dsAccountTableAdapters.AccountSdfTableAdapter
            taA.Connection = GetConnection()
            Dim dtA As New dsAccount.AccountSdfDataTable
            dtA = taA.GetDataByAccountCode(r_DRTran.qAccountCode)
            If dtA.Rows.Count > 0 Then
                dtA(0).InceptionDate = r_DRTran.AccDate
                taA.Update(dtA)
            End If
        End If
        ' Every code except "CH" gets its HWM from the sp_GetAccHWM procedure, based on date,
        ' fund, code, master, price and units.
        If r_DRTran.qTrnCode <> "CH" Then
            r_DRTran.HWM = GetAccHWM(r_DRTran.AccDate, r_DRTran.qFundCode, r_DRTran.qTrnCode, r_DRTran.qMasterID, r_DRTran.TranrPrice, r_DRTran.TranUnits)
        Else
            Dim taPerf As New URServer.dsTransactionTableAdapters.PerfFeeEqualisationTrnTableAdapter
            taPerf.Connection = GetConnection()
            Dim dtPerf As New dsTransaction.PerfFeeEqualisationTrnDataTable
            dtPerf = taPerf.GetDataByEventID(r_DRTran.qEventID)

            ' For "CH" the HWM is copied only when exactly one equalisation record matches the
            ' event. Otherwise the row keeps the default of 0 from InitTranDR.
            If dtPerf.Rows.Count = 1 Then
                r_DRTran.HWM = dtPerf(0).AccountHWM
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns TotalUnits from the first row of the redemption-units procedure. Empty strings go to
    ''' two of its filters, and 0 is returned when no row comes back.
    ''' </summary>
    Public Function GetCummUnit(ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgentCode As String, ByVal v_dtDate As DateTime) As Double
        Dim dCumUnit As Double = 0
        Dim dt As New dsTransaction.sp_GetCurrentUnitnValueForRedeemptionDataTable
        Dim ta As New URServer.dsTransactionTableAdapters.sp_GetCurrentUnitnValueForRedeemptionTableAdapter
        ta.Connection = GetConnection()
        dt = ta.GetCurrentUnitsValueForRedeemOrder(v_dtDate, v_sFund, v_sAccount, "", "", v_sAgentCode)
        If dt.Rows.Count > 0 Then
            dCumUnit = CDbl(dt(0).TotalUnits)
        End If
        Return dCumUnit
    End Function

    Public Function GetSettDate(ByVal v_sFundCode As String, ByVal v_sAgentCode As String, ByVal v_sTrnCode As String, ByVal v_dtValueDate As Date, ByVal v_iActual As Integer) As Date
        Dim ta As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
        ta.Connection = GetConnection()
        ' The adapter's scalar query takes the date first, then agent, fund, code, company and the
        ' actual flag, in that order.
        Dim dt As Date = ta.GetPayDateByTrnCode(v_dtValueDate, v_sAgentCode, v_sFundCode, v_sTrnCode, g_CompanyID(), v_iActual)
        Return dt
    End Function

    ''' <summary>
    ''' A thin wrapper that returns the sp_GetAccHWM procedure's value unchanged.
    ''' </summary>
    Public Function GetAccHWM(ByVal v_dtAccDate As Date, ByVal v_sFundCode As String, ByVal v_sTrnCode As String, ByVal v_sMasterID As String, ByVal v_dTranPrice As Double, ByVal v_dUnit As Double) As Double
        Dim ta As New URServer.dsTransactionTableAdapters.sp_GetAccHWMTableAdapter
        ta.Connection = GetConnection()
        Return ta.GetAccHWM(v_dtAccDate, v_sFundCode, v_sTrnCode, v_sMasterID, v_dTranPrice, v_dUnit)

    End Function

    ''' <summary>
    ''' Approves the selected grid rows whose Status is "N". Based on TrnCode it updates UnitOrder,
    ''' SwitchPadWrk or TransferPad records. Because the DataTable is a reference, setting the grid
    ''' row's own Status and Pending makes the result visible to the caller. All rows share one
    ''' serializable scope.
    ''' </summary>
    Public Sub TransactionApproval(ByRef v_sDT As DataTable)
        Dim tsOpt As New TransactionOptions
        With tsOpt
            .IsolationLevel = IsolationLevel.Serializable
            .Timeout = New TimeSpan(0, 10, 0)
        End With
        Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
        Using (tsScope)

            Dim intRows As Integer
            Dim prvTrnCode As Object
            For intRows = 0 To v_sDT.Rows.Count - 1
                If v_sDT.Rows(intRows)("Select") = True Then
                    ' Rows already approved or rejected are left alone, so a repeat call does not
                    ' restamp them.
                    If Trim(v_sDT.Rows(intRows)("Status")) = "N" Then
                        prvTrnCode = v_sDT.Rows(intRows)("TrnCode")
                        If (prvTrnCode = "PURCHASE" OrElse prvTrnCode = "REDEEM") Then
                            Dim ta_Order As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter()
                            ta_Order.Connection = GetConnection()
                            Dim dt_Order As New dsTransaction.UnitOrderDataTable

                            ' The qTranID cell is passed whole to an ID-array query, so one grid
                            ' row can approve several orders at once.
                            dt_Order = ta_Order.GetDataByOrderIDArray(v_sDT.Rows(intRows)("qTranID"))
                            For Each dr_Order As dsTransaction.UnitOrderRow In dt_Order
                                With dr_Order
                                    .Status = "A"
                                    '' BEGIN 20 Nov 2017 - CHANGE TO SettleReconKey FROM SettleID
                                    .SettleReconKey = v_sDT.Rows(intRows)("SettleReconKey")
                                    .Remarks = v_sDT.Rows(intRows)("Remarks")
                                    .ApprovalRemarks = v_sDT.Rows(intRows)("ApprovalRemarks")
                                    .LastApprovedBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                    .LastApprovedDate = Now()
                                End With
                            Next
                            ta_Order.Update(dt_Order)
                        ElseIf prvTrnCode = "SWITCH" Then
                            Dim ta_Order As New URServer.dsTransactionTableAdapters.SwitchPadWrkTableAdapter()
                            ta_Order.Connection = GetConnection()
                            Dim dt_Order As New dsTransaction.SwitchPadWrkDataTable

                            ' Switches set both status and statusTo to "A", which covers both legs
                            ' of the record.
                            dt_Order = ta_Order.GetDataBySwitchIDArray(v_sDT.Rows(intRows)("qTranID"))
                            For Each dr_Order As dsTransaction.SwitchPadWrkRow In dt_Order
                                With dr_Order
                                    .status = "A"
                                    .statusTo = "A"
                                    .LastApprovedBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                    .LastApprovedDate = Now()
                                    .Remarks = v_sDT.Rows(intRows)("Remarks")
                                End With
                            Next
                            ta_Order.Update(dt_Order)
                        ElseIf prvTrnCode = "TRANSFER" Then
                            Dim ta_Order As New URServer.dsTransactionTableAdapters.TransferPadTableAdapter()
                            ta_Order.Connection = GetConnection()
                            Dim dt_Order As New dsTransaction.TransferPadDataTable

                            dt_Order = ta_Order.GetDataByqTranIDArray(v_sDT.Rows(intRows)("qTranID"))
                            For Each dr_Order As dsTransaction.TransferPadRow In dt_Order
                                With dr_Order
                                    .status = "A"
                                    .LastApprovedBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                    .LastApprovedDate = Now()
                                    .Remarks = v_sDT.Rows(intRows)("Remarks")

                                End With
                            Next
                            ta_Order.Update(dt_Order)
                        End If
                        ' The grid row is marked approved even when TrnCode matched none of the
                        ' three branches. In that case no database record was changed.
                        v_sDT.Rows(intRows)("Status") = "A"
                        v_sDT.Rows(intRows)("Pending") = "Approved"
                    End If
                End If

            Next


            tsScope.Complete()
        End Using
    End Sub


    ''' <summary>
    ''' Mirrors TransactionApproval but sets "X" and the cancel stamps. Rows in status "N" or "A"
    ''' qualify, so an approved item can still be rejected.
    ''' </summary>
    Public Sub TransactionRejection(ByRef v_sDT As DataTable)
        Dim tsOpt As New TransactionOptions
        With tsOpt
            .IsolationLevel = IsolationLevel.Serializable
            .Timeout = New TimeSpan(0, 10, 0)
        End With
        Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
        Using (tsScope)

            Dim intRows As Integer
            Dim prvTrnCode As Object
            For intRows = 0 To v_sDT.Rows.Count - 1
                If v_sDT.Rows(intRows)("Select") = True Then
                    ' Unlike approval, already-approved rows are also accepted here.
                    If Trim(v_sDT.Rows(intRows)("Status")) = "N" Or Trim(v_sDT.Rows(intRows)("Status")) = "A" Then
                        prvTrnCode = v_sDT.Rows(intRows)("TrnCode")
                        If (prvTrnCode = "PURCHASE" OrElse prvTrnCode = "REDEEM") Then
                            Dim ta_Order As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter()
                            ta_Order.Connection = GetConnection()
                            Dim dt_Order As New dsTransaction.UnitOrderDataTable

                            dt_Order = ta_Order.GetDataByOrderIDArray(v_sDT.Rows(intRows)("qTranID"))
                            For Each dr_Order As dsTransaction.UnitOrderRow In dt_Order
                                With dr_Order
                                    .Status = "X"
                                    .SettleReconKey = v_sDT.Rows(intRows)("SettleReconKey")
                                    .Remarks = v_sDT.Rows(intRows)("Remarks")
                                    .LastCancelBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                    .LastCancelDate = Now()
                                End With
                            Next
                            ta_Order.Update(dt_Order)
                        ElseIf prvTrnCode = "SWITCH" Then
                            Dim ta_Order As New URServer.dsTransactionTableAdapters.SwitchPadWrkTableAdapter()
                            ta_Order.Connection = GetConnection()
                            Dim dt_Order As New dsTransaction.SwitchPadWrkDataTable

                            dt_Order = ta_Order.GetDataBySwitchIDArray(v_sDT.Rows(intRows)("qTranID"))
                            For Each dr_Order As dsTransaction.SwitchPadWrkRow In dt_Order
                                With dr_Order
                                    .status = "X"
                                    .statusTo = "X"
                                    .LastCancelBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                    .LastCancelDate = Now()
                                    .Remarks = v_sDT.Rows(intRows)("Remarks")
                                End With
                            Next
                            ta_Order.Update(dt_Order)
                        ElseIf prvTrnCode = "TRANSFER" Then
                            Dim ta_Order As New URServer.dsTransactionTableAdapters.TransferPadTableAdapter()
                            ta_Order.Connection = GetConnection()
                            Dim dt_Order As New dsTransaction.TransferPadDataTable

                            dt_Order = ta_Order.GetDataByqTranIDArray(v_sDT.Rows(intRows)("qTranID"))
                            For Each dr_Order As dsTransaction.TransferPadRow In dt_Order
                                With dr_Order
                                    .status = "X"
                                    .LastCancelBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                    .LastCancelDate = Now()
                                    .Remarks = v_sDT.Rows(intRows)("Remarks")
                                End With
                            Next
                            ta_Order.Update(dt_Order)
                        End If
                        ' As with approval, the grid row changes even when no table branch matched
                        ' its TrnCode.
                        v_sDT.Rows(intRows)("Status") = "X"
                        v_sDT.Rows(intRows)("Pending") = "Rejected"

                    End If
                End If

            Next


            tsScope.Complete()
        End Using

    End Sub

    ''' <summary>
    ''' Saves grid rows marked "E" or "N" in Remark as UnitOrder records. An unknown order ID
    ''' creates a new order, and an order still in status "N" is updated. Any other status is
    ''' skipped with an "already ..." note. Each order is saved by its own Update with no
    ''' transaction. An exception therefore keeps the earlier saves and replaces r_sErrMsg with the
    ''' exception text.
    ''' </summary>
    Public Function SaveUnitOrder(ByVal v_DT As DataTable, ByRef r_sErrMsg As String) As Boolean
        Try
            Dim taUnitOrder As New URServer.dsTransactionTableAdapters.UnitOrderTableAdapter
            taUnitOrder.Connection = GetConnection()
            Dim dtUnitOrder As New dsTransaction.UnitOrderDataTable
            Dim drUnitOrder As dsTransaction.UnitOrderRow
            Dim K As Integer
            Dim sApprovalType As String = ""

            SaveUnitOrder = False
            For J As Integer = 0 To v_DT.Rows.Count - 1
                If v_DT.Rows(J)("Remark") = "E" Or v_DT.Rows(J)("Remark") = "N" Then
                    dtUnitOrder = New dsTransaction.UnitOrderDataTable
                    ' Reassigning from the adapter replaces the empty table made just before, so
                    ' each grid row starts from a clean table.
                    dtUnitOrder = taUnitOrder.GetDataByOrderID(v_DT.Rows(J)("qOrderID"))

                    If dtUnitOrder.Rows.Count = 0 Then
                        drUnitOrder = dtUnitOrder.NewUnitOrderRow
                        ' New orders get a number from FendarenRunNo with prefix "ORD", and the
                        ' grid's qOrderID is used only for the lookup.
                        drUnitOrder.qOrderID = FendarenRunNo(g_CompanyID(), "ORD")
                    Else
                        drUnitOrder = dtUnitOrder(0)
                        ' Maps the stored status to the wording of the note. A status outside
                        ' these four leaves sApprovalType at its previous value.
                        If drUnitOrder.Status <> "N" Then
                            Select Case drUnitOrder.Status
                                Case "A" : sApprovalType = "Approved"
                                Case "U" : sApprovalType = "Processed"
                                Case "C" : sApprovalType = "Cancelled"
                                Case "X" : sApprovalType = "Rejected"
                            End Select

                            If r_sErrMsg = "" Then
                                r_sErrMsg = drUnitOrder.qOrderID & " - already " & sApprovalType & "!"
                            Else
                                r_sErrMsg = r_sErrMsg & ";" & drUnitOrder.qOrderID & " - already " & sApprovalType & "!"
                            End If
                            ' Skips the save for this row but keeps going with the rest, so one
                            ' processed order does not block the batch.
                            Continue For
                        End If
                    End If

                    With drUnitOrder
                        .TradeDate = v_DT.Rows(J)("TradeDate")
                        .ValueDate = v_DT.Rows(J)("ValueDate")
                        .qTrnCode = v_DT.Rows(J)("qTrnCode")
                        .qFundCode = v_DT.Rows(J)("qFundCode")
                        .qAccountCode = v_DT.Rows(J)("qAccountCode")
                        .qAgentCode = v_DT.Rows(J)("qAgentCode")
                        .qPlanCode = v_DT.Rows(J)("qPlanCode")
                        .qCampaignCode = v_DT.Rows(J)("qCampaignCode")
                        .qChargecode = v_DT.Rows(J)("qChargeCode")
                        .ExpSettleDate = v_DT.Rows(J)("ExpSettleDate")
                        .ActSettleDate = v_DT.Rows(J)("ActSettleDate")
                        .SettleMethod = v_DT.Rows(J)("SettleMethod")
                        ' The fund's UnitRounding gives the number of decimals for OrderUnits. It
                        ' must be numeric or CInt throws.
                        K = CInt(GetDesc("UnitRounding", "FundSdf", "qFundCode", v_DT.Rows(J)("qFundCode"), ""))
                        ' Midpoints round away from zero here, so 10.125 with K = 2 becomes 10.13.
                        ' Math.Round's default to-even rule would give 10.12.
                        .OrderUnits = CDec(Math.Round(v_DT.Rows(J)("OrderUnits"), K, MidpointRounding.AwayFromZero))
                        .OrderPrice = CDbl(v_DT.Rows(J)("OrderPrice"))
                        .GrossProceed = v_DT.Rows(J)("GrossProceed")
                        .UPFrCharRate = v_DT.Rows(J)("UPFrCharRate")
                        .UPFrCharAmt = v_DT.Rows(J)("UPFrCharAmt")
                        .BaseCommRate = v_DT.Rows(J)("BaseCommRate")
                        .BaseCommAmt = v_DT.Rows(J)("BaseCommAmt")
                        .BankChargesAmt = v_DT.Rows(J)("BankChargesAmt")
                        .UpfrontRebate = v_DT.Rows(J)("UpfrontRebate")
                        .CommAdj = v_DT.Rows(J)("CommAdj")
                        .CpgUpFrAmt = v_DT.Rows(J)("CpgUpFrAmt")
                        .CpgCommAmt = v_DT.Rows(J)("CpgCommAmt")
                        .NetProceed = v_DT.Rows(J)("NetProceed")
                        .GSTAmount = v_DT.Rows(J)("GSTAmount")
                        ' Every save resets the order to "N", so an edit goes back through
                        ' approval.
                        .Status = "N"
                        .SettleReconKey = v_DT.Rows(J)("SettleReconKey")
                        .SettleFlag = 0
                        .ThirdPartyRefId = v_DT.Rows(J)("ThirdPartyRefId")
                        .ReleaseControl = v_DT.Rows(J)("ReleaseControl")
                        .BankAccountNo = v_DT.Rows(J)("BankAccountNo")
                        .EPFTransactionCode = v_DT.Rows(J)("EPFTransactionCode")
                        .BreachFlag = v_DT.Rows(J)("BreachFlag")
                        .BreachDesc = v_DT.Rows(J)("BreachDesc")
                        .Remarks = v_DT.Rows(J)("Remarks")
                        .ApprovalRemarks = ""
                        .FullRedemption = v_DT.Rows(J)("FullRedemption")
                        .LastApprovedBy = ""
                        ' Approval and cancel dates get a far-future placeholder date because the
                        ' order has been neither approved nor cancelled yet.
                        .LastApprovedDate = ClassCommonLib.ConvertStrToDate("01-Jan-3000")
                        .LastCancelBy = ""
                        .LastCancelDate = ClassCommonLib.ConvertStrToDate("01-Jan-3000")
                        .LastKeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                        .LastKeyInDate = g_dtSysNow
                    End With

                    ' Only a new row needs adding. An existing one is saved as a modification.
                    If dtUnitOrder.Rows.Count = 0 Then
                        dtUnitOrder.Rows.Add(drUnitOrder)
                    End If

                    taUnitOrder.Update(dtUnitOrder)
                End If
            Next

            SaveUnitOrder = True
        Catch ex As Exception
            r_sErrMsg = ex.Message.ToString
            SaveUnitOrder = False
        End Try
    End Function

    ''' <summary>
    ''' Reverses every transaction the re-unitisation query returns for the fund and date. It then
    ''' reruns switch, transfer and order processing for the same fund and date, in that order.
    ''' Everything shares one serializable scope, so a failed reversal or step rolls back all of it.
    ''' </summary>
    Public Function ReUnitisationProcess(ByVal v_sFundCode As String, ByVal v_dtAccDate As Date, ByRef r_sMsg As String, ByRef r_sErrmsg As String) As Boolean
        Try
            Dim ClsProcessing As New ClassProcessing
            Dim sMsg As String = ""
            Dim tsOpt As New TransactionOptions
            With tsOpt
                .IsolationLevel = IsolationLevel.Serializable
                .Timeout = New TimeSpan(0, 10, 0)
            End With
            Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
            Using (tsScope)
                Dim ta As New URServer.dsTransactionTableAdapters.spGetReUnitisationTranIDTableAdapter
                ta.Connection = GetConnection
                Dim dt As New dsTransaction.spGetReUnitisationTranIDDataTable

                dt = ta.GetData(v_sFundCode, v_dtAccDate)

                For I As Integer = 0 To dt.Rows.Count - 1
                    ' Each reversal is dated on its own original AccDate, not on v_dtAccDate.
                    If Not ReverseUnitTrn(dt(I).qTranID, dt(I).AccDate, sMsg) Then
                        r_sErrmsg = dt(I).qTranID & " - " & sMsg
                        ' Returning inside the Using block skips Complete, so reversals already
                        ' made in this run are rolled back. r_sErrmsg names the failing ID.
                        Return False
                    Else
                        If r_sMsg = "" Then
                            r_sMsg = sMsg
                        Else
                            r_sMsg = r_sMsg & ";" & sMsg
                        End If
                    End If
                Next

                ' The three processing steps all write to r_sMsg, which comes after the reversal
                ' messages.
                ClsProcessing.SwitchPadProcessing(r_sMsg, v_dtAccDate, v_sFundCode)
                ClsProcessing.UnitTransferProcessing(r_sMsg, v_dtAccDate, v_sFundCode)
                ClsProcessing.UnitOrderProcessing(v_dtAccDate, v_sFundCode, r_sMsg)

                tsScope.Complete()
            End Using
            ReUnitisationProcess = True
        Catch ex As Exception
            r_sErrmsg = ex.Message.ToString
            ReUnitisationProcess = False
        End Try
    End Function

    ''' <summary>
    ''' Runs the equalisation procedure through the adapter's GetData and discards the returned
    ''' table. All the work happens in the database procedure. Zero overrides and an empty redeem ID
    ''' are the defaults for a non-redemption run.
    ''' </summary>
    Public Sub GenPerfFeeEqualisation(ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, ByVal v_sFundCode As String, ByVal v_sMasterID As String, Optional ByVal v_dOvrFundHWM As Double = 0, Optional ByVal v_dOvrGrossPerfFeePrice As Double = 0, Optional ByVal v_dNAVPrice As Double = 0, Optional ByVal v_iRedeemFlag As Integer = 0, Optional ByVal v_sRedeemID As String = "") 'Modified on 12 May 2018
        Dim ta As New URServer.dsTransactionTableAdapters.spGenPerfFeeEqualisationTableAdapter
        ta.Connection = GetConnection
        Dim dt As New dsTransaction.spGenPerfFeeEqualisationDataTable

        ta.GetData(v_dtValDate, v_dtAccDate, v_sFundCode, v_sMasterID, ServiceSecurityContext.Current.PrimaryIdentity.Name, g_CompanyID, v_dOvrFundHWM, v_dOvrGrossPerfFeePrice, v_dNAVPrice, v_iRedeemFlag, v_sRedeemID)   'Modified on 12 May 2018

    End Sub


    ''' <summary>
    ''' In one serializable scope, each grid row with UploadFlag "F" first updates its stored
    ''' equalisation record, provided exactly one record exists for the event and it is still "F".
    ''' UploadPerfFeeEqualisation then runs for every row's master ID, whatever its flag, so a
    ''' master on several rows is uploaded more than once.
    ''' </summary>
    Public Sub SaveNProcessPerfFeeEqualisation(ByVal v_DT As DataTable, ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, ByVal v_sFundCode As String, ByVal v_sMasterID As String)
        Dim taPEqualTrn As New URServer.dsTransactionTableAdapters.PerfFeeEqualisationTrnTableAdapter
        taPEqualTrn.Connection = GetConnection
        Dim dtPEqualTrn As New dsTransaction.PerfFeeEqualisationTrnDataTable

        Dim tsOpt As New TransactionOptions
        With tsOpt
            .IsolationLevel = IsolationLevel.Serializable
            .Timeout = New TimeSpan(0, 10, 0)
        End With
        Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
        Using (tsScope)
            For J As Integer = 0 To v_DT.Rows.Count - 1
                ' Only rows still pending ("F") can be edited. Uploaded or cancelled rows keep
                ' their stored figures.
                If v_DT.Rows(J)("UploadFlag") = "F" Then

                    dtPEqualTrn.Clear()
                    dtPEqualTrn = taPEqualTrn.GetDataByEventID(v_DT.Rows(J)("qEventID"))

                    If dtPEqualTrn.Rows.Count = 1 Then
                        ' The stored flag is checked as well, so a record uploaded by someone else
                        ' since the grid was loaded is not overwritten.
                        If dtPEqualTrn(0).UploadFlag = "F" Then
                            'update
                            With dtPEqualTrn(0)
                                .Units = v_DT.Rows(J)("Units")
                                .AccountHWM = v_DT.Rows(J)("AccountHWM")
                                .FundHWM = v_DT.Rows(J)("FundHWM")
                                .GrossPerfFeePrice = v_DT.Rows(J)("GrossPerfFeePrice")
                                .NAVPrice = v_DT.Rows(J)("NAVPrice")
                                .HurdlePrice = v_DT.Rows(J)("HurdlePrice")
                                .PerfFeePayable = v_DT.Rows(J)("PerfFeePayable")
                                .EqualCreditIssue = v_DT.Rows(J)("EqualCreditIssue")
                                .EqualCreditLoss = v_DT.Rows(J)("EqualCreditLoss")
                                .ContRedemption = v_DT.Rows(J)("ContRedemption")
                                .EqualCreditAmt = v_DT.Rows(J)("EqualCreditAmt")
                                .EqualCreditUnit = v_DT.Rows(J)("EqualCreditUnit")
                                .ContRedeemAmt = v_DT.Rows(J)("ContRedeemAmt")
                                .ContRedeemUnit = v_DT.Rows(J)("ContRedeemUnit")

                                .KeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                .KeyInDate = g_dtSysNow
                            End With
                            taPEqualTrn.Update(dtPEqualTrn)
                        End If
                    End If
                End If

                ' Runs for every row, inside the same scope, so a failed upload undoes the record
                ' updates made above.
                UploadPerfFeeEqualisation(v_dtValDate, v_dtAccDate, v_sFundCode, v_DT.Rows(J)("qMasterID"))
            Next
            tsScope.Complete()
        End Using
    End Sub

    ''' <summary>
    ''' Calls the upload procedure with value date, fund, master, caller name and company. The
    ''' accounting-date parameter is not passed to it.
    ''' </summary>
    Public Sub UploadPerfFeeEqualisation(ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, ByVal v_sFundCode As String, ByVal v_sMasterID As String)
        Dim ta As New URServer.dsTransactionTableAdapters.spUpPerfFeeEqualisationTableAdapter
        ta.Connection = GetConnection
        Dim dt As New dsTransaction.spUpPerfFeeEqualisationDataTable

        ta.GetData(v_dtValDate, v_sFundCode, v_sMasterID, ServiceSecurityContext.Current.PrimaryIdentity.Name, g_CompanyID)
    End Sub

    ''' <summary>
    ''' Runs only when the company setting is exactly "True". It generates with redeem flag 1 and
    ''' the redemption ID, with zero overrides, and then uploads.
    ''' </summary>
    Public Sub RedemptionPerfFeeEqual(ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, ByVal v_sFundCode As String, ByVal v_sMasterID As String, ByVal v_sRedeemID As String)

        If GetSetting(g_CompanyID, "PerfFeeEqualisationRedeem") = "True" Then 'Modified on 12 May 2018
            GenPerfFeeEqualisation(v_dtValDate, v_dtAccDate, v_sFundCode, v_sMasterID, 0, 0, 0, 1, v_sRedeemID)
            UploadPerfFeeEqualisation(v_dtValDate, v_dtAccDate, v_sFundCode, v_sMasterID)
        End If

    End Sub

    ''' <summary>
    ''' Marks pending ("F") equalisation records as "C", one Update per record and with no
    ''' transaction scope. Records already uploaded or cancelled are left alone.
    ''' </summary>
    Public Sub CancelPerfFeeEqualTrn(ByVal v_DT As DataTable)
        Dim taPEqualTrn As New URServer.dsTransactionTableAdapters.PerfFeeEqualisationTrnTableAdapter
        taPEqualTrn.Connection = GetConnection
        Dim dtPEqualTrn As New dsTransaction.PerfFeeEqualisationTrnDataTable

        For J As Integer = 0 To v_DT.Rows.Count - 1
            If v_DT.Rows(J)("UploadFlag") = "F" Then

                dtPEqualTrn.Clear()
                dtPEqualTrn = taPEqualTrn.GetDataByEventID(v_DT.Rows(J)("qEventID"))

                If dtPEqualTrn.Rows.Count = 1 Then
                    If dtPEqualTrn(0).UploadFlag = "F" Then
                        'update
                        With dtPEqualTrn(0)
                            ' "C" moves the record out of the "F" state that the save and upload
                            ' methods look for.
                            .UploadFlag = "C"
                            .KeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                            .KeyInDate = g_dtSysNow
                        End With
                        taPEqualTrn.Update(dtPEqualTrn)
                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Undoes uploaded equalisation records. Each record whose grid row and stored flag are both
    ''' "T" goes back to "F" with the reversal date as AccDate. Every UnitTrn carrying its event ID
    ''' is reversed through ReverseUnitTrn, and all of it runs inside one serializable scope.
    ''' </summary>
    Public Sub RevPerfFeeEqualUploadedTrn(ByVal v_DT As DataTable, ByVal v_dtRevDate As Date)
        Dim taPEqualTrn As New URServer.dsTransactionTableAdapters.PerfFeeEqualisationTrnTableAdapter
        taPEqualTrn.Connection = GetConnection
        Dim dtPEqualTrn As New dsTransaction.PerfFeeEqualisationTrnDataTable

        Dim taUnitTrn As New URServer.dsTransactionTableAdapters.UnitTrnTableAdapter
        Dim dtUnitTrn As New dsTransaction.UnitTrnDataTable

        ' A separate instance for the reversals. Because the class has no state, it behaves the
        ' same as Me.
        Dim ThisTransaction As New ClassTransaction

        Dim tsOpt As New TransactionOptions
        With tsOpt
            .IsolationLevel = IsolationLevel.Serializable
            .Timeout = New TimeSpan(0, 10, 0)
        End With
        Dim tsScope As New TransactionScope(TransactionScopeOption.Required, tsOpt)
        Using (tsScope)
            For J As Integer = 0 To v_DT.Rows.Count - 1
                If v_DT.Rows(J)("UploadFlag") = "T" Then

                    dtPEqualTrn.Clear()
                    dtPEqualTrn = taPEqualTrn.GetDataByEventID(v_DT.Rows(J)("qEventID"))

                    If dtPEqualTrn.Rows.Count > 0 Then
                        ' Only the first stored record for the event is checked and changed, even
                        ' if the query returned more than one.
                        If dtPEqualTrn(0).UploadFlag = "T" Then
                            'update
                            With dtPEqualTrn(0)
                                .UploadFlag = "F"
                                .AccDate = v_dtRevDate
                                .KeyInBy = ServiceSecurityContext.Current.PrimaryIdentity.Name
                                .KeyInDate = g_dtSysNow
                            End With

                            ' Reverse Trans here
                            dtUnitTrn.Clear()
                            dtUnitTrn = taUnitTrn.GetDataByEventID(dtPEqualTrn(0).qEventID)
                            For i As Integer = 0 To dtUnitTrn.Rows.Count - 1
                                ' The False result is not read here. A failed reversal still
                                ' aborts the shared transaction, because its nested scope ends
                                ' without Complete, so the batch does not commit.
                                ThisTransaction.ReverseUnitTrn(dtUnitTrn(i).qTranID, v_dtRevDate, "")
                            Next


                            ' The record is saved after its transactions are reversed, and it
                            ' commits only with them.
                            taPEqualTrn.Update(dtPEqualTrn)

                        End If
                    End If
                End If
            Next
            tsScope.Complete()
        End Using

    End Sub

End Class
