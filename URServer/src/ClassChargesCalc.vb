Option Explicit On
''' <summary>
''' Works out upfront, campaign, redemption and commission amounts for a unit order from the
''' commission chart, the fund's fee method and the charge-code tiers.
''' </summary>
Public Class ClassChargesCalc
    ''' <summary>
    ''' Returns a one-row DataTable of the charges worked out by CalcChargeAmount. For a buy
    ''' (v_sTranType B) the UpFront columns carry the upfront fee and charge code. For any other
    ''' type they carry the redemption fee, and ChargeCode is N/A.
    ''' </summary>
    Public Function GetUnitOrderChargesAmt( _
                                         ByVal v_sFundCode As String, _
                                         ByVal v_sAgentCode As String, _
                                         ByVal v_dGrossProceed As Double, _
                                         ByVal v_sPlanCode As String, _
                                         ByVal v_sCampaignCode As String, _
                                         ByVal v_sAccountCode As String, _
                                         ByVal v_sTranType As String, _
                                         Optional ByVal v_dOvrUpfrontRate As Double = 0.0, _
                                         Optional ByVal v_bOvr As Boolean = False) As DataTable


        Dim dtCharges As New DataTable
        Dim DTStruct As String
        Dim dUpfrontAmount As Double = 0
        Dim dUpfrontRate As Double = 0
        Dim dCommAmount As Double = 0
        Dim dCommRate As Double = 0
        Dim sChargeCode As String = ""
        Dim dFundCurValue As Double = 0
        Dim dCpgUpFrontAmt As Double = 0
        Dim dCpgUpFrontRate As Double = 0
        Dim dCpgCommAmt As Double = 0
        Dim dCpgCommRate As Double = 0
        Dim sErrMsg As String = ""
        Dim dRedeemFeeAmt As Double = 0
        Dim dRedeemFeeRate As Double = 0
        Dim dUpfrontGST As Double = 0
        ' Column spec for CreateDT, written as name,type pairs separated by a bar; the names must
        ' match the keys written below.
        DTStruct = "UpFrontAmount,Double|UpfrontRate,Double|CommAmount,Double|CommRate,Double|ChargeCode,String|"
        DTStruct = DTStruct & "UpfrontGST,Double|CpgUpFrontAmt,Double|CpgUpFrontRate,Double|CpgCommAmt,Double|CpgCommRate,Double|ErrMsg,String"
        CreateDT(dtCharges, DTStruct)
        CalcChargeAmount(v_sFundCode, v_sAgentCode, v_dGrossProceed, v_sPlanCode, v_sCampaignCode, v_sAccountCode, v_sTranType, dUpfrontAmount, dUpfrontRate, dCommAmount, dCommRate, sChargeCode, dCpgUpFrontAmt, dCpgUpFrontRate, dCpgCommAmt, dCpgCommRate, sErrMsg, dRedeemFeeRate, dRedeemFeeAmt, v_dOvrUpfrontRate, v_bOvr)
        Dim drCharges As DataRow
        drCharges = dtCharges.NewRow
        drCharges("UpFrontAmount") = IIf(v_sTranType = "B", dUpfrontAmount, dRedeemFeeAmt)
        drCharges("UpfrontRate") = IIf(v_sTranType = "B", dUpfrontRate, dRedeemFeeRate)
        drCharges("CommAmount") = dCommAmount
        drCharges("CommRate") = dCommRate
        drCharges("ChargeCode") = IIf(v_sTranType = "B", sChargeCode, "N/A")
        ' GST is charged on upfront plus campaign upfront, and both are zero for non-buy types, so
        ' GST is zero there. For example, 500.00 upfront and -100.00 campaign at a rate of 0.06
        ' give 24.00.
        drCharges("UpfrontGST") = Math.Round((dUpfrontAmount + dCpgUpFrontAmt) * g_dGSTRate(), 2, MidpointRounding.AwayFromZero)
        drCharges("CpgUpFrontAmt") = dCpgUpFrontAmt
        drCharges("CpgUpFrontRate") = dCpgUpFrontRate
        drCharges("CpgCommAmt") = dCpgCommAmt
        drCharges("CpgCommRate") = dCpgCommRate
        drCharges("ErrMsg") = sErrMsg
        dtCharges.Rows.Add(drCharges)
        GetUnitOrderChargesAmt = dtCharges
    End Function
    ''' <summary>
    ''' Fills the ByRef outputs in three steps: rates from the commission chart, then upfront or
    ''' redemption amounts by the fund's fee method, then commission from the charge-code tier rows.
    ''' Amounts are rounded to 2 places, midpoint away from zero.
    ''' </summary>
    Public Sub CalcChargeAmount(ByVal v_sFundCode As String, _
                                ByVal v_sAgentCode As String, _
                                ByVal v_dGrossProceed As Double, _
                                ByVal v_sPlanCode As String, _
                                ByVal v_sCampaignCode As String, _
                                ByVal v_sAccountCode As String, _
                                ByVal v_sTranType As String, _
                                ByRef r_dUpfrontAmount As Double, _
                                ByRef r_dUpfrontRate As Double, _
                                ByRef r_dCommAmount As Double, _
                                ByRef r_dCommRate As Double, _
                                ByRef r_sChargeCode As String, _
                                ByRef r_dCpgUpfrontAmt As Double, _
                                ByRef r_dCpgUpFrontRate As Double, _
                                ByRef r_dCpgCommAmt As Double, _
                                ByRef r_dCpgCommRate As Double, _
                                ByRef r_sErrMsg As String, _
                                ByRef r_dRedeemFeeRate As Double, _
                                ByRef r_dRedeemFeeAmt As Double, _
                                Optional ByVal v_dOvrUpfrontRate As Double = 0.0, _
                                Optional ByVal v_bOvr As Boolean = False)



        Dim dChargesAmount As Double = 0
        Dim dChargeRate As Double = 0
        Dim dUpfrontAmount As Double = 0
        Dim dUpfrontRate As Double = 0

        Dim taCharges As New dsGeneralSDFTableAdapters.sp_GetCommisionChargesRateTableAdapter
        taCharges.Connection = GetConnection()
        Dim dtCharges As New dsGeneralSDF.sp_GetCommisionChargesRateDataTable
        ' Only the first row of this chart result is used below.
        dtCharges = taCharges.GetCommisionChargeRate(v_sFundCode, v_sAgentCode, v_sAccountCode, v_sCampaignCode)

        '''SDF fee method - either % of GP or PP calculated using IRR
        Dim dtFundSdf As New dsAccount.FundSdfDataTable
        Dim iUpFrontCalcMethod As Integer = 0

        ' The fee method stays 0 (flat percentage of gross) unless exactly one fund row is found.
        dtFundSdf = New dsAccountTableAdapters.FundSdfTableAdapter With {.Connection = GetConnection()}.GetDataByFundCode(v_sFundCode)
        If dtFundSdf.Rows.Count = 1 Then
            iUpFrontCalcMethod = dtFundSdf(0).UpFrontCalcMethod
        End If


        If dtCharges.Rows.Count > 0 Then
            If v_sTranType = "B" Then
                r_dUpfrontRate = dtCharges(0).UpfrontRate
                ' Keeps the chart rate before any override; the GSC commission basis below uses
                ' this rate, not the overridden one.
                dUpfrontRate = dtCharges(0).UpfrontRate
                ' The campaign rate is negated, so a campaign rate of 0.01 gives -0.01 and a
                ' negative campaign amount that reduces the upfront fee.
                r_dCpgUpFrontRate = (dtCharges(0).CampaignUpfrontRate) * -1
                If v_bOvr = True Then
                    r_dUpfrontRate = v_dOvrUpfrontRate
                End If
                ' Method 1 treats the fee as contained in the gross amount. At rate 0.05 on 10500,
                ' 1 - 1/1.05 = 0.047619 gives 500.00, while the flat method gives 525.00.
                If iUpFrontCalcMethod = 1 Then
                    r_dUpfrontAmount = Math.Round((1 - (1 / (1 + r_dUpfrontRate))) * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                    r_dCpgUpfrontAmt = Math.Round((1 - (1 / (1 + r_dCpgUpFrontRate))) * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                Else
                    r_dUpfrontAmount = Math.Round(r_dUpfrontRate * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                    r_dCpgUpfrontAmt = Math.Round(r_dCpgUpFrontRate * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                End If



                r_sChargeCode = dtCharges(0).ChargeCode
                r_dCpgCommRate = dtCharges(0).CampaignCommRate
                ' Campaign commission is a flat share of gross and is not affected by the fee
                ' method.
                r_dCpgCommAmt = Math.Round(v_dGrossProceed * r_dCpgCommRate, 2, MidpointRounding.AwayFromZero)
                r_dRedeemFeeAmt = 0
                r_dRedeemFeeRate = 0
            Else
                r_dUpfrontRate = 0
                r_dCpgUpFrontRate = 0
                r_dUpfrontAmount = 0
                r_dCpgUpfrontAmt = 0
                r_sChargeCode = ""
                r_dCpgCommRate = 0
                r_dCpgCommAmt = 0
                ' Non-buy types clear all buy outputs and use the chart's redeem rate, which the
                ' override rate also replaces.
                r_dRedeemFeeRate = dtCharges(0).RedeemRate
                If v_bOvr = True Then
                    r_dRedeemFeeRate = v_dOvrUpfrontRate
                End If
                If iUpFrontCalcMethod = 1 Then
                    r_dRedeemFeeAmt = Math.Round((1 - (1 / (1 + r_dRedeemFeeRate))) * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                Else
                    r_dRedeemFeeAmt = Math.Round(r_dRedeemFeeRate * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)

                End If

            End If

            r_sErrMsg = dtCharges(0).ErrMsg
        Else
            r_dUpfrontRate = 0
            r_dCpgUpFrontRate = 0
            r_dUpfrontAmount = 0
            r_dCpgUpfrontAmt = 0
            r_sChargeCode = ""
            r_dCpgCommRate = 0
            r_dCpgCommAmt = 0
            r_dRedeemFeeRate = 0
            r_dRedeemFeeAmt = 0
            ' With no chart row, all outputs are zero and this message is returned. The tier step
            ' below still runs, with an empty charge code.
            r_sErrMsg = "Commission Chart Not Found!"
        End If


        Dim taChargeCodeSdf As New dsGeneralSDFTableAdapters.ChargeCodeSdfTableAdapter
        taChargeCodeSdf.Connection = GetConnection()
        Dim dtChargesCodeSdf As New dsGeneralSDF.ChargeCodeSdfDataTable
        ' Tier rows are looked up by the chart's charge code, or by an empty code when no chart
        ' was found.
        dtChargesCodeSdf = taChargeCodeSdf.GetDataByChargeCode(If(dtCharges.Rows.Count > 0, dtCharges(0).ChargeCode, ""))

        '*** Calc Threshold
        Dim dFee As Double = 0
        Dim TotalAmount As Double = 0
        Dim ThresholdAmount As Double = 0
        ' Commission is only computed for buys that have tier rows; otherwise it is set to zero.
        ' Each tier row overwrites r_dCommAmount and r_dCommRate, so with several rows the last
        ' one wins.
        If dtChargesCodeSdf.Rows.Count > 0 And v_sTranType = "B" Then
            For Each rs In dtChargesCodeSdf
                Select Case rs.CalcBasis
                    Case "GP"
                        TotalAmount = v_dGrossProceed
                    ' GSC rebuilds the gross upfront from the chart rate plus the negative
                    ' campaign rate, ignoring any override.
                    Case "GSC"
                        If iUpFrontCalcMethod = 1 Then
                            dUpfrontAmount = Math.Round((1 - (1 / (1 + dUpfrontRate + r_dCpgUpFrontRate))) * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                        Else
                            dUpfrontAmount = Math.Round((dUpfrontRate + r_dCpgUpFrontRate) * v_dGrossProceed, 2, MidpointRounding.AwayFromZero)
                        End If


                        TotalAmount = dUpfrontAmount
                    Case "NSC"
                        ' NSC uses the net upfront, after the override and the campaign discount.
                        TotalAmount = r_dUpfrontAmount + r_dCpgUpfrontAmt
                    Case Else
                        TotalAmount = v_dGrossProceed
                End Select


                ' A zero first threshold means one flat band. Otherwise bands are tried from
                ' ThresholdAmt2 down to ThresholdAmt4, and the first one TotalAmount exceeds wins;
                ' thresholds of 100000, 10000 and 0 put 50000 in band 3. If none is exceeded, the
                ' rate and fee keep their earlier values.
                If rs.ThresholdAmt1 = 0 Then
                    r_dCommRate = rs.ChargeRate1
                    dFee = CDbl(rs.FixAmt1)
                Else
                    If TotalAmount > CDbl(rs.ThresholdAmt2) Then
                        r_dCommRate = rs.ChargeRate2
                        dFee = CDbl(rs.FixAmt2)
                    ElseIf TotalAmount > CDbl(rs.ThresholdAmt3) Then
                        r_dCommRate = rs.ChargeRate3
                        dFee = CDbl(rs.FixAmt3)
                    ElseIf TotalAmount > CDbl(rs.ThresholdAmt4) Then
                        r_dCommRate = rs.ChargeRate4
                        dFee = CDbl(rs.FixAmt4)
                    End If
                End If
                r_dCommAmount = Math.Round((TotalAmount * r_dCommRate) + dFee, 2, MidpointRounding.AwayFromZero)

                ' For GSC the commission becomes the net upfront less the part of the gross
                ' upfront not kept as commission. Chart rate 0.05 on 10000 gives 500 and band rate
                ' 0.6 gives 300, so with no override it stays 300. An override of 0.04 (upfront
                ' 400) gives 400 + (300 - 500) = 200.
                If rs.CalcBasis = "GSC" Then
                    r_dCommAmount = r_dUpfrontAmount + (r_dCommAmount - TotalAmount)
                End If

                ' A zero Maximum or Minimum means no limit; after both checks, a negative result
                ' is raised to zero.
                If rs.Maximum <> 0 Then
                    If r_dCommAmount > rs.Maximum Then
                        r_dCommAmount = rs.Maximum
                    End If
                End If
                If rs.Minimum <> 0 Then
                    If r_dCommAmount < rs.Minimum Then
                        r_dCommAmount = rs.Minimum
                    End If
                End If
                If r_dCommAmount < 0 Then
                    r_dCommAmount = 0
                End If
            Next

        Else

            '*** No Comm & Upfront Charges If Transfer
            r_dCommAmount = 0
        End If

    End Sub

End Class
