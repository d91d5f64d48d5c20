Namespace DSOnePortfolioTableAdapters
    
    Partial Public Class BoAAAUPricingTrnTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal qValDate As Date,  _
                    ByVal qFundCode As String,  _
                    ByVal LastValDate As Date,  _
                    ByVal Frequency As Integer,  _
                    ByVal BuyPrice As Decimal,  _
                    ByVal SellPrice As Decimal,  _
                    ByVal ValPrice As Decimal,  _
                    ByVal ValPriceBF As Decimal,  _
                    ByVal ValPriceB4Dist As Decimal,  _
                    ByVal GrossPerfFeePrice As Decimal,  _
                    ByVal HWM As Decimal,  _
                    ByVal SecReturn As Decimal,  _
                    ByVal BenchReturn As Decimal,  _
                    ByVal PriceChange As Decimal,  _
                    ByVal PriceChangeChk As Decimal,  _
                    ByVal CshFXNGainBF As Decimal,  _
                    ByVal CshFXNGain As Decimal,  _
                    ByVal TranPnL As Decimal,  _
                    ByVal UnrealisedGains As Decimal,  _
                    ByVal NAVBF As Decimal,  _
                    ByVal ManJournal As Decimal,  _
                    ByVal CheckZero As Decimal,  _
                    ByVal FaceValueBF As Decimal,  _
                    ByVal FaceValue As Decimal,  _
                    ByVal FaceValueTran As Decimal,  _
                    ByVal SecCostBF As Decimal,  _
                    ByVal SecCost As Decimal,  _
                    ByVal SecCostTran As Decimal,  _
                    ByVal CheckZeroAll As Decimal,  _
                    ByVal CheckTB As Decimal,  _
                    ByVal CheckBS As Decimal,  _
                    ByVal CheckBFTB As Decimal,  _
                    ByVal CheckVal As Integer,  _
                    ByVal TotalUnits As Decimal,  _
                    ByVal TotalUnitsBF As Decimal,  _
                    ByVal UnitsCreated As Decimal,  _
                    ByVal UnitsReInvest As Decimal,  _
                    ByVal UnitsRedeem As Decimal,  _
                    ByVal UnitsBonus As Decimal,  _
                    ByVal DollarCreated As Decimal,  _
                    ByVal DollarReinvest As Decimal,  _
                    ByVal DollarRedeem As Decimal,  _
                    ByVal DollarBonus As Decimal,  _
                    ByVal GAV As Decimal,  _
                    ByVal GAVx As Decimal,  _
                    ByVal NAV As Decimal,  _
                    ByVal NAVx As Decimal,  _
                    ByVal NAVAdj As Decimal,  _
                    ByVal EquityLoc As Decimal,  _
                    ByVal EquityFXN As Decimal,  _
                    ByVal BondLoc As Decimal,  _
                    ByVal BondFXN As Decimal,  _
                    ByVal Trusts As Decimal,  _
                    ByVal Repo As Decimal,  _
                    ByVal DevMV As Decimal,  _
                    ByVal OthersMV As Decimal,  _
                    ByVal Cash As Decimal,  _
                    ByVal CashFX As Decimal,  _
                    ByVal TradeDebtor As Decimal,  _
                    ByVal TradeCreditor As Decimal,  _
                    ByVal MngtDebtor As Decimal,  _
                    ByVal MngtCreditor As Decimal,  _
                    ByVal DivAccrual As Decimal,  _
                    ByVal DivTaxRec As Decimal,  _
                    ByVal OthDebtor As Decimal,  _
                    ByVal OthCreditor As Decimal,  _
                    ByVal ProTax As Decimal,  _
                    ByVal ProDefTax As Decimal,  _
                    ByVal ProDistri As Decimal,  _
                    ByVal Others As Decimal,  _
                    ByVal SumCF As Decimal,  _
                    ByVal MngFeeBF As Decimal,  _
                    ByVal MngRebateBF As Decimal,  _
                    ByVal TrusteeFeeBF As Decimal,  _
                    ByVal AuditorFeeBF As Decimal,  _
                    ByVal CustodianFeeBF As Decimal,  _
                    ByVal BrokerageFeeBF As Decimal,  _
                    ByVal OthCharges1BF As Decimal,  _
                    ByVal OthCharges2BF As Decimal,  _
                    ByVal LicensesFeesBF As Decimal,  _
                    ByVal PerfFeeBF As Decimal,  _
                    ByVal GSTRevChargeBF As Decimal,  _
                    ByVal MngFee As Decimal,  _
                    ByVal MngRebate As Decimal,  _
                    ByVal OneDayMngRebate As Decimal,  _
                    ByVal Distribution As Decimal,  _
                    ByVal TrusteeFee As Decimal,  _
                    ByVal AuditorFee As Decimal,  _
                    ByVal CustodianFee As Decimal,  _
                    ByVal OneDayCustodianFee As Decimal,  _
                    ByVal BrokerageFee As Decimal,  _
                    ByVal OneDayBrokerageFee As Decimal,  _
                    ByVal OthCharges1 As Decimal,  _
                    ByVal OthCharges2 As Decimal,  _
                    ByVal LicensesFees As Decimal,  _
                    ByVal PerfFee As Decimal,  _
                    ByVal PerfFeeC As Decimal,  _
                    ByVal GSTRevCharge As Decimal,  _
                    ByVal GSTMngFee As Decimal,  _
                    ByVal GSTTrusteeFee As Decimal,  _
                    ByVal GSTAuditorFee As Decimal,  _
                    ByVal GSTCustodianFee As Decimal,  _
                    ByVal GSTBrokerageFee As Decimal,  _
                    ByVal GSTOthCharges1 As Decimal,  _
                    ByVal GSTOthCharges2 As Decimal,  _
                    ByVal GSTLicensesFees As Decimal,  _
                    ByVal GSTPerfFee As Decimal,  _
                    ByVal GSTPerfFeeC As Decimal,  _
                    ByVal TaxAllowExp As Decimal,  _
                    ByVal TaxGrossIncomeChrg As Decimal,  _
                    ByVal TaxAggregrateGrossInc As Decimal,  _
                    ByVal TaxInc As Decimal,  _
                    ByVal TaxIncToday As Decimal,  _
                    ByVal TaxDefToday As Decimal,  _
                    ByVal FXDivDebtors As Decimal,  _
                    ByVal FXDebtors As Decimal,  _
                    ByVal FXCreditors As Decimal,  _
                    ByVal TaxRate As Decimal,  _
                    ByVal MngFeeRate As String,  _
                    ByVal TrusteeFeeRate As String,  _
                    ByVal AuditorFeeAmt As Decimal,  _
                    ByVal CustodianFeeRate As String,  _
                    ByVal CustodianFeeAmt As Decimal,  _
                    ByVal BrokerageFeeRate As String,  _
                    ByVal OthCharges1Rate As String,  _
                    ByVal OthCharges2Rate As Decimal,  _
                    ByVal LicenseFeeRate As String,  _
                    ByVal PerfFeeRate As Decimal,  _
                    ByVal HurdleRate As Decimal,  _
                    ByVal GSTFeeRate As Decimal,  _
                    ByVal OtherFeeAmt As Decimal,  _
                    ByVal MinTrusteeFeeAmt As Decimal,  _
                    ByVal BenchmarkIndex As String,  _
                    ByVal BuySellDiff As Decimal,  _
                    ByVal FeeCalcMethod As String,  _
                    ByVal TaxCalcMethod As String,  _
                    ByVal RebateMethod As String,  _
                    ByVal UnitCreationMethod As String,  _
                    ByVal PerfFeeCalcMethod As String,  _
                    ByVal UnitCreationSettLag As Integer,  _
                    ByVal UnitCancellationSettLag As Integer,  _
                    ByVal CloseFlag As String,  _
                    ByVal PubPriceRnding As Integer,  _
                    ByVal OvrMngFee As Decimal,  _
                    ByVal OvrMngRebate As Decimal,  _
                    ByVal OvrTrusteeFee As Decimal,  _
                    ByVal OvrCustodianFee As Decimal,  _
                    ByVal OvrTaxIncToday As Decimal,  _
                    ByVal OvrTaxDefToday As Decimal,  _
                    ByVal OvrDistribution As Decimal,  _
                    ByVal OvrAuditorFee As Decimal,  _
                    ByVal OvrOthCharges1 As Decimal,  _
                    ByVal OvrOthCharges2 As Decimal,  _
                    ByVal OvrLicenseFee As Decimal,  _
                    ByVal OvrGSTRevCharge As Decimal,  _
                    ByVal OvrBrokerageFee As Decimal,  _
                    ByVal OvrPerfFee As Decimal,  _
                    ByVal OvrPerfFeeC As Decimal,  _
                    ByVal OvrBuyPrice As Decimal,  _
                    ByVal OvrMCR As Double,  _
                    ByVal GSTFlagMngFee As Boolean,  _
                    ByVal GSTFlagTrusteeFee As Boolean,  _
                    ByVal GSTFlagCustodianFee As Boolean,  _
                    ByVal GSTFlagAuditorFee As Boolean,  _
                    ByVal GSTFlagOthCharges1 As Boolean,  _
                    ByVal GSTFlagOthCharges2 As Boolean,  _
                    ByVal GSTFlagLicenseFee As Boolean,  _
                    ByVal GSTFlagBrokerageFee As Boolean,  _
                    ByVal GSTFlagPerfFee As Boolean,  _
                    ByVal GSTFlagPerfFeeC As Boolean,  _
                    ByVal DistriStatus As String,  _
                    ByVal ExtFlag As Short,  _
                    ByVal CalcFlag As Boolean,  _
                    ByVal RefFundCode As String,  _
                    ByVal qCurrencyCode As String,  _
                    ByVal UnitRatio As Double,  _
                    ByVal ExchgRate As Double,  _
                    ByVal UPMethod As Short,  _
                    ByVal LastCalculation As Date,  _
                    ByVal Remarks As String,  _
                    ByVal PublishPriceRoundOption As String,  _
                    ByVal BCC As String,  _
                    ByVal KeyInDate As Date,  _
                    ByVal KeyInBy As String,  _
                    ByVal Original_qValDate As Date,  _
                    ByVal Original_qFundCode As String,  _
                    ByVal Original_LastValDate As Date,  _
                    ByVal Original_Frequency As Integer,  _
                    ByVal Original_BuyPrice As Decimal,  _
                    ByVal Original_SellPrice As Decimal,  _
                    ByVal Original_ValPrice As Decimal,  _
                    ByVal Original_ValPriceBF As Decimal,  _
                    ByVal Original_ValPriceB4Dist As Decimal,  _
                    ByVal Original_GrossPerfFeePrice As Decimal,  _
                    ByVal Original_HWM As Decimal,  _
                    ByVal Original_SecReturn As Decimal,  _
                    ByVal Original_BenchReturn As Decimal,  _
                    ByVal Original_PriceChange As Decimal,  _
                    ByVal Original_PriceChangeChk As Decimal,  _
                    ByVal Original_CshFXNGainBF As Decimal,  _
                    ByVal Original_CshFXNGain As Decimal,  _
                    ByVal Original_TranPnL As Decimal,  _
                    ByVal Original_UnrealisedGains As Decimal,  _
                    ByVal Original_NAVBF As Decimal,  _
                    ByVal Original_ManJournal As Decimal,  _
                    ByVal Original_CheckZero As Decimal,  _
                    ByVal Original_FaceValueBF As Decimal,  _
                    ByVal Original_FaceValue As Decimal,  _
                    ByVal Original_FaceValueTran As Decimal,  _
                    ByVal Original_SecCostBF As Decimal,  _
                    ByVal Original_SecCost As Decimal,  _
                    ByVal Original_SecCostTran As Decimal,  _
                    ByVal Original_CheckZeroAll As Decimal,  _
                    ByVal Original_CheckTB As Decimal,  _
                    ByVal Original_CheckBS As Decimal,  _
                    ByVal Original_CheckBFTB As Decimal,  _
                    ByVal Original_CheckVal As Integer,  _
                    ByVal Original_TotalUnits As Decimal,  _
                    ByVal Original_TotalUnitsBF As Decimal,  _
                    ByVal Original_UnitsCreated As Decimal,  _
                    ByVal Original_UnitsReInvest As Decimal,  _
                    ByVal Original_UnitsRedeem As Decimal,  _
                    ByVal Original_UnitsBonus As Decimal,  _
                    ByVal Original_DollarCreated As Decimal,  _
                    ByVal Original_DollarReinvest As Decimal,  _
                    ByVal Original_DollarRedeem As Decimal,  _
                    ByVal Original_DollarBonus As Decimal,  _
                    ByVal Original_GAV As Decimal,  _
                    ByVal Original_GAVx As Decimal,  _
                    ByVal Original_NAV As Decimal,  _
                    ByVal Original_NAVx As Decimal,  _
                    ByVal Original_NAVAdj As Decimal,  _
                    ByVal Original_EquityLoc As Decimal,  _
                    ByVal Original_EquityFXN As Decimal,  _
                    ByVal Original_BondLoc As Decimal,  _
                    ByVal Original_BondFXN As Decimal,  _
                    ByVal Original_Trusts As Decimal,  _
                    ByVal Original_Repo As Decimal,  _
                    ByVal Original_DevMV As Decimal,  _
                    ByVal Original_OthersMV As Decimal,  _
                    ByVal Original_Cash As Decimal,  _
                    ByVal Original_CashFX As Decimal,  _
                    ByVal Original_TradeDebtor As Decimal,  _
                    ByVal Original_TradeCreditor As Decimal,  _
                    ByVal Original_MngtDebtor As Decimal,  _
                    ByVal Original_MngtCreditor As Decimal,  _
                    ByVal Original_DivAccrual As Decimal,  _
                    ByVal Original_DivTaxRec As Decimal,  _
                    ByVal Original_OthDebtor As Decimal,  _
                    ByVal Original_OthCreditor As Decimal,  _
                    ByVal Original_ProTax As Decimal,  _
                    ByVal Original_ProDefTax As Decimal,  _
                    ByVal Original_ProDistri As Decimal,  _
                    ByVal Original_Others As Decimal,  _
                    ByVal Original_SumCF As Decimal,  _
                    ByVal Original_MngFeeBF As Decimal,  _
                    ByVal Original_MngRebateBF As Decimal,  _
                    ByVal Original_TrusteeFeeBF As Decimal,  _
                    ByVal Original_AuditorFeeBF As Decimal,  _
                    ByVal Original_CustodianFeeBF As Decimal,  _
                    ByVal Original_BrokerageFeeBF As Decimal,  _
                    ByVal Original_OthCharges1BF As Decimal,  _
                    ByVal Original_OthCharges2BF As Decimal,  _
                    ByVal Original_LicensesFeesBF As Decimal,  _
                    ByVal Original_PerfFeeBF As Decimal,  _
                    ByVal Original_GSTRevChargeBF As Decimal,  _
                    ByVal Original_MngFee As Decimal,  _
                    ByVal Original_MngRebate As Decimal,  _
                    ByVal Original_OneDayMngRebate As Decimal,  _
                    ByVal Original_Distribution As Decimal,  _
                    ByVal Original_TrusteeFee As Decimal,  _
                    ByVal Original_AuditorFee As Decimal,  _
                    ByVal Original_CustodianFee As Decimal,  _
                    ByVal Original_OneDayCustodianFee As Decimal,  _
                    ByVal Original_BrokerageFee As Decimal,  _
                    ByVal Original_OneDayBrokerageFee As Decimal,  _
                    ByVal Original_OthCharges1 As Decimal,  _
                    ByVal Original_OthCharges2 As Decimal,  _
                    ByVal Original_LicensesFees As Decimal,  _
                    ByVal Original_PerfFee As Decimal,  _
                    ByVal Original_PerfFeeC As Decimal,  _
                    ByVal Original_GSTRevCharge As Decimal,  _
                    ByVal Original_GSTMngFee As Decimal,  _
                    ByVal Original_GSTTrusteeFee As Decimal,  _
                    ByVal Original_GSTAuditorFee As Decimal,  _
                    ByVal Original_GSTCustodianFee As Decimal,  _
                    ByVal Original_GSTBrokerageFee As Decimal,  _
                    ByVal Original_GSTOthCharges1 As Decimal,  _
                    ByVal Original_GSTOthCharges2 As Decimal,  _
                    ByVal Original_GSTLicensesFees As Decimal,  _
                    ByVal Original_GSTPerfFee As Decimal,  _
                    ByVal Original_GSTPerfFeeC As Decimal,  _
                    ByVal Original_TaxAllowExp As Decimal,  _
                    ByVal Original_TaxGrossIncomeChrg As Decimal,  _
                    ByVal Original_TaxAggregrateGrossInc As Decimal,  _
                    ByVal Original_TaxInc As Decimal,  _
                    ByVal Original_TaxIncToday As Decimal,  _
                    ByVal Original_TaxDefToday As Decimal,  _
                    ByVal Original_FXDivDebtors As Decimal,  _
                    ByVal Original_FXDebtors As Decimal,  _
                    ByVal Original_FXCreditors As Decimal,  _
                    ByVal Original_TaxRate As Decimal,  _
                    ByVal Original_MngFeeRate As String,  _
                    ByVal Original_TrusteeFeeRate As String,  _
                    ByVal Original_AuditorFeeAmt As Decimal,  _
                    ByVal Original_CustodianFeeRate As String,  _
                    ByVal Original_CustodianFeeAmt As Decimal,  _
                    ByVal Original_BrokerageFeeRate As String,  _
                    ByVal Original_OthCharges1Rate As String,  _
                    ByVal Original_OthCharges2Rate As Decimal,  _
                    ByVal Original_LicenseFeeRate As String,  _
                    ByVal Original_PerfFeeRate As Decimal,  _
                    ByVal Original_HurdleRate As Decimal,  _
                    ByVal Original_GSTFeeRate As Decimal,  _
                    ByVal Original_OtherFeeAmt As Decimal,  _
                    ByVal Original_MinTrusteeFeeAmt As Decimal,  _
                    ByVal Original_BenchmarkIndex As String,  _
                    ByVal Original_BuySellDiff As Decimal,  _
                    ByVal Original_FeeCalcMethod As String,  _
                    ByVal Original_TaxCalcMethod As String,  _
                    ByVal Original_RebateMethod As String,  _
                    ByVal Original_UnitCreationMethod As String,  _
                    ByVal Original_PerfFeeCalcMethod As String,  _
                    ByVal Original_UnitCreationSettLag As Integer,  _
                    ByVal Original_UnitCancellationSettLag As Integer,  _
                    ByVal Original_CloseFlag As String,  _
                    ByVal Original_PubPriceRnding As Integer,  _
                    ByVal Original_OvrMngFee As Decimal,  _
                    ByVal Original_OvrMngRebate As Decimal,  _
                    ByVal Original_OvrTrusteeFee As Decimal,  _
                    ByVal Original_OvrCustodianFee As Decimal,  _
                    ByVal Original_OvrTaxIncToday As Decimal,  _
                    ByVal Original_OvrTaxDefToday As Decimal,  _
                    ByVal Original_OvrDistribution As Decimal,  _
                    ByVal Original_OvrAuditorFee As Decimal,  _
                    ByVal Original_OvrOthCharges1 As Decimal,  _
                    ByVal Original_OvrOthCharges2 As Decimal,  _
                    ByVal Original_OvrLicenseFee As Decimal,  _
                    ByVal Original_OvrGSTRevCharge As Decimal,  _
                    ByVal Original_OvrBrokerageFee As Decimal,  _
                    ByVal Original_OvrPerfFee As Decimal,  _
                    ByVal Original_OvrPerfFeeC As Decimal,  _
                    ByVal Original_OvrBuyPrice As Decimal,  _
                    ByVal Original_OvrMCR As Double,  _
                    ByVal Original_GSTFlagMngFee As Boolean,  _
                    ByVal Original_GSTFlagTrusteeFee As Boolean,  _
                    ByVal Original_GSTFlagCustodianFee As Boolean,  _
                    ByVal Original_GSTFlagAuditorFee As Boolean,  _
                    ByVal Original_GSTFlagOthCharges1 As Boolean,  _
                    ByVal Original_GSTFlagOthCharges2 As Boolean,  _
                    ByVal Original_GSTFlagLicenseFee As Boolean,  _
                    ByVal Original_GSTFlagBrokerageFee As Boolean,  _
                    ByVal Original_GSTFlagPerfFee As Boolean,  _
                    ByVal Original_GSTFlagPerfFeeC As Boolean,  _
                    ByVal Original_DistriStatus As String,  _
                    ByVal Original_ExtFlag As Short,  _
                    ByVal Original_CalcFlag As Boolean,  _
                    ByVal Original_RefFundCode As String,  _
                    ByVal Original_qCurrencyCode As String,  _
                    ByVal Original_UnitRatio As Double,  _
                    ByVal Original_ExchgRate As Double,  _
                    ByVal Original_UPMethod As Short,  _
                    ByVal Original_LastCalculation As Date,  _
                    ByVal Original_PublishPriceRoundOption As String,  _
                    ByVal Original_KeyInDate As Date,  _
                    ByVal Original_KeyInBy As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(qValDate,Date)
            If (qFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qFundCode")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(qFundCode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(LastValDate,Date)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Frequency,Integer)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(BuyPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(SellPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ValPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ValPriceBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ValPriceB4Dist,Decimal)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(GrossPerfFeePrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(HWM,Decimal)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(SecReturn,Decimal)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(BenchReturn,Decimal)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(PriceChange,Decimal)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(PriceChangeChk,Decimal)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(CshFXNGainBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(CshFXNGain,Decimal)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(TranPnL,Decimal)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(UnrealisedGains,Decimal)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(NAVBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ManJournal,Decimal)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(CheckZero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(FaceValueBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(FaceValue,Decimal)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(FaceValueTran,Decimal)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(SecCostBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(SecCost,Decimal)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(SecCostTran,Decimal)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(CheckZeroAll,Decimal)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(CheckTB,Decimal)
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(CheckBS,Decimal)
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(CheckBFTB,Decimal)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(CheckVal,Integer)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(TotalUnits,Decimal)
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(TotalUnitsBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(UnitsCreated,Decimal)
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(UnitsReInvest,Decimal)
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(UnitsRedeem,Decimal)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(UnitsBonus,Decimal)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(DollarCreated,Decimal)
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(DollarReinvest,Decimal)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(DollarRedeem,Decimal)
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(DollarBonus,Decimal)
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(GAV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(GAVx,Decimal)
            Me.Adapter.UpdateCommand.Parameters(45).Value = CType(NAV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(NAVx,Decimal)
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(NAVAdj,Decimal)
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(EquityLoc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(EquityFXN,Decimal)
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(BondLoc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(BondFXN,Decimal)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Trusts,Decimal)
            Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Repo,Decimal)
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(DevMV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(55).Value = CType(OthersMV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Cash,Decimal)
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(CashFX,Decimal)
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(TradeDebtor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(TradeCreditor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(MngtDebtor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(MngtCreditor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(DivAccrual,Decimal)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(DivTaxRec,Decimal)
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(OthDebtor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(65).Value = CType(OthCreditor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(66).Value = CType(ProTax,Decimal)
            Me.Adapter.UpdateCommand.Parameters(67).Value = CType(ProDefTax,Decimal)
            Me.Adapter.UpdateCommand.Parameters(68).Value = CType(ProDistri,Decimal)
            Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Others,Decimal)
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(SumCF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(71).Value = CType(MngFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(72).Value = CType(MngRebateBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(73).Value = CType(TrusteeFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(AuditorFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(75).Value = CType(CustodianFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(76).Value = CType(BrokerageFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(77).Value = CType(OthCharges1BF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(78).Value = CType(OthCharges2BF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(79).Value = CType(LicensesFeesBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(PerfFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(81).Value = CType(GSTRevChargeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(82).Value = CType(MngFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(83).Value = CType(MngRebate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(OneDayMngRebate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Distribution,Decimal)
            Me.Adapter.UpdateCommand.Parameters(86).Value = CType(TrusteeFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(AuditorFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(88).Value = CType(CustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(89).Value = CType(OneDayCustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(90).Value = CType(BrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(91).Value = CType(OneDayBrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(92).Value = CType(OthCharges1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(93).Value = CType(OthCharges2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(94).Value = CType(LicensesFees,Decimal)
            Me.Adapter.UpdateCommand.Parameters(95).Value = CType(PerfFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(96).Value = CType(PerfFeeC,Decimal)
            Me.Adapter.UpdateCommand.Parameters(97).Value = CType(GSTRevCharge,Decimal)
            Me.Adapter.UpdateCommand.Parameters(98).Value = CType(GSTMngFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(99).Value = CType(GSTTrusteeFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(100).Value = CType(GSTAuditorFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(101).Value = CType(GSTCustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(102).Value = CType(GSTBrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(103).Value = CType(GSTOthCharges1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(104).Value = CType(GSTOthCharges2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(105).Value = CType(GSTLicensesFees,Decimal)
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(GSTPerfFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(107).Value = CType(GSTPerfFeeC,Decimal)
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(TaxAllowExp,Decimal)
            Me.Adapter.UpdateCommand.Parameters(109).Value = CType(TaxGrossIncomeChrg,Decimal)
            Me.Adapter.UpdateCommand.Parameters(110).Value = CType(TaxAggregrateGrossInc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(111).Value = CType(TaxInc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(112).Value = CType(TaxIncToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(113).Value = CType(TaxDefToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(114).Value = CType(FXDivDebtors,Decimal)
            Me.Adapter.UpdateCommand.Parameters(115).Value = CType(FXDebtors,Decimal)
            Me.Adapter.UpdateCommand.Parameters(116).Value = CType(FXCreditors,Decimal)
            Me.Adapter.UpdateCommand.Parameters(117).Value = CType(TaxRate,Decimal)
            If (MngFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("MngFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(MngFeeRate,String)
            End If
            If (TrusteeFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TrusteeFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(TrusteeFeeRate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(120).Value = CType(AuditorFeeAmt,Decimal)
            If (CustodianFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CustodianFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(CustodianFeeRate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(122).Value = CType(CustodianFeeAmt,Decimal)
            If (BrokerageFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("BrokerageFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(BrokerageFeeRate,String)
            End If
            If (OthCharges1Rate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OthCharges1Rate")
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(OthCharges1Rate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(125).Value = CType(OthCharges2Rate,Decimal)
            If (LicenseFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LicenseFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(LicenseFeeRate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(127).Value = CType(PerfFeeRate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(128).Value = CType(HurdleRate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(129).Value = CType(GSTFeeRate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(130).Value = CType(OtherFeeAmt,Decimal)
            Me.Adapter.UpdateCommand.Parameters(131).Value = CType(MinTrusteeFeeAmt,Decimal)
            If (BenchmarkIndex Is Nothing) Then
                Throw New Global.System.ArgumentNullException("BenchmarkIndex")
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(BenchmarkIndex,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(133).Value = CType(BuySellDiff,Decimal)
            If (FeeCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("FeeCalcMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(FeeCalcMethod,String)
            End If
            If (TaxCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("TaxCalcMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(TaxCalcMethod,String)
            End If
            If (RebateMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("RebateMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(RebateMethod,String)
            End If
            If (UnitCreationMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitCreationMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(UnitCreationMethod,String)
            End If
            If (PerfFeeCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PerfFeeCalcMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(PerfFeeCalcMethod,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(139).Value = CType(UnitCreationSettLag,Integer)
            Me.Adapter.UpdateCommand.Parameters(140).Value = CType(UnitCancellationSettLag,Integer)
            If (CloseFlag Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CloseFlag")
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(CloseFlag,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(142).Value = CType(PubPriceRnding,Integer)
            Me.Adapter.UpdateCommand.Parameters(143).Value = CType(OvrMngFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(144).Value = CType(OvrMngRebate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(145).Value = CType(OvrTrusteeFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(146).Value = CType(OvrCustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(147).Value = CType(OvrTaxIncToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(148).Value = CType(OvrTaxDefToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(149).Value = CType(OvrDistribution,Decimal)
            Me.Adapter.UpdateCommand.Parameters(150).Value = CType(OvrAuditorFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(151).Value = CType(OvrOthCharges1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(152).Value = CType(OvrOthCharges2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(153).Value = CType(OvrLicenseFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(154).Value = CType(OvrGSTRevCharge,Decimal)
            Me.Adapter.UpdateCommand.Parameters(155).Value = CType(OvrBrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(156).Value = CType(OvrPerfFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(157).Value = CType(OvrPerfFeeC,Decimal)
            Me.Adapter.UpdateCommand.Parameters(158).Value = CType(OvrBuyPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(159).Value = CType(OvrMCR,Double)
            Me.Adapter.UpdateCommand.Parameters(160).Value = CType(GSTFlagMngFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(161).Value = CType(GSTFlagTrusteeFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(162).Value = CType(GSTFlagCustodianFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(163).Value = CType(GSTFlagAuditorFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(164).Value = CType(GSTFlagOthCharges1,Boolean)
            Me.Adapter.UpdateCommand.Parameters(165).Value = CType(GSTFlagOthCharges2,Boolean)
            Me.Adapter.UpdateCommand.Parameters(166).Value = CType(GSTFlagLicenseFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(167).Value = CType(GSTFlagBrokerageFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(168).Value = CType(GSTFlagPerfFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(169).Value = CType(GSTFlagPerfFeeC,Boolean)
            If (DistriStatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("DistriStatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(DistriStatus,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(171).Value = CType(ExtFlag,Short)
            Me.Adapter.UpdateCommand.Parameters(172).Value = CType(CalcFlag,Boolean)
            If (RefFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("RefFundCode")
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(RefFundCode,String)
            End If
            If (qCurrencyCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("qCurrencyCode")
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(qCurrencyCode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(175).Value = CType(UnitRatio,Double)
            Me.Adapter.UpdateCommand.Parameters(176).Value = CType(ExchgRate,Double)
            Me.Adapter.UpdateCommand.Parameters(177).Value = CType(UPMethod,Short)
            Me.Adapter.UpdateCommand.Parameters(178).Value = CType(LastCalculation,Date)
            If (Remarks Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Remarks")
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Remarks,String)
            End If
            If (PublishPriceRoundOption Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PublishPriceRoundOption")
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(PublishPriceRoundOption,String)
            End If
            If (BCC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("BCC")
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(BCC,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(182).Value = CType(KeyInDate,Date)
            If (KeyInBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("KeyInBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(KeyInBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_qValDate,Date)
            If (Original_qFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_qFundCode")
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_qFundCode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_LastValDate,Date)
            Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_Frequency,Integer)
            Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_BuyPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_SellPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_ValPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_ValPriceBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_ValPriceB4Dist,Decimal)
            Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_GrossPerfFeePrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_HWM,Decimal)
            Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_SecReturn,Decimal)
            Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_BenchReturn,Decimal)
            Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_PriceChange,Decimal)
            Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_PriceChangeChk,Decimal)
            Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_CshFXNGainBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_CshFXNGain,Decimal)
            Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_TranPnL,Decimal)
            Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_UnrealisedGains,Decimal)
            Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_NAVBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_ManJournal,Decimal)
            Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_CheckZero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_FaceValueBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_FaceValue,Decimal)
            Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_FaceValueTran,Decimal)
            Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_SecCostBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_SecCost,Decimal)
            Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_SecCostTran,Decimal)
            Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_CheckZeroAll,Decimal)
            Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_CheckTB,Decimal)
            Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_CheckBS,Decimal)
            Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_CheckBFTB,Decimal)
            Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_CheckVal,Integer)
            Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_TotalUnits,Decimal)
            Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_TotalUnitsBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_UnitsCreated,Decimal)
            Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_UnitsReInvest,Decimal)
            Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_UnitsRedeem,Decimal)
            Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_UnitsBonus,Decimal)
            Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_DollarCreated,Decimal)
            Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_DollarReinvest,Decimal)
            Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_DollarRedeem,Decimal)
            Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_DollarBonus,Decimal)
            Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_GAV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_GAVx,Decimal)
            Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_NAV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_NAVx,Decimal)
            Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_NAVAdj,Decimal)
            Me.Adapter.UpdateCommand.Parameters(232).Value = CType(Original_EquityLoc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_EquityFXN,Decimal)
            Me.Adapter.UpdateCommand.Parameters(234).Value = CType(Original_BondLoc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_BondFXN,Decimal)
            Me.Adapter.UpdateCommand.Parameters(236).Value = CType(Original_Trusts,Decimal)
            Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_Repo,Decimal)
            Me.Adapter.UpdateCommand.Parameters(238).Value = CType(Original_DevMV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_OthersMV,Decimal)
            Me.Adapter.UpdateCommand.Parameters(240).Value = CType(Original_Cash,Decimal)
            Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_CashFX,Decimal)
            Me.Adapter.UpdateCommand.Parameters(242).Value = CType(Original_TradeDebtor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_TradeCreditor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(244).Value = CType(Original_MngtDebtor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_MngtCreditor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(246).Value = CType(Original_DivAccrual,Decimal)
            Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_DivTaxRec,Decimal)
            Me.Adapter.UpdateCommand.Parameters(248).Value = CType(Original_OthDebtor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_OthCreditor,Decimal)
            Me.Adapter.UpdateCommand.Parameters(250).Value = CType(Original_ProTax,Decimal)
            Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_ProDefTax,Decimal)
            Me.Adapter.UpdateCommand.Parameters(252).Value = CType(Original_ProDistri,Decimal)
            Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_Others,Decimal)
            Me.Adapter.UpdateCommand.Parameters(254).Value = CType(Original_SumCF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_MngFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(256).Value = CType(Original_MngRebateBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_TrusteeFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(258).Value = CType(Original_AuditorFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_CustodianFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(260).Value = CType(Original_BrokerageFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_OthCharges1BF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(262).Value = CType(Original_OthCharges2BF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_LicensesFeesBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(264).Value = CType(Original_PerfFeeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_GSTRevChargeBF,Decimal)
            Me.Adapter.UpdateCommand.Parameters(266).Value = CType(Original_MngFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_MngRebate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(268).Value = CType(Original_OneDayMngRebate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_Distribution,Decimal)
            Me.Adapter.UpdateCommand.Parameters(270).Value = CType(Original_TrusteeFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_AuditorFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(272).Value = CType(Original_CustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_OneDayCustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(274).Value = CType(Original_BrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_OneDayBrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(276).Value = CType(Original_OthCharges1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_OthCharges2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(278).Value = CType(Original_LicensesFees,Decimal)
            Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_PerfFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(280).Value = CType(Original_PerfFeeC,Decimal)
            Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_GSTRevCharge,Decimal)
            Me.Adapter.UpdateCommand.Parameters(282).Value = CType(Original_GSTMngFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_GSTTrusteeFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(284).Value = CType(Original_GSTAuditorFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_GSTCustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(286).Value = CType(Original_GSTBrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_GSTOthCharges1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(288).Value = CType(Original_GSTOthCharges2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_GSTLicensesFees,Decimal)
            Me.Adapter.UpdateCommand.Parameters(290).Value = CType(Original_GSTPerfFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_GSTPerfFeeC,Decimal)
            Me.Adapter.UpdateCommand.Parameters(292).Value = CType(Original_TaxAllowExp,Decimal)
            Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_TaxGrossIncomeChrg,Decimal)
            Me.Adapter.UpdateCommand.Parameters(294).Value = CType(Original_TaxAggregrateGrossInc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_TaxInc,Decimal)
            Me.Adapter.UpdateCommand.Parameters(296).Value = CType(Original_TaxIncToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_TaxDefToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(298).Value = CType(Original_FXDivDebtors,Decimal)
            Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_FXDebtors,Decimal)
            Me.Adapter.UpdateCommand.Parameters(300).Value = CType(Original_FXCreditors,Decimal)
            Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_TaxRate,Decimal)
            If (Original_MngFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_MngFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(Original_MngFeeRate,String)
            End If
            If (Original_TrusteeFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_TrusteeFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_TrusteeFeeRate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(304).Value = CType(Original_AuditorFeeAmt,Decimal)
            If (Original_CustodianFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CustodianFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_CustodianFeeRate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(306).Value = CType(Original_CustodianFeeAmt,Decimal)
            If (Original_BrokerageFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_BrokerageFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_BrokerageFeeRate,String)
            End If
            If (Original_OthCharges1Rate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_OthCharges1Rate")
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(Original_OthCharges1Rate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_OthCharges2Rate,Decimal)
            If (Original_LicenseFeeRate Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_LicenseFeeRate")
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(Original_LicenseFeeRate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_PerfFeeRate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(312).Value = CType(Original_HurdleRate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_GSTFeeRate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(314).Value = CType(Original_OtherFeeAmt,Decimal)
            Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_MinTrusteeFeeAmt,Decimal)
            If (Original_BenchmarkIndex Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_BenchmarkIndex")
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(Original_BenchmarkIndex,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_BuySellDiff,Decimal)
            If (Original_FeeCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_FeeCalcMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(Original_FeeCalcMethod,String)
            End If
            If (Original_TaxCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_TaxCalcMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_TaxCalcMethod,String)
            End If
            If (Original_RebateMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_RebateMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(Original_RebateMethod,String)
            End If
            If (Original_UnitCreationMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_UnitCreationMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_UnitCreationMethod,String)
            End If
            If (Original_PerfFeeCalcMethod Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PerfFeeCalcMethod")
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(Original_PerfFeeCalcMethod,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_UnitCreationSettLag,Integer)
            Me.Adapter.UpdateCommand.Parameters(324).Value = CType(Original_UnitCancellationSettLag,Integer)
            If (Original_CloseFlag Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CloseFlag")
            Else
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_CloseFlag,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(326).Value = CType(Original_PubPriceRnding,Integer)
            Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_OvrMngFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(328).Value = CType(Original_OvrMngRebate,Decimal)
            Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_OvrTrusteeFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(330).Value = CType(Original_OvrCustodianFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_OvrTaxIncToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(332).Value = CType(Original_OvrTaxDefToday,Decimal)
            Me.Adapter.UpdateCommand.Parameters(333).Value = CType(Original_OvrDistribution,Decimal)
            Me.Adapter.UpdateCommand.Parameters(334).Value = CType(Original_OvrAuditorFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(335).Value = CType(Original_OvrOthCharges1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(336).Value = CType(Original_OvrOthCharges2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(337).Value = CType(Original_OvrLicenseFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(338).Value = CType(Original_OvrGSTRevCharge,Decimal)
            Me.Adapter.UpdateCommand.Parameters(339).Value = CType(Original_OvrBrokerageFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(340).Value = CType(Original_OvrPerfFee,Decimal)
            Me.Adapter.UpdateCommand.Parameters(341).Value = CType(Original_OvrPerfFeeC,Decimal)
            Me.Adapter.UpdateCommand.Parameters(342).Value = CType(Original_OvrBuyPrice,Decimal)
            Me.Adapter.UpdateCommand.Parameters(343).Value = CType(Original_OvrMCR,Double)
            Me.Adapter.UpdateCommand.Parameters(344).Value = CType(Original_GSTFlagMngFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(345).Value = CType(Original_GSTFlagTrusteeFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(346).Value = CType(Original_GSTFlagCustodianFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(347).Value = CType(Original_GSTFlagAuditorFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(348).Value = CType(Original_GSTFlagOthCharges1,Boolean)
            Me.Adapter.UpdateCommand.Parameters(349).Value = CType(Original_GSTFlagOthCharges2,Boolean)
            Me.Adapter.UpdateCommand.Parameters(350).Value = CType(Original_GSTFlagLicenseFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(351).Value = CType(Original_GSTFlagBrokerageFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(352).Value = CType(Original_GSTFlagPerfFee,Boolean)
            Me.Adapter.UpdateCommand.Parameters(353).Value = CType(Original_GSTFlagPerfFeeC,Boolean)
            If (Original_DistriStatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_DistriStatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(Original_DistriStatus,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(355).Value = CType(Original_ExtFlag,Short)
            Me.Adapter.UpdateCommand.Parameters(356).Value = CType(Original_CalcFlag,Boolean)
            If (Original_RefFundCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_RefFundCode")
            Else
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(Original_RefFundCode,String)
            End If
            If (Original_qCurrencyCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_qCurrencyCode")
            Else
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(Original_qCurrencyCode,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(359).Value = CType(Original_UnitRatio,Double)
            Me.Adapter.UpdateCommand.Parameters(360).Value = CType(Original_ExchgRate,Double)
            Me.Adapter.UpdateCommand.Parameters(361).Value = CType(Original_UPMethod,Short)
            Me.Adapter.UpdateCommand.Parameters(362).Value = CType(Original_LastCalculation,Date)
            If (Original_PublishPriceRoundOption Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PublishPriceRoundOption")
            Else
                Me.Adapter.UpdateCommand.Parameters(363).Value = CType(Original_PublishPriceRoundOption,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(364).Value = CType(Original_KeyInDate,Date)
            If (Original_KeyInBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_KeyInBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(Original_KeyInBy,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
