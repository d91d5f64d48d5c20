Option Strict Off
Option Explicit On

Namespace DSOnePortfolioTableAdapters
    
    Partial Public Class BoAAAUPricingTrnTableAdapter
		Inherits Global.System.ComponentModel.Component
		
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_qValDate As Date, ByVal Original_qFundCode As String, ByVal Original_LastValDate As Date, ByVal Original_Frequency As Integer, ByVal Original_BuyPrice As Decimal, ByVal Original_SellPrice As Decimal, ByVal Original_ValPrice As Decimal, ByVal Original_ValPriceBF As Decimal, ByVal Original_ValPriceB4Dist As Decimal, ByVal Original_GrossPerfFeePrice As Decimal, ByVal Original_HWM As Decimal, ByVal Original_SecReturn As Decimal, ByVal Original_BenchReturn As Decimal, ByVal Original_PriceChange As Decimal, ByVal Original_PriceChangeChk As Decimal, ByVal Original_CshFXNGainBF As Decimal, ByVal Original_CshFXNGain As Decimal, ByVal Original_TranPnL As Decimal, ByVal Original_UnrealisedGains As Decimal, ByVal Original_NAVBF As Decimal, ByVal Original_ManJournal As Decimal, ByVal Original_CheckZero As Decimal, ByVal Original_FaceValueBF As Decimal, ByVal Original_FaceValue As Decimal, ByVal Original_FaceValueTran As Decimal, ByVal Original_SecCostBF As Decimal, ByVal Original_SecCost As Decimal, ByVal Original_SecCostTran As Decimal, ByVal Original_CheckZeroAll As Decimal, ByVal Original_CheckTB As Decimal, ByVal Original_CheckBS As Decimal, ByVal Original_CheckBFTB As Decimal, ByVal Original_CheckVal As Integer, ByVal Original_TotalUnits As Decimal, ByVal Original_TotalUnitsBF As Decimal, ByVal Original_UnitsCreated As Decimal, ByVal Original_UnitsReInvest As Decimal, ByVal Original_UnitsRedeem As Decimal, ByVal Original_UnitsBonus As Decimal, ByVal Original_DollarCreated As Decimal, ByVal Original_DollarReinvest As Decimal, ByVal Original_DollarRedeem As Decimal, ByVal Original_DollarBonus As Decimal, ByVal Original_GAV As Decimal, ByVal Original_GAVx As Decimal, ByVal Original_NAV As Decimal, ByVal Original_NAVx As Decimal, ByVal Original_NAVAdj As Decimal, ByVal Original_EquityLoc As Decimal, ByVal Original_EquityFXN As Decimal, ByVal Original_BondLoc As Decimal, ByVal Original_BondFXN As Decimal, ByVal Original_Trusts As Decimal, ByVal Original_Repo As Decimal, ByVal Original_DevMV As Decimal, ByVal Original_OthersMV As Decimal, ByVal Original_Cash As Decimal, ByVal Original_CashFX As Decimal, ByVal Original_TradeDebtor As Decimal, ByVal Original_TradeCreditor As Decimal, ByVal Original_MngtDebtor As Decimal, ByVal Original_MngtCreditor As Decimal, ByVal Original_DivAccrual As Decimal, ByVal Original_DivTaxRec As Decimal, ByVal Original_OthDebtor As Decimal, ByVal Original_OthCreditor As Decimal, ByVal Original_ProTax As Decimal, ByVal Original_ProDefTax As Decimal, ByVal Original_ProDistri As Decimal, ByVal Original_Others As Decimal, ByVal Original_SumCF As Decimal, ByVal Original_MngFeeBF As Decimal, ByVal Original_MngRebateBF As Decimal, ByVal Original_TrusteeFeeBF As Decimal, ByVal Original_AuditorFeeBF As Decimal, ByVal Original_CustodianFeeBF As Decimal, ByVal Original_BrokerageFeeBF As Decimal, ByVal Original_OthCharges1BF As Decimal, ByVal Original_OthCharges2BF As Decimal, ByVal Original_LicensesFeesBF As Decimal, ByVal Original_PerfFeeBF As Decimal, ByVal Original_GSTRevChargeBF As Decimal, ByVal Original_MngFee As Decimal, ByVal Original_MngRebate As Decimal, ByVal Original_OneDayMngRebate As Decimal, ByVal Original_Distribution As Decimal, ByVal Original_TrusteeFee As Decimal, ByVal Original_AuditorFee As Decimal, ByVal Original_CustodianFee As Decimal, ByVal Original_OneDayCustodianFee As Decimal, ByVal Original_BrokerageFee As Decimal, ByVal Original_OneDayBrokerageFee As Decimal, ByVal Original_OthCharges1 As Decimal, ByVal Original_OthCharges2 As Decimal, ByVal Original_LicensesFees As Decimal, ByVal Original_PerfFee As Decimal, ByVal Original_PerfFeeC As Decimal, ByVal Original_GSTRevCharge As Decimal, ByVal Original_GSTMngFee As Decimal, ByVal Original_GSTTrusteeFee As Decimal, ByVal Original_GSTAuditorFee As Decimal, ByVal Original_GSTCustodianFee As Decimal, ByVal Original_GSTBrokerageFee As Decimal, ByVal Original_GSTOthCharges1 As Decimal, ByVal Original_GSTOthCharges2 As Decimal, ByVal Original_GSTLicensesFees As Decimal, ByVal Original_GSTPerfFee As Decimal, ByVal Original_GSTPerfFeeC As Decimal, ByVal Original_TaxAllowExp As Decimal, ByVal Original_TaxGrossIncomeChrg As Decimal, ByVal Original_TaxAggregrateGrossInc As Decimal, ByVal Original_TaxInc As Decimal, ByVal Original_TaxIncToday As Decimal, ByVal Original_TaxDefToday As Decimal, ByVal Original_FXDivDebtors As Decimal, ByVal Original_FXDebtors As Decimal, ByVal Original_FXCreditors As Decimal, ByVal Original_TaxRate As Decimal, ByVal Original_MngFeeRate As String, ByVal Original_TrusteeFeeRate As String, ByVal Original_AuditorFeeAmt As Decimal, ByVal Original_CustodianFeeRate As String, ByVal Original_CustodianFeeAmt As Decimal, ByVal Original_BrokerageFeeRate As String, ByVal Original_OthCharges1Rate As String, ByVal Original_OthCharges2Rate As Decimal, ByVal Original_LicenseFeeRate As String, ByVal Original_PerfFeeRate As Decimal, ByVal Original_HurdleRate As Decimal, ByVal Original_GSTFeeRate As Decimal, ByVal Original_OtherFeeAmt As Decimal, ByVal Original_MinTrusteeFeeAmt As Decimal, ByVal Original_BenchmarkIndex As String, ByVal Original_BuySellDiff As Decimal, ByVal Original_FeeCalcMethod As String, ByVal Original_TaxCalcMethod As String, ByVal Original_RebateMethod As String, ByVal Original_UnitCreationMethod As String, ByVal Original_PerfFeeCalcMethod As String, ByVal Original_UnitCreationSettLag As Integer, ByVal Original_UnitCancellationSettLag As Integer, ByVal Original_CloseFlag As String, ByVal Original_PubPriceRnding As Integer, ByVal Original_OvrMngFee As Decimal, ByVal Original_OvrMngRebate As Decimal, ByVal Original_OvrTrusteeFee As Decimal, ByVal Original_OvrCustodianFee As Decimal, ByVal Original_OvrTaxIncToday As Decimal, ByVal Original_OvrTaxDefToday As Decimal, ByVal Original_OvrDistribution As Decimal, ByVal Original_OvrAuditorFee As Decimal, ByVal Original_OvrOthCharges1 As Decimal, ByVal Original_OvrOthCharges2 As Decimal, ByVal Original_OvrLicenseFee As Decimal, ByVal Original_OvrGSTRevCharge As Decimal, ByVal Original_OvrBrokerageFee As Decimal, ByVal Original_OvrPerfFee As Decimal, ByVal Original_OvrPerfFeeC As Decimal, ByVal Original_OvrBuyPrice As Decimal, ByVal Original_OvrMCR As Double, ByVal Original_GSTFlagMngFee As Boolean, ByVal Original_GSTFlagTrusteeFee As Boolean, ByVal Original_GSTFlagCustodianFee As Boolean, ByVal Original_GSTFlagAuditorFee As Boolean, ByVal Original_GSTFlagOthCharges1 As Boolean, ByVal Original_GSTFlagOthCharges2 As Boolean, ByVal Original_GSTFlagLicenseFee As Boolean, ByVal Original_GSTFlagBrokerageFee As Boolean, ByVal Original_GSTFlagPerfFee As Boolean, ByVal Original_GSTFlagPerfFeeC As Boolean, ByVal Original_DistriStatus As String, ByVal Original_ExtFlag As Short, ByVal Original_CalcFlag As Boolean, ByVal Original_RefFundCode As String, ByVal Original_qCurrencyCode As String, ByVal Original_UnitRatio As Double, ByVal Original_ExchgRate As Double, ByVal Original_UPMethod As Short, ByVal Original_LastCalculation As Date, ByVal Original_PublishPriceRoundOption As String, ByVal Original_KeyInDate As Date, ByVal Original_KeyInBy As String) As Integer
			Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_qValDate,Date)
			If (Original_qFundCode Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_qFundCode")
			Else
				Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_qFundCode,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_LastValDate,Date)
			Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_Frequency,Integer)
			Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_BuyPrice,Decimal)
			Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_SellPrice,Decimal)
			Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_ValPrice,Decimal)
			Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_ValPriceBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_ValPriceB4Dist,Decimal)
			Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_GrossPerfFeePrice,Decimal)
			Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_HWM,Decimal)
			Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_SecReturn,Decimal)
			Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_BenchReturn,Decimal)
			Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_PriceChange,Decimal)
			Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_PriceChangeChk,Decimal)
			Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_CshFXNGainBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_CshFXNGain,Decimal)
			Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_TranPnL,Decimal)
			Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_UnrealisedGains,Decimal)
			Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_NAVBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_ManJournal,Decimal)
			Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_CheckZero,Decimal)
			Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_FaceValueBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_FaceValue,Decimal)
			Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_FaceValueTran,Decimal)
			Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_SecCostBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_SecCost,Decimal)
			Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_SecCostTran,Decimal)
			Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_CheckZeroAll,Decimal)
			Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_CheckTB,Decimal)
			Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_CheckBS,Decimal)
			Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_CheckBFTB,Decimal)
			Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_CheckVal,Integer)
			Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_TotalUnits,Decimal)
			Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_TotalUnitsBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_UnitsCreated,Decimal)
			Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_UnitsReInvest,Decimal)
			Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_UnitsRedeem,Decimal)
			Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_UnitsBonus,Decimal)
			Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_DollarCreated,Decimal)
			Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_DollarReinvest,Decimal)
			Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_DollarRedeem,Decimal)
			Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_DollarBonus,Decimal)
			Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_GAV,Decimal)
			Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_GAVx,Decimal)
			Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_NAV,Decimal)
			Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_NAVx,Decimal)
			Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_NAVAdj,Decimal)
			Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_EquityLoc,Decimal)
			Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_EquityFXN,Decimal)
			Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_BondLoc,Decimal)
			Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_BondFXN,Decimal)
			Me.Adapter.DeleteCommand.Parameters(52).Value = CType(Original_Trusts,Decimal)
			Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_Repo,Decimal)
			Me.Adapter.DeleteCommand.Parameters(54).Value = CType(Original_DevMV,Decimal)
			Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_OthersMV,Decimal)
			Me.Adapter.DeleteCommand.Parameters(56).Value = CType(Original_Cash,Decimal)
			Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_CashFX,Decimal)
			Me.Adapter.DeleteCommand.Parameters(58).Value = CType(Original_TradeDebtor,Decimal)
			Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_TradeCreditor,Decimal)
			Me.Adapter.DeleteCommand.Parameters(60).Value = CType(Original_MngtDebtor,Decimal)
			Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_MngtCreditor,Decimal)
			Me.Adapter.DeleteCommand.Parameters(62).Value = CType(Original_DivAccrual,Decimal)
			Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_DivTaxRec,Decimal)
			Me.Adapter.DeleteCommand.Parameters(64).Value = CType(Original_OthDebtor,Decimal)
			Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_OthCreditor,Decimal)
			Me.Adapter.DeleteCommand.Parameters(66).Value = CType(Original_ProTax,Decimal)
			Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_ProDefTax,Decimal)
			Me.Adapter.DeleteCommand.Parameters(68).Value = CType(Original_ProDistri,Decimal)
			Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_Others,Decimal)
			Me.Adapter.DeleteCommand.Parameters(70).Value = CType(Original_SumCF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(71).Value = CType(Original_MngFeeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(72).Value = CType(Original_MngRebateBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(73).Value = CType(Original_TrusteeFeeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(74).Value = CType(Original_AuditorFeeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(75).Value = CType(Original_CustodianFeeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(76).Value = CType(Original_BrokerageFeeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(77).Value = CType(Original_OthCharges1BF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(78).Value = CType(Original_OthCharges2BF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(79).Value = CType(Original_LicensesFeesBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(80).Value = CType(Original_PerfFeeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(81).Value = CType(Original_GSTRevChargeBF,Decimal)
			Me.Adapter.DeleteCommand.Parameters(82).Value = CType(Original_MngFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(83).Value = CType(Original_MngRebate,Decimal)
			Me.Adapter.DeleteCommand.Parameters(84).Value = CType(Original_OneDayMngRebate,Decimal)
			Me.Adapter.DeleteCommand.Parameters(85).Value = CType(Original_Distribution,Decimal)
			Me.Adapter.DeleteCommand.Parameters(86).Value = CType(Original_TrusteeFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(87).Value = CType(Original_AuditorFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(88).Value = CType(Original_CustodianFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(89).Value = CType(Original_OneDayCustodianFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(90).Value = CType(Original_BrokerageFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(91).Value = CType(Original_OneDayBrokerageFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(92).Value = CType(Original_OthCharges1,Decimal)
			Me.Adapter.DeleteCommand.Parameters(93).Value = CType(Original_OthCharges2,Decimal)
			Me.Adapter.DeleteCommand.Parameters(94).Value = CType(Original_LicensesFees,Decimal)
			Me.Adapter.DeleteCommand.Parameters(95).Value = CType(Original_PerfFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(96).Value = CType(Original_PerfFeeC,Decimal)
			Me.Adapter.DeleteCommand.Parameters(97).Value = CType(Original_GSTRevCharge,Decimal)
			Me.Adapter.DeleteCommand.Parameters(98).Value = CType(Original_GSTMngFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(99).Value = CType(Original_GSTTrusteeFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(100).Value = CType(Original_GSTAuditorFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(101).Value = CType(Original_GSTCustodianFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(102).Value = CType(Original_GSTBrokerageFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(103).Value = CType(Original_GSTOthCharges1,Decimal)
			Me.Adapter.DeleteCommand.Parameters(104).Value = CType(Original_GSTOthCharges2,Decimal)
			Me.Adapter.DeleteCommand.Parameters(105).Value = CType(Original_GSTLicensesFees,Decimal)
			Me.Adapter.DeleteCommand.Parameters(106).Value = CType(Original_GSTPerfFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(107).Value = CType(Original_GSTPerfFeeC,Decimal)
			Me.Adapter.DeleteCommand.Parameters(108).Value = CType(Original_TaxAllowExp,Decimal)
			Me.Adapter.DeleteCommand.Parameters(109).Value = CType(Original_TaxGrossIncomeChrg,Decimal)
			Me.Adapter.DeleteCommand.Parameters(110).Value = CType(Original_TaxAggregrateGrossInc,Decimal)
			Me.Adapter.DeleteCommand.Parameters(111).Value = CType(Original_TaxInc,Decimal)
			Me.Adapter.DeleteCommand.Parameters(112).Value = CType(Original_TaxIncToday,Decimal)
			Me.Adapter.DeleteCommand.Parameters(113).Value = CType(Original_TaxDefToday,Decimal)
			Me.Adapter.DeleteCommand.Parameters(114).Value = CType(Original_FXDivDebtors,Decimal)
			Me.Adapter.DeleteCommand.Parameters(115).Value = CType(Original_FXDebtors,Decimal)
			Me.Adapter.DeleteCommand.Parameters(116).Value = CType(Original_FXCreditors,Decimal)
			Me.Adapter.DeleteCommand.Parameters(117).Value = CType(Original_TaxRate,Decimal)
			If (Original_MngFeeRate Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_MngFeeRate")
			Else
				Me.Adapter.DeleteCommand.Parameters(118).Value = CType(Original_MngFeeRate,String)
			End If
			If (Original_TrusteeFeeRate Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_TrusteeFeeRate")
			Else
				Me.Adapter.DeleteCommand.Parameters(119).Value = CType(Original_TrusteeFeeRate,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(120).Value = CType(Original_AuditorFeeAmt,Decimal)
			If (Original_CustodianFeeRate Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_CustodianFeeRate")
			Else
				Me.Adapter.DeleteCommand.Parameters(121).Value = CType(Original_CustodianFeeRate,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(122).Value = CType(Original_CustodianFeeAmt,Decimal)
			If (Original_BrokerageFeeRate Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_BrokerageFeeRate")
			Else
				Me.Adapter.DeleteCommand.Parameters(123).Value = CType(Original_BrokerageFeeRate,String)
			End If
			If (Original_OthCharges1Rate Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_OthCharges1Rate")
			Else
				Me.Adapter.DeleteCommand.Parameters(124).Value = CType(Original_OthCharges1Rate,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(125).Value = CType(Original_OthCharges2Rate,Decimal)
			If (Original_LicenseFeeRate Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_LicenseFeeRate")
			Else
				Me.Adapter.DeleteCommand.Parameters(126).Value = CType(Original_LicenseFeeRate,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(127).Value = CType(Original_PerfFeeRate,Decimal)
			Me.Adapter.DeleteCommand.Parameters(128).Value = CType(Original_HurdleRate,Decimal)
			Me.Adapter.DeleteCommand.Parameters(129).Value = CType(Original_GSTFeeRate,Decimal)
			Me.Adapter.DeleteCommand.Parameters(130).Value = CType(Original_OtherFeeAmt,Decimal)
			Me.Adapter.DeleteCommand.Parameters(131).Value = CType(Original_MinTrusteeFeeAmt,Decimal)
			If (Original_BenchmarkIndex Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_BenchmarkIndex")
			Else
				Me.Adapter.DeleteCommand.Parameters(132).Value = CType(Original_BenchmarkIndex,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(133).Value = CType(Original_BuySellDiff,Decimal)
			If (Original_FeeCalcMethod Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_FeeCalcMethod")
			Else
				Me.Adapter.DeleteCommand.Parameters(134).Value = CType(Original_FeeCalcMethod,String)
			End If
			If (Original_TaxCalcMethod Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_TaxCalcMethod")
			Else
				Me.Adapter.DeleteCommand.Parameters(135).Value = CType(Original_TaxCalcMethod,String)
			End If
			If (Original_RebateMethod Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_RebateMethod")
			Else
				Me.Adapter.DeleteCommand.Parameters(136).Value = CType(Original_RebateMethod,String)
			End If
			If (Original_UnitCreationMethod Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_UnitCreationMethod")
			Else
				Me.Adapter.DeleteCommand.Parameters(137).Value = CType(Original_UnitCreationMethod,String)
			End If
			If (Original_PerfFeeCalcMethod Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_PerfFeeCalcMethod")
			Else
				Me.Adapter.DeleteCommand.Parameters(138).Value = CType(Original_PerfFeeCalcMethod,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(139).Value = CType(Original_UnitCreationSettLag,Integer)
			Me.Adapter.DeleteCommand.Parameters(140).Value = CType(Original_UnitCancellationSettLag,Integer)
			If (Original_CloseFlag Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_CloseFlag")
			Else
				Me.Adapter.DeleteCommand.Parameters(141).Value = CType(Original_CloseFlag,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(142).Value = CType(Original_PubPriceRnding,Integer)
			Me.Adapter.DeleteCommand.Parameters(143).Value = CType(Original_OvrMngFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(144).Value = CType(Original_OvrMngRebate,Decimal)
			Me.Adapter.DeleteCommand.Parameters(145).Value = CType(Original_OvrTrusteeFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(146).Value = CType(Original_OvrCustodianFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(147).Value = CType(Original_OvrTaxIncToday,Decimal)
			Me.Adapter.DeleteCommand.Parameters(148).Value = CType(Original_OvrTaxDefToday,Decimal)
			Me.Adapter.DeleteCommand.Parameters(149).Value = CType(Original_OvrDistribution,Decimal)
			Me.Adapter.DeleteCommand.Parameters(150).Value = CType(Original_OvrAuditorFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(151).Value = CType(Original_OvrOthCharges1,Decimal)
			Me.Adapter.DeleteCommand.Parameters(152).Value = CType(Original_OvrOthCharges2,Decimal)
			Me.Adapter.DeleteCommand.Parameters(153).Value = CType(Original_OvrLicenseFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(154).Value = CType(Original_OvrGSTRevCharge,Decimal)
			Me.Adapter.DeleteCommand.Parameters(155).Value = CType(Original_OvrBrokerageFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(156).Value = CType(Original_OvrPerfFee,Decimal)
			Me.Adapter.DeleteCommand.Parameters(157).Value = CType(Original_OvrPerfFeeC,Decimal)
			Me.Adapter.DeleteCommand.Parameters(158).Value = CType(Original_OvrBuyPrice,Decimal)
			Me.Adapter.DeleteCommand.Parameters(159).Value = CType(Original_OvrMCR,Double)
			Me.Adapter.DeleteCommand.Parameters(160).Value = CType(Original_GSTFlagMngFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(161).Value = CType(Original_GSTFlagTrusteeFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(162).Value = CType(Original_GSTFlagCustodianFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(163).Value = CType(Original_GSTFlagAuditorFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(164).Value = CType(Original_GSTFlagOthCharges1,Boolean)
			Me.Adapter.DeleteCommand.Parameters(165).Value = CType(Original_GSTFlagOthCharges2,Boolean)
			Me.Adapter.DeleteCommand.Parameters(166).Value = CType(Original_GSTFlagLicenseFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(167).Value = CType(Original_GSTFlagBrokerageFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(168).Value = CType(Original_GSTFlagPerfFee,Boolean)
			Me.Adapter.DeleteCommand.Parameters(169).Value = CType(Original_GSTFlagPerfFeeC,Boolean)
			If (Original_DistriStatus Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_DistriStatus")
			Else
				Me.Adapter.DeleteCommand.Parameters(170).Value = CType(Original_DistriStatus,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(171).Value = CType(Original_ExtFlag,Short)
			Me.Adapter.DeleteCommand.Parameters(172).Value = CType(Original_CalcFlag,Boolean)
			If (Original_RefFundCode Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_RefFundCode")
			Else
				Me.Adapter.DeleteCommand.Parameters(173).Value = CType(Original_RefFundCode,String)
			End If
			If (Original_qCurrencyCode Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_qCurrencyCode")
			Else
				Me.Adapter.DeleteCommand.Parameters(174).Value = CType(Original_qCurrencyCode,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(175).Value = CType(Original_UnitRatio,Double)
			Me.Adapter.DeleteCommand.Parameters(176).Value = CType(Original_ExchgRate,Double)
			Me.Adapter.DeleteCommand.Parameters(177).Value = CType(Original_UPMethod,Short)
			Me.Adapter.DeleteCommand.Parameters(178).Value = CType(Original_LastCalculation,Date)
			If (Original_PublishPriceRoundOption Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_PublishPriceRoundOption")
			Else
				Me.Adapter.DeleteCommand.Parameters(179).Value = CType(Original_PublishPriceRoundOption,String)
			End If
			Me.Adapter.DeleteCommand.Parameters(180).Value = CType(Original_KeyInDate,Date)
			If (Original_KeyInBy Is Nothing) Then
				Throw New Global.System.ArgumentNullException("Original_KeyInBy")
			Else
				Me.Adapter.DeleteCommand.Parameters(181).Value = CType(Original_KeyInBy,String)
			End If
			Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
			If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
						<> Global.System.Data.ConnectionState.Open) Then
				Me.Adapter.DeleteCommand.Connection.Open
			End If
			Try 
				Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
				Return returnValue
			Finally
				If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
					Me.Adapter.DeleteCommand.Connection.Close
				End If
			End Try
		End Function
		
	End Class
	
End Namespace
