Option Strict Off
Option Explicit On

' The members of BoAAAUPricingTrnTableAdapter that its other pieces use but that were missing: New,
' Connection, Adapter (with the Insert, Update and Delete commands whose parameters the .2 to .5 pieces
' fill by position), CommandCollection and ClearBeforeFill. The commands are built from the column list
' below instead of being written out parameter by parameter.
Namespace DSOnePortfolioTableAdapters
    
    Partial Public Class BoAAAUPricingTrnTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _clearBeforeFill As Boolean
        
        ' The 184 columns in the order of the Insert and Update parameters, each with its type: D date,
        ' S string, M decimal, I int, H smallint, F float, B bit. Remarks and BCC have no Original_ parameter.
        Private Shared ReadOnly ColumnList As String = "qValDate:D,qFundCode:S,LastValDate:D,Frequency:I,BuyPrice:M,SellPrice:M,ValPrice:M,ValPriceBF:M," & _
            "ValPriceB4Dist:M,GrossPerfFeePrice:M,HWM:M,SecReturn:M,BenchReturn:M,PriceChange:M," & _
            "PriceChangeChk:M,CshFXNGainBF:M,CshFXNGain:M,TranPnL:M,UnrealisedGains:M,NAVBF:M,ManJournal:M," & _
            "CheckZero:M,FaceValueBF:M,FaceValue:M,FaceValueTran:M,SecCostBF:M,SecCost:M,SecCostTran:M," & _
            "CheckZeroAll:M,CheckTB:M,CheckBS:M,CheckBFTB:M,CheckVal:I,TotalUnits:M,TotalUnitsBF:M," & _
            "UnitsCreated:M,UnitsReInvest:M,UnitsRedeem:M,UnitsBonus:M,DollarCreated:M,DollarReinvest:M," & _
            "DollarRedeem:M,DollarBonus:M,GAV:M,GAVx:M,NAV:M,NAVx:M,NAVAdj:M,EquityLoc:M,EquityFXN:M," & _
            "BondLoc:M,BondFXN:M,Trusts:M,Repo:M,DevMV:M,OthersMV:M,Cash:M,CashFX:M,TradeDebtor:M," & _
            "TradeCreditor:M,MngtDebtor:M,MngtCreditor:M,DivAccrual:M,DivTaxRec:M,OthDebtor:M,OthCreditor:M," & _
            "ProTax:M,ProDefTax:M,ProDistri:M,Others:M,SumCF:M,MngFeeBF:M,MngRebateBF:M,TrusteeFeeBF:M," & _
            "AuditorFeeBF:M,CustodianFeeBF:M,BrokerageFeeBF:M,OthCharges1BF:M,OthCharges2BF:M," & _
            "LicensesFeesBF:M,PerfFeeBF:M,GSTRevChargeBF:M,MngFee:M,MngRebate:M,OneDayMngRebate:M," & _
            "Distribution:M,TrusteeFee:M,AuditorFee:M,CustodianFee:M,OneDayCustodianFee:M,BrokerageFee:M," & _
            "OneDayBrokerageFee:M,OthCharges1:M,OthCharges2:M,LicensesFees:M,PerfFee:M,PerfFeeC:M," & _
            "GSTRevCharge:M,GSTMngFee:M,GSTTrusteeFee:M,GSTAuditorFee:M,GSTCustodianFee:M,GSTBrokerageFee:M," & _
            "GSTOthCharges1:M,GSTOthCharges2:M,GSTLicensesFees:M,GSTPerfFee:M,GSTPerfFeeC:M,TaxAllowExp:M," & _
            "TaxGrossIncomeChrg:M,TaxAggregrateGrossInc:M,TaxInc:M,TaxIncToday:M,TaxDefToday:M," & _
            "FXDivDebtors:M,FXDebtors:M,FXCreditors:M,TaxRate:M,MngFeeRate:S,TrusteeFeeRate:S," & _
            "AuditorFeeAmt:M,CustodianFeeRate:S,CustodianFeeAmt:M,BrokerageFeeRate:S,OthCharges1Rate:S," & _
            "OthCharges2Rate:M,LicenseFeeRate:S,PerfFeeRate:M,HurdleRate:M,GSTFeeRate:M,OtherFeeAmt:M," & _
            "MinTrusteeFeeAmt:M,BenchmarkIndex:S,BuySellDiff:M,FeeCalcMethod:S,TaxCalcMethod:S," & _
            "RebateMethod:S,UnitCreationMethod:S,PerfFeeCalcMethod:S,UnitCreationSettLag:I," & _
            "UnitCancellationSettLag:I,CloseFlag:S,PubPriceRnding:I,OvrMngFee:M,OvrMngRebate:M," & _
            "OvrTrusteeFee:M,OvrCustodianFee:M,OvrTaxIncToday:M,OvrTaxDefToday:M,OvrDistribution:M," & _
            "OvrAuditorFee:M,OvrOthCharges1:M,OvrOthCharges2:M,OvrLicenseFee:M,OvrGSTRevCharge:M," & _
            "OvrBrokerageFee:M,OvrPerfFee:M,OvrPerfFeeC:M,OvrBuyPrice:M,OvrMCR:F,GSTFlagMngFee:B," & _
            "GSTFlagTrusteeFee:B,GSTFlagCustodianFee:B,GSTFlagAuditorFee:B,GSTFlagOthCharges1:B," & _
            "GSTFlagOthCharges2:B,GSTFlagLicenseFee:B,GSTFlagBrokerageFee:B,GSTFlagPerfFee:B," & _
            "GSTFlagPerfFeeC:B,DistriStatus:S,ExtFlag:H,CalcFlag:B,RefFundCode:S,qCurrencyCode:S,UnitRatio:F," & _
            "ExchgRate:F,UPMethod:H,LastCalculation:D,Remarks:S,PublishPriceRoundOption:S,BCC:S,KeyInDate:D," & _
            "KeyInBy:S"
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim names As New Global.System.Collections.Generic.List(Of String)()
            For Each col As String In ColumnList.Split(","c)
                names.Add(col.Split(":"c)(0))
            Next
            Dim keyWhere As String = " WHERE ([qValDate] = @Original_qValDate) AND ([qFundCode] = @Original_qFundCode)"
            Me._adapter.InsertCommand = Me.NewCommand("INSERT INTO [dbo].[BoAAAUPricingTrn] ([" & String.Join("], [", names) & "]) VALUES (@" & String.Join(", @", names) & ")")
            Me._adapter.UpdateCommand = Me.NewCommand("UPDATE [dbo].[BoAAAUPricingTrn] SET " & String.Join(", ", names.Select(Function(n) "[" & n & "] = @" & n)) & keyWhere)
            Me._adapter.DeleteCommand = Me.NewCommand("DELETE FROM [dbo].[BoAAAUPricingTrn]" & keyWhere)
            For Each col As String In ColumnList.Split(","c)
                Dim nameType() As String = col.Split(":"c)
                Dim dbType As Global.System.Data.SqlDbType
                Select Case nameType(1)
                    Case "D"
                        dbType = Global.System.Data.SqlDbType.DateTime
                    Case "S"
                        dbType = Global.System.Data.SqlDbType.NVarChar
                    Case "M"
                        dbType = Global.System.Data.SqlDbType.Decimal
                    Case "I"
                        dbType = Global.System.Data.SqlDbType.Int
                    Case "H"
                        dbType = Global.System.Data.SqlDbType.SmallInt
                    Case "F"
                        dbType = Global.System.Data.SqlDbType.Float
                    Case Else
                        dbType = Global.System.Data.SqlDbType.Bit
                End Select
                Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@" & nameType(0), dbType, 0, nameType(0)))
                Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@" & nameType(0), dbType, 0, nameType(0)))
            Next
            For Each col As String In ColumnList.Split(","c)
                Dim nameType() As String = col.Split(":"c)
                If (nameType(0) <> "Remarks") AndAlso (nameType(0) <> "BCC") Then
                    For Each command As Global.System.Data.SqlClient.SqlCommand In New Global.System.Data.SqlClient.SqlCommand() {Me._adapter.DeleteCommand, Me._adapter.UpdateCommand}
                        Dim original As New Global.System.Data.SqlClient.SqlParameter("@Original_" & nameType(0), Me._adapter.InsertCommand.Parameters("@" & nameType(0)).SqlDbType, 0, nameType(0))
                        original.SourceVersion = Global.System.Data.DataRowVersion.Original
                        command.Parameters.Add(original)
                    Next
                End If
            Next
        End Sub
        
        Private Function NewCommand(ByVal commandText As String) As Global.System.Data.SqlClient.SqlCommand
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            command.CommandText = commandText
            command.CommandType = Global.System.Data.CommandType.Text
            Return command
        End Function
    End Class
    
End Namespace
