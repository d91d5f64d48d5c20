Namespace DSOnePortfolioTableAdapters
    
    Partial Public Class BoAAAUPricingTrnTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal qValDate As Date, ByVal qFundCode As String, ByVal LastValDate As Date, ByVal Frequency As Integer, ByVal BuyPrice As Decimal, ByVal SellPrice As Decimal, ByVal ValPrice As Decimal, ByVal ValPriceBF As Decimal, ByVal ValPriceB4Dist As Decimal, ByVal GrossPerfFeePrice As Decimal, ByVal HWM As Decimal, ByVal SecReturn As Decimal, ByVal BenchReturn As Decimal, ByVal PriceChange As Decimal, ByVal PriceChangeChk As Decimal, ByVal CshFXNGainBF As Decimal, ByVal CshFXNGain As Decimal, ByVal TranPnL As Decimal, ByVal UnrealisedGains As Decimal, ByVal NAVBF As Decimal, ByVal ManJournal As Decimal, ByVal CheckZero As Decimal, ByVal FaceValueBF As Decimal, ByVal FaceValue As Decimal, ByVal FaceValueTran As Decimal, ByVal SecCostBF As Decimal, ByVal SecCost As Decimal, ByVal SecCostTran As Decimal, ByVal CheckZeroAll As Decimal, ByVal CheckTB As Decimal, ByVal CheckBS As Decimal, ByVal CheckBFTB As Decimal, ByVal CheckVal As Integer, ByVal TotalUnits As Decimal, ByVal TotalUnitsBF As Decimal, ByVal UnitsCreated As Decimal, ByVal UnitsReInvest As Decimal, ByVal UnitsRedeem As Decimal, ByVal UnitsBonus As Decimal, ByVal DollarCreated As Decimal, ByVal DollarReinvest As Decimal, ByVal DollarRedeem As Decimal, ByVal DollarBonus As Decimal, ByVal GAV As Decimal, ByVal GAVx As Decimal, ByVal NAV As Decimal, ByVal NAVx As Decimal, ByVal NAVAdj As Decimal, ByVal EquityLoc As Decimal, ByVal EquityFXN As Decimal, ByVal BondLoc As Decimal, ByVal BondFXN As Decimal, ByVal Trusts As Decimal, ByVal Repo As Decimal, ByVal DevMV As Decimal, ByVal OthersMV As Decimal, ByVal Cash As Decimal, ByVal CashFX As Decimal, ByVal TradeDebtor As Decimal, ByVal TradeCreditor As Decimal, ByVal MngtDebtor As Decimal, ByVal MngtCreditor As Decimal, ByVal DivAccrual As Decimal, ByVal DivTaxRec As Decimal, ByVal OthDebtor As Decimal, ByVal OthCreditor As Decimal, ByVal ProTax As Decimal, ByVal ProDefTax As Decimal, ByVal ProDistri As Decimal, ByVal Others As Decimal, ByVal SumCF As Decimal, ByVal MngFeeBF As Decimal, ByVal MngRebateBF As Decimal, ByVal TrusteeFeeBF As Decimal, ByVal AuditorFeeBF As Decimal, ByVal CustodianFeeBF As Decimal, ByVal BrokerageFeeBF As Decimal, ByVal OthCharges1BF As Decimal, ByVal OthCharges2BF As Decimal, ByVal LicensesFeesBF As Decimal, ByVal PerfFeeBF As Decimal, ByVal GSTRevChargeBF As Decimal, ByVal MngFee As Decimal, ByVal MngRebate As Decimal, ByVal OneDayMngRebate As Decimal, ByVal Distribution As Decimal, ByVal TrusteeFee As Decimal, ByVal AuditorFee As Decimal, ByVal CustodianFee As Decimal, ByVal OneDayCustodianFee As Decimal, ByVal BrokerageFee As Decimal, ByVal OneDayBrokerageFee As Decimal, ByVal OthCharges1 As Decimal, ByVal OthCharges2 As Decimal, ByVal LicensesFees As Decimal, ByVal PerfFee As Decimal, ByVal PerfFeeC As Decimal, ByVal GSTRevCharge As Decimal, ByVal GSTMngFee As Decimal, ByVal GSTTrusteeFee As Decimal, ByVal GSTAuditorFee As Decimal, ByVal GSTCustodianFee As Decimal, ByVal GSTBrokerageFee As Decimal, ByVal GSTOthCharges1 As Decimal, ByVal GSTOthCharges2 As Decimal, ByVal GSTLicensesFees As Decimal, ByVal GSTPerfFee As Decimal, ByVal GSTPerfFeeC As Decimal, ByVal TaxAllowExp As Decimal, ByVal TaxGrossIncomeChrg As Decimal, ByVal TaxAggregrateGrossInc As Decimal, ByVal TaxInc As Decimal, ByVal TaxIncToday As Decimal, ByVal TaxDefToday As Decimal, ByVal FXDivDebtors As Decimal, ByVal FXDebtors As Decimal, ByVal FXCreditors As Decimal, ByVal TaxRate As Decimal, ByVal MngFeeRate As String, ByVal TrusteeFeeRate As String, ByVal AuditorFeeAmt As Decimal, ByVal CustodianFeeRate As String, ByVal CustodianFeeAmt As Decimal, ByVal BrokerageFeeRate As String, ByVal OthCharges1Rate As String, ByVal OthCharges2Rate As Decimal, ByVal LicenseFeeRate As String, ByVal PerfFeeRate As Decimal, ByVal HurdleRate As Decimal, ByVal GSTFeeRate As Decimal, ByVal OtherFeeAmt As Decimal, ByVal MinTrusteeFeeAmt As Decimal, ByVal BenchmarkIndex As String, ByVal BuySellDiff As Decimal, ByVal FeeCalcMethod As String, ByVal TaxCalcMethod As String, ByVal RebateMethod As String, ByVal UnitCreationMethod As String, ByVal PerfFeeCalcMethod As String, ByVal UnitCreationSettLag As Integer, ByVal UnitCancellationSettLag As Integer, ByVal CloseFlag As String, ByVal PubPriceRnding As Integer, ByVal OvrMngFee As Decimal, ByVal OvrMngRebate As Decimal, ByVal OvrTrusteeFee As Decimal, ByVal OvrCustodianFee As Decimal, ByVal OvrTaxIncToday As Decimal, ByVal OvrTaxDefToday As Decimal, ByVal OvrDistribution As Decimal, ByVal OvrAuditorFee As Decimal, ByVal OvrOthCharges1 As Decimal, ByVal OvrOthCharges2 As Decimal, ByVal OvrLicenseFee As Decimal, ByVal OvrGSTRevCharge As Decimal, ByVal OvrBrokerageFee As Decimal, ByVal OvrPerfFee As Decimal, ByVal OvrPerfFeeC As Decimal, ByVal OvrBuyPrice As Decimal, ByVal OvrMCR As Double, ByVal GSTFlagMngFee As Boolean, ByVal GSTFlagTrusteeFee As Boolean, ByVal GSTFlagCustodianFee As Boolean, ByVal GSTFlagAuditorFee As Boolean, ByVal GSTFlagOthCharges1 As Boolean, ByVal GSTFlagOthCharges2 As Boolean, ByVal GSTFlagLicenseFee As Boolean, ByVal GSTFlagBrokerageFee As Boolean, ByVal GSTFlagPerfFee As Boolean, ByVal GSTFlagPerfFeeC As Boolean, ByVal DistriStatus As String, ByVal ExtFlag As Short, ByVal CalcFlag As Boolean, ByVal RefFundCode As String, ByVal qCurrencyCode As String, ByVal UnitRatio As Double, ByVal ExchgRate As Double, ByVal UPMethod As Short, ByVal LastCalculation As Date, ByVal Remarks As String, ByVal PublishPriceRoundOption As String, ByVal BCC As String, ByVal KeyInDate As Date, ByVal KeyInBy As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(qValDate,Date)
            If (qFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundCode")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(qFundCode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(LastValDate,Date)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(Frequency,Integer)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(BuyPrice,Decimal)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(SellPrice,Decimal)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(ValPrice,Decimal)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(ValPriceBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(ValPriceB4Dist,Decimal)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(GrossPerfFeePrice,Decimal)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(HWM,Decimal)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(SecReturn,Decimal)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(BenchReturn,Decimal)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(PriceChange,Decimal)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(PriceChangeChk,Decimal)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(CshFXNGainBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(CshFXNGain,Decimal)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(TranPnL,Decimal)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(UnrealisedGains,Decimal)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(NAVBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(ManJournal,Decimal)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(CheckZero,Decimal)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(FaceValueBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(FaceValue,Decimal)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(FaceValueTran,Decimal)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(SecCostBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(SecCost,Decimal)
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(SecCostTran,Decimal)
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(CheckZeroAll,Decimal)
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(CheckTB,Decimal)
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(CheckBS,Decimal)
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(CheckBFTB,Decimal)
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(CheckVal,Integer)
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(TotalUnits,Decimal)
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(TotalUnitsBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(UnitsCreated,Decimal)
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(UnitsReInvest,Decimal)
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(UnitsRedeem,Decimal)
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(UnitsBonus,Decimal)
            Me.Adapter.InsertCommand.Parameters(39).Value = CType(DollarCreated,Decimal)
            Me.Adapter.InsertCommand.Parameters(40).Value = CType(DollarReinvest,Decimal)
            Me.Adapter.InsertCommand.Parameters(41).Value = CType(DollarRedeem,Decimal)
            Me.Adapter.InsertCommand.Parameters(42).Value = CType(DollarBonus,Decimal)
            Me.Adapter.InsertCommand.Parameters(43).Value = CType(GAV,Decimal)
            Me.Adapter.InsertCommand.Parameters(44).Value = CType(GAVx,Decimal)
            Me.Adapter.InsertCommand.Parameters(45).Value = CType(NAV,Decimal)
            Me.Adapter.InsertCommand.Parameters(46).Value = CType(NAVx,Decimal)
            Me.Adapter.InsertCommand.Parameters(47).Value = CType(NAVAdj,Decimal)
            Me.Adapter.InsertCommand.Parameters(48).Value = CType(EquityLoc,Decimal)
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(EquityFXN,Decimal)
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(BondLoc,Decimal)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(BondFXN,Decimal)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(Trusts,Decimal)
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(Repo,Decimal)
            Me.Adapter.InsertCommand.Parameters(54).Value = CType(DevMV,Decimal)
            Me.Adapter.InsertCommand.Parameters(55).Value = CType(OthersMV,Decimal)
            Me.Adapter.InsertCommand.Parameters(56).Value = CType(Cash,Decimal)
            Me.Adapter.InsertCommand.Parameters(57).Value = CType(CashFX,Decimal)
            Me.Adapter.InsertCommand.Parameters(58).Value = CType(TradeDebtor,Decimal)
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(TradeCreditor,Decimal)
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(MngtDebtor,Decimal)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(MngtCreditor,Decimal)
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(DivAccrual,Decimal)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(DivTaxRec,Decimal)
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(OthDebtor,Decimal)
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(OthCreditor,Decimal)
            Me.Adapter.InsertCommand.Parameters(66).Value = CType(ProTax,Decimal)
            Me.Adapter.InsertCommand.Parameters(67).Value = CType(ProDefTax,Decimal)
            Me.Adapter.InsertCommand.Parameters(68).Value = CType(ProDistri,Decimal)
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(Others,Decimal)
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(SumCF,Decimal)
            Me.Adapter.InsertCommand.Parameters(71).Value = CType(MngFeeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(72).Value = CType(MngRebateBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(73).Value = CType(TrusteeFeeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(74).Value = CType(AuditorFeeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(75).Value = CType(CustodianFeeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(76).Value = CType(BrokerageFeeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(OthCharges1BF,Decimal)
            Me.Adapter.InsertCommand.Parameters(78).Value = CType(OthCharges2BF,Decimal)
            Me.Adapter.InsertCommand.Parameters(79).Value = CType(LicensesFeesBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(PerfFeeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(81).Value = CType(GSTRevChargeBF,Decimal)
            Me.Adapter.InsertCommand.Parameters(82).Value = CType(MngFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(83).Value = CType(MngRebate,Decimal)
            Me.Adapter.InsertCommand.Parameters(84).Value = CType(OneDayMngRebate,Decimal)
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(Distribution,Decimal)
            Me.Adapter.InsertCommand.Parameters(86).Value = CType(TrusteeFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(87).Value = CType(AuditorFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(88).Value = CType(CustodianFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(89).Value = CType(OneDayCustodianFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(90).Value = CType(BrokerageFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(91).Value = CType(OneDayBrokerageFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(OthCharges1,Decimal)
            Me.Adapter.InsertCommand.Parameters(93).Value = CType(OthCharges2,Decimal)
            Me.Adapter.InsertCommand.Parameters(94).Value = CType(LicensesFees,Decimal)
            Me.Adapter.InsertCommand.Parameters(95).Value = CType(PerfFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(96).Value = CType(PerfFeeC,Decimal)
            Me.Adapter.InsertCommand.Parameters(97).Value = CType(GSTRevCharge,Decimal)
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(GSTMngFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(99).Value = CType(GSTTrusteeFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(100).Value = CType(GSTAuditorFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(101).Value = CType(GSTCustodianFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(102).Value = CType(GSTBrokerageFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(103).Value = CType(GSTOthCharges1,Decimal)
            Me.Adapter.InsertCommand.Parameters(104).Value = CType(GSTOthCharges2,Decimal)
            Me.Adapter.InsertCommand.Parameters(105).Value = CType(GSTLicensesFees,Decimal)
            Me.Adapter.InsertCommand.Parameters(106).Value = CType(GSTPerfFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(107).Value = CType(GSTPerfFeeC,Decimal)
            Me.Adapter.InsertCommand.Parameters(108).Value = CType(TaxAllowExp,Decimal)
            Me.Adapter.InsertCommand.Parameters(109).Value = CType(TaxGrossIncomeChrg,Decimal)
            Me.Adapter.InsertCommand.Parameters(110).Value = CType(TaxAggregrateGrossInc,Decimal)
            Me.Adapter.InsertCommand.Parameters(111).Value = CType(TaxInc,Decimal)
            Me.Adapter.InsertCommand.Parameters(112).Value = CType(TaxIncToday,Decimal)
            Me.Adapter.InsertCommand.Parameters(113).Value = CType(TaxDefToday,Decimal)
            Me.Adapter.InsertCommand.Parameters(114).Value = CType(FXDivDebtors,Decimal)
            Me.Adapter.InsertCommand.Parameters(115).Value = CType(FXDebtors,Decimal)
            Me.Adapter.InsertCommand.Parameters(116).Value = CType(FXCreditors,Decimal)
            Me.Adapter.InsertCommand.Parameters(117).Value = CType(TaxRate,Decimal)
            If (MngFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("MngFeeRate")
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(MngFeeRate,String)
            End If
            If (TrusteeFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TrusteeFeeRate")
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(TrusteeFeeRate,String)
            End If
            Me.Adapter.InsertCommand.Parameters(120).Value = CType(AuditorFeeAmt,Decimal)
            If (CustodianFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CustodianFeeRate")
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(CustodianFeeRate,String)
            End If
            Me.Adapter.InsertCommand.Parameters(122).Value = CType(CustodianFeeAmt,Decimal)
            If (BrokerageFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("BrokerageFeeRate")
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(BrokerageFeeRate,String)
            End If
            If (OthCharges1Rate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OthCharges1Rate")
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(OthCharges1Rate,String)
            End If
            Me.Adapter.InsertCommand.Parameters(125).Value = CType(OthCharges2Rate,Decimal)
            If (LicenseFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LicenseFeeRate")
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(LicenseFeeRate,String)
            End If
            Me.Adapter.InsertCommand.Parameters(127).Value = CType(PerfFeeRate,Decimal)
            Me.Adapter.InsertCommand.Parameters(128).Value = CType(HurdleRate,Decimal)
            Me.Adapter.InsertCommand.Parameters(129).Value = CType(GSTFeeRate,Decimal)
            Me.Adapter.InsertCommand.Parameters(130).Value = CType(OtherFeeAmt,Decimal)
            Me.Adapter.InsertCommand.Parameters(131).Value = CType(MinTrusteeFeeAmt,Decimal)
            If (BenchmarkIndex Is Nothing) Then
                Throw New Global.System.ArgumentNullException("BenchmarkIndex")
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(BenchmarkIndex,String)
            End If
            Me.Adapter.InsertCommand.Parameters(133).Value = CType(BuySellDiff,Decimal)
            If (FeeCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("FeeCalcMethod")
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(FeeCalcMethod,String)
            End If
            If (TaxCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TaxCalcMethod")
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(TaxCalcMethod,String)
            End If
            If (RebateMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("RebateMethod")
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(RebateMethod,String)
            End If
            If (UnitCreationMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitCreationMethod")
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(UnitCreationMethod,String)
            End If
            If (PerfFeeCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PerfFeeCalcMethod")
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(PerfFeeCalcMethod,String)
            End If
            Me.Adapter.InsertCommand.Parameters(139).Value = CType(UnitCreationSettLag,Integer)
            Me.Adapter.InsertCommand.Parameters(140).Value = CType(UnitCancellationSettLag,Integer)
            If (CloseFlag Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CloseFlag")
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(CloseFlag,String)
            End If
            Me.Adapter.InsertCommand.Parameters(142).Value = CType(PubPriceRnding,Integer)
            Me.Adapter.InsertCommand.Parameters(143).Value = CType(OvrMngFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(144).Value = CType(OvrMngRebate,Decimal)
            Me.Adapter.InsertCommand.Parameters(145).Value = CType(OvrTrusteeFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(146).Value = CType(OvrCustodianFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(147).Value = CType(OvrTaxIncToday,Decimal)
            Me.Adapter.InsertCommand.Parameters(148).Value = CType(OvrTaxDefToday,Decimal)
            Me.Adapter.InsertCommand.Parameters(149).Value = CType(OvrDistribution,Decimal)
            Me.Adapter.InsertCommand.Parameters(150).Value = CType(OvrAuditorFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(151).Value = CType(OvrOthCharges1,Decimal)
            Me.Adapter.InsertCommand.Parameters(152).Value = CType(OvrOthCharges2,Decimal)
            Me.Adapter.InsertCommand.Parameters(153).Value = CType(OvrLicenseFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(154).Value = CType(OvrGSTRevCharge,Decimal)
            Me.Adapter.InsertCommand.Parameters(155).Value = CType(OvrBrokerageFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(156).Value = CType(OvrPerfFee,Decimal)
            Me.Adapter.InsertCommand.Parameters(157).Value = CType(OvrPerfFeeC,Decimal)
            Me.Adapter.InsertCommand.Parameters(158).Value = CType(OvrBuyPrice,Decimal)
            Me.Adapter.InsertCommand.Parameters(159).Value = CType(OvrMCR,Double)
            Me.Adapter.InsertCommand.Parameters(160).Value = CType(GSTFlagMngFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(161).Value = CType(GSTFlagTrusteeFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(162).Value = CType(GSTFlagCustodianFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(163).Value = CType(GSTFlagAuditorFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(164).Value = CType(GSTFlagOthCharges1,Boolean)
            Me.Adapter.InsertCommand.Parameters(165).Value = CType(GSTFlagOthCharges2,Boolean)
            Me.Adapter.InsertCommand.Parameters(166).Value = CType(GSTFlagLicenseFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(167).Value = CType(GSTFlagBrokerageFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(168).Value = CType(GSTFlagPerfFee,Boolean)
            Me.Adapter.InsertCommand.Parameters(169).Value = CType(GSTFlagPerfFeeC,Boolean)
            If (DistriStatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("DistriStatus")
            Else
                Me.Adapter.InsertCommand.Parameters(170).Value = CType(DistriStatus,String)
            End If
            Me.Adapter.InsertCommand.Parameters(171).Value = CType(ExtFlag,Short)
            Me.Adapter.InsertCommand.Parameters(172).Value = CType(CalcFlag,Boolean)
            If (RefFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("RefFundCode")
            Else
                Me.Adapter.InsertCommand.Parameters(173).Value = CType(RefFundCode,String)
            End If
            If (qCurrencyCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qCurrencyCode")
            Else
                Me.Adapter.InsertCommand.Parameters(174).Value = CType(qCurrencyCode,String)
            End If
            Me.Adapter.InsertCommand.Parameters(175).Value = CType(UnitRatio,Double)
            Me.Adapter.InsertCommand.Parameters(176).Value = CType(ExchgRate,Double)
            Me.Adapter.InsertCommand.Parameters(177).Value = CType(UPMethod,Short)
            Me.Adapter.InsertCommand.Parameters(178).Value = CType(LastCalculation,Date)
            If (Remarks Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Remarks")
            Else
                Me.Adapter.InsertCommand.Parameters(179).Value = CType(Remarks,String)
            End If
            If (PublishPriceRoundOption Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PublishPriceRoundOption")
            Else
                Me.Adapter.InsertCommand.Parameters(180).Value = CType(PublishPriceRoundOption,String)
            End If
            If (BCC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("BCC")
            Else
                Me.Adapter.InsertCommand.Parameters(181).Value = CType(BCC,String)
            End If
            Me.Adapter.InsertCommand.Parameters(182).Value = CType(KeyInDate,Date)
            If (KeyInBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("KeyInBy")
            Else
                Me.Adapter.InsertCommand.Parameters(183).Value = CType(KeyInBy,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
