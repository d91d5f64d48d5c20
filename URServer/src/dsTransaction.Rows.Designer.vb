Option Strict Off
Option Explicit On

' The Row classes and the row change events.
Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Partial Public Class sp_GetFundPriceRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetFundPrice As sp_GetFundPriceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetFundPrice = CType(Me.Table,sp_GetFundPriceDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub sp_GetFundPriceRowChangeEventHandler(ByVal sender As Object, ByVal e As sp_GetFundPriceRowChangeEvent)
    
    Public Class sp_GetFundPriceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As sp_GetFundPriceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As sp_GetFundPriceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As sp_GetFundPriceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class spGenIncomeDistributionRow
        Inherits Global.System.Data.DataRow
        
        Private tablespGenIncomeDistribution As spGenIncomeDistributionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespGenIncomeDistribution = CType(Me.Table,spGenIncomeDistributionDataTable)
        End Sub
        
    End Class
    
    Partial Public Class spResetIncomeDistributionRow
        Inherits Global.System.Data.DataRow
        
        Private tablespResetIncomeDistribution As spResetIncomeDistributionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespResetIncomeDistribution = CType(Me.Table,spResetIncomeDistributionDataTable)
        End Sub
        
    End Class
    
    Partial Public Class IncomeDistributionUnitsRow
        Inherits Global.System.Data.DataRow
        
        Private tableIncomeDistributionUnits As IncomeDistributionUnitsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIncomeDistributionUnits = CType(Me.Table,IncomeDistributionUnitsDataTable)
        End Sub
        
        Public Property TTLUnits() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIncomeDistributionUnits.TTLUnitsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TTLUnits' in table 'IncomeDistributionUnits' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncomeDistributionUnits.TTLUnitsColumn) = value
            End Set
        End Property
        
        Public Property TTLWTHUnits() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableIncomeDistributionUnits.TTLWTHUnitsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TTLWTHUnits' in table 'IncomeDistributionUnits' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncomeDistributionUnits.TTLWTHUnitsColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class UnitTrnReversalViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableUnitTrnReversalView As UnitTrnReversalViewDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnitTrnReversalView = CType(Me.Table,UnitTrnReversalViewDataTable)
        End Sub
        
    End Class
    
    Partial Public Class IncomeDistMethodSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableIncomeDistMethodSdf As IncomeDistMethodSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIncomeDistMethodSdf = CType(Me.Table,IncomeDistMethodSdfDataTable)
        End Sub
        
    End Class
    
    Partial Public Class SettlementTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tableSettlementTrn As SettlementTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSettlementTrn = CType(Me.Table,SettlementTrnDataTable)
        End Sub
        
        Public Property qSettleID() As String
            Get
                Return CType(Me(Me.tableSettlementTrn.qSettleIDColumn),String)
            End Get
            Set
                Me(Me.tableSettlementTrn.qSettleIDColumn) = value
            End Set
        End Property
        
        Public Property AccDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSettlementTrn.AccDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccDate' in table 'SettlementTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSettlementTrn.AccDateColumn) = value
            End Set
        End Property
        
        Public Property RevDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSettlementTrn.RevDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevDate' in table 'SettlementTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSettlementTrn.RevDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class UnitPricesTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tableUnitPricesTrn As UnitPricesTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnitPricesTrn = CType(Me.Table,UnitPricesTrnDataTable)
        End Sub
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableUnitPricesTrn.qFundCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitPricesTrn.qFundCodeColumn) = value
            End Set
        End Property
        
        Public Property ValueDate() As Date
            Get
                Return CType(Me(Me.tableUnitPricesTrn.ValueDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitPricesTrn.ValueDateColumn) = value
            End Set
        End Property
        
        Public Property BuyPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.BuyPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyPrice' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.BuyPriceColumn) = value
            End Set
        End Property
        
        Public Property RedeemPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.RedeemPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RedeemPrice' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.RedeemPriceColumn) = value
            End Set
        End Property
        
        Public Property ValuePrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.ValuePriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValuePrice' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.ValuePriceColumn) = value
            End Set
        End Property
        
        Public Property ValuePrice12D() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.ValuePrice12DColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValuePrice12D' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.ValuePrice12DColumn) = value
            End Set
        End Property
        
        Public Property HWM() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.HWMColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HWM' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.HWMColumn) = value
            End Set
        End Property
        
        Public Property GrossPerfFeePrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.GrossPerfFeePriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrossPerfFeePrice' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.GrossPerfFeePriceColumn) = value
            End Set
        End Property
        
        Public Property LastKeyInBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.LastKeyInByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastKeyInBy' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.LastKeyInByColumn) = value
            End Set
        End Property
        
        Public Property LastKeyInDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUnitPricesTrn.LastKeyInDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastKeyInDate' in table 'UnitPricesTrn' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUnitPricesTrn.LastKeyInDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class sp_GetCurrentUnitnValueForRedeemptionRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetCurrentUnitnValueForRedeemption As sp_GetCurrentUnitnValueForRedeemptionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetCurrentUnitnValueForRedeemption = CType(Me.Table,sp_GetCurrentUnitnValueForRedeemptionDataTable)
        End Sub
        
        Public Property TotalUnits() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablesp_GetCurrentUnitnValueForRedeemption.TotalUnitsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalUnits' in table 'sp_GetCurrentUnitnValueForRedeemption' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablesp_GetCurrentUnitnValueForRedeemption.TotalUnitsColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class SwitchPadWrkRow
        Inherits Global.System.Data.DataRow
        
        Private tableSwitchPadWrk As SwitchPadWrkDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSwitchPadWrk = CType(Me.Table,SwitchPadWrkDataTable)
        End Sub
        
        Public Property qSwitchID() As String
            Get
                Return CType(Me(Me.tableSwitchPadWrk.qSwitchIDColumn),String)
            End Get
            Set
                Me(Me.tableSwitchPadWrk.qSwitchIDColumn) = value
            End Set
        End Property
        
        Public Property qAccountCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.qAccountCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qAccountCode' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.qAccountCodeColumn) = value
            End Set
        End Property
        
        Public Property qAgentCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.qAgentCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qAgentCode' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.qAgentCodeColumn) = value
            End Set
        End Property
        
        Public Property qFundFrom() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.qFundFromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qFundFrom' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.qFundFromColumn) = value
            End Set
        End Property
        
        Public Property qFundTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.qFundToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qFundTo' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.qFundToColumn) = value
            End Set
        End Property
        
        Public Property ValueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.ValueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueDate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.ValueDateColumn) = value
            End Set
        End Property
        
        Public Property ValueDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.ValueDateToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueDateTo' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.ValueDateToColumn) = value
            End Set
        End Property
        
        Public Property AccDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.AccDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccDate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.AccDateColumn) = value
            End Set
        End Property
        
        Public Property AccDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.AccDateToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccDateTo' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.AccDateToColumn) = value
            End Set
        End Property
        
        Public Property SettleDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.SettleDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SettleDate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.SettleDateColumn) = value
            End Set
        End Property
        
        Public Property SettleDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.SettleDateToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SettleDateTo' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.SettleDateToColumn) = value
            End Set
        End Property
        
        Public Property UnitFrom() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.UnitFromColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitFrom' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.UnitFromColumn) = value
            End Set
        End Property
        
        Public Property UnitTo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.UnitToColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitTo' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.UnitToColumn) = value
            End Set
        End Property
        
        Public Property ValueFrom() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.ValueFromColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueFrom' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.ValueFromColumn) = value
            End Set
        End Property
        
        Public Property SwitchFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.SwitchFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SwitchFee' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.SwitchFeeColumn) = value
            End Set
        End Property
        
        Public Property UPFrCharRate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.UPFrCharRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UPFrCharRate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.UPFrCharRateColumn) = value
            End Set
        End Property
        
        Public Property BaseCommRate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.BaseCommRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BaseCommRate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.BaseCommRateColumn) = value
            End Set
        End Property
        
        Public Property FullSwitch() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.FullSwitchColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FullSwitch' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.FullSwitchColumn) = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.statusColumn) = value
            End Set
        End Property
        
        Public Property statusTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.statusToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'statusTo' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.statusToColumn) = value
            End Set
        End Property
        
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.RemarksColumn) = value
            End Set
        End Property
        
        Public Property LastApprovedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.LastApprovedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastApprovedBy' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.LastApprovedByColumn) = value
            End Set
        End Property
        
        Public Property LastApprovedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.LastApprovedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastApprovedDate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.LastApprovedDateColumn) = value
            End Set
        End Property
        
        Public Property LastCancelBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.LastCancelByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastCancelBy' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.LastCancelByColumn) = value
            End Set
        End Property
        
        Public Property LastCancelDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSwitchPadWrk.LastCancelDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastCancelDate' in table 'SwitchPadWrk' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSwitchPadWrk.LastCancelDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class SwitchPadWrkViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableSwitchPadWrkView As SwitchPadWrkViewDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSwitchPadWrkView = CType(Me.Table,SwitchPadWrkViewDataTable)
        End Sub
        
    End Class
    
    Partial Public Class AgentTransbyCloseDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableAgentTransbyCloseDate As AgentTransbyCloseDateDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentTransbyCloseDate = CType(Me.Table,AgentTransbyCloseDateDataTable)
        End Sub
        
    End Class
    
    Partial Public Class sp_GetAveragePriceRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetAveragePrice As sp_GetAveragePriceDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetAveragePrice = CType(Me.Table,sp_GetAveragePriceDataTable)
        End Sub
        
        Public Property TTLCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablesp_GetAveragePrice.TTLCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TTLCost' in table 'sp_GetAveragePrice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablesp_GetAveragePrice.TTLCostColumn) = value
            End Set
        End Property
        
        Public Property TTLUnits() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablesp_GetAveragePrice.TTLUnitsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TTLUnits' in table 'sp_GetAveragePrice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablesp_GetAveragePrice.TTLUnitsColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class sp_GetSwitchCountRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetSwitchCount As sp_GetSwitchCountDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetSwitchCount = CType(Me.Table,sp_GetSwitchCountDataTable)
        End Sub
        
    End Class
    
    Partial Public Class TransferPadRow
        Inherits Global.System.Data.DataRow
        
        Private tableTransferPad As TransferPadDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTransferPad = CType(Me.Table,TransferPadDataTable)
        End Sub
        
        Public Property qTranID() As String
            Get
                Return CType(Me(Me.tableTransferPad.qTranIDColumn),String)
            End Get
            Set
                Me(Me.tableTransferPad.qTranIDColumn) = value
            End Set
        End Property
        
        Public Property qFundCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.qFundCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qFundCode' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.qFundCodeColumn) = value
            End Set
        End Property
        
        Public Property AccountFrom() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.AccountFromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountFrom' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.AccountFromColumn) = value
            End Set
        End Property
        
        Public Property AgentFrom() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.AgentFromColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgentFrom' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.AgentFromColumn) = value
            End Set
        End Property
        
        Public Property AccountTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.AccountToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountTo' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.AccountToColumn) = value
            End Set
        End Property
        
        Public Property AgentTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.AgentToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AgentTo' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.AgentToColumn) = value
            End Set
        End Property
        
        Public Property ValueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.ValueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValueDate' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.ValueDateColumn) = value
            End Set
        End Property
        
        Public Property AccDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.AccDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccDate' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.AccDateColumn) = value
            End Set
        End Property
        
        Public Property Units() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.UnitsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.UnitsColumn) = value
            End Set
        End Property
        
        Public Property Value() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.ValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.ValueColumn) = value
            End Set
        End Property
        
        Public Property TransferFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.TransferFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransferFee' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.TransferFeeColumn) = value
            End Set
        End Property
        
        Public Property FullTransfer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.FullTransferColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FullTransfer' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.FullTransferColumn) = value
            End Set
        End Property
        
        Public Property ExcludeCost() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.ExcludeCostColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcludeCost' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.ExcludeCostColumn) = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.statusColumn) = value
            End Set
        End Property
        
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.RemarksColumn) = value
            End Set
        End Property
        
        Public Property LastApprovedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.LastApprovedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastApprovedBy' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.LastApprovedByColumn) = value
            End Set
        End Property
        
        Public Property LastApprovedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.LastApprovedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastApprovedDate' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.LastApprovedDateColumn) = value
            End Set
        End Property
        
        Public Property LastCancelBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.LastCancelByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastCancelBy' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.LastCancelByColumn) = value
            End Set
        End Property
        
        Public Property LastCancelDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTransferPad.LastCancelDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastCancelDate' in table 'TransferPad' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransferPad.LastCancelDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class UnitTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tableUnitTrn As UnitTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnitTrn = CType(Me.Table,UnitTrnDataTable)
        End Sub
        
        Public Property qTranID() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qTranIDColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qTranIDColumn) = value
            End Set
        End Property
        
        Public Property qOrderID() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qOrderIDColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qOrderIDColumn) = value
            End Set
        End Property
        
        Public Property qSettleID() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qSettleIDColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qSettleIDColumn) = value
            End Set
        End Property
        
        Public Property qChargeCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qChargeCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qChargeCodeColumn) = value
            End Set
        End Property
        
        Public Property qCampaignCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qCampaignCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qCampaignCodeColumn) = value
            End Set
        End Property
        
        Public Property qPlanCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qPlanCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qPlanCodeColumn) = value
            End Set
        End Property
        
        Public Property AccDate() As Date
            Get
                Return CType(Me(Me.tableUnitTrn.AccDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitTrn.AccDateColumn) = value
            End Set
        End Property
        
        Public Property ValueDate() As Date
            Get
                Return CType(Me(Me.tableUnitTrn.ValueDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitTrn.ValueDateColumn) = value
            End Set
        End Property
        
        Public Property PayDate() As Date
            Get
                Return CType(Me(Me.tableUnitTrn.PayDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitTrn.PayDateColumn) = value
            End Set
        End Property
        
        Public Property RevDate() As Date
            Get
                Return CType(Me(Me.tableUnitTrn.RevDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitTrn.RevDateColumn) = value
            End Set
        End Property
        
        Public Property qTrnCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qTrnCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qTrnCodeColumn) = value
            End Set
        End Property
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qFundCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qFundCodeColumn) = value
            End Set
        End Property
        
        Public Property qAccountCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qAccountCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qAccountCodeColumn) = value
            End Set
        End Property
        
        Public Property qAgentCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qAgentCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qAgentCodeColumn) = value
            End Set
        End Property
        
        Public Property qEventID() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qEventIDColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qEventIDColumn) = value
            End Set
        End Property
        
        Public Property TransCost() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.TransCostColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.TransCostColumn) = value
            End Set
        End Property
        
        Public Property TranUnits() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.TranUnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.TranUnitsColumn) = value
            End Set
        End Property
        
        Public Property CumUnits() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.CumUnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.CumUnitsColumn) = value
            End Set
        End Property
        
        Public Property TranrPrice() As Double
            Get
                Return CType(Me(Me.tableUnitTrn.TranrPriceColumn),Double)
            End Get
            Set
                Me(Me.tableUnitTrn.TranrPriceColumn) = value
            End Set
        End Property
        
        Public Property GrossProceed() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.GrossProceedColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.GrossProceedColumn) = value
            End Set
        End Property
        
        Public Property UPFrCharRate() As Double
            Get
                Return CType(Me(Me.tableUnitTrn.UPFrCharRateColumn),Double)
            End Get
            Set
                Me(Me.tableUnitTrn.UPFrCharRateColumn) = value
            End Set
        End Property
        
        Public Property UPFrCharAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.UPFrCharAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.UPFrCharAmtColumn) = value
            End Set
        End Property
        
        Public Property GSTAmount() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.GSTAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.GSTAmountColumn) = value
            End Set
        End Property
        
        Public Property BaseCommRate() As Double
            Get
                Return CType(Me(Me.tableUnitTrn.BaseCommRateColumn),Double)
            End Get
            Set
                Me(Me.tableUnitTrn.BaseCommRateColumn) = value
            End Set
        End Property
        
        Public Property BaseCommAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.BaseCommAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.BaseCommAmtColumn) = value
            End Set
        End Property
        
        Public Property BankChargesAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.BankChargesAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.BankChargesAmtColumn) = value
            End Set
        End Property
        
        Public Property CpgUpFrAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.CpgUpFrAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.CpgUpFrAmtColumn) = value
            End Set
        End Property
        
        Public Property CpgCommAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.CpgCommAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.CpgCommAmtColumn) = value
            End Set
        End Property
        
        Public Property UpfrontRebate() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.UpfrontRebateColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.UpfrontRebateColumn) = value
            End Set
        End Property
        
        Public Property CommAdj() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.CommAdjColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.CommAdjColumn) = value
            End Set
        End Property
        
        Public Property NetProceed() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.NetProceedColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.NetProceedColumn) = value
            End Set
        End Property
        
        Public Property ServiceFee() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.ServiceFeeColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.ServiceFeeColumn) = value
            End Set
        End Property
        
        Public Property EffectiveCancelPrice() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.EffectiveCancelPriceColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.EffectiveCancelPriceColumn) = value
            End Set
        End Property
        
        Public Property SettleReconKey() As String
            Get
                Return CType(Me(Me.tableUnitTrn.SettleReconKeyColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.SettleReconKeyColumn) = value
            End Set
        End Property
        
        Public Property SettleFlag() As Short
            Get
                Return CType(Me(Me.tableUnitTrn.SettleFlagColumn),Short)
            End Get
            Set
                Me(Me.tableUnitTrn.SettleFlagColumn) = value
            End Set
        End Property
        
        Public Property ReversalFlag() As Integer
            Get
                Return CType(Me(Me.tableUnitTrn.ReversalFlagColumn),Integer)
            End Get
            Set
                Me(Me.tableUnitTrn.ReversalFlagColumn) = value
            End Set
        End Property
        
        Public Property RevBy() As String
            Get
                Return CType(Me(Me.tableUnitTrn.RevByColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.RevByColumn) = value
            End Set
        End Property
        
        Public Property LastKeyInBy() As String
            Get
                Return CType(Me(Me.tableUnitTrn.LastKeyInByColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.LastKeyInByColumn) = value
            End Set
        End Property
        
        Public Property LastKeyInDate() As Date
            Get
                Return CType(Me(Me.tableUnitTrn.LastKeyInDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitTrn.LastKeyInDateColumn) = value
            End Set
        End Property
        
        Public Property CummUnitForRedeem() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.CummUnitForRedeemColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.CummUnitForRedeemColumn) = value
            End Set
        End Property
        
        Public Property ThirdPartyRefId() As String
            Get
                Return CType(Me(Me.tableUnitTrn.ThirdPartyRefIdColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.ThirdPartyRefIdColumn) = value
            End Set
        End Property
        
        Public Property EPFTransactionCode() As String
            Get
                Return CType(Me(Me.tableUnitTrn.EPFTransactionCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.EPFTransactionCodeColumn) = value
            End Set
        End Property
        
        Public Property ReleaseControl() As String
            Get
                Return CType(Me(Me.tableUnitTrn.ReleaseControlColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.ReleaseControlColumn) = value
            End Set
        End Property
        
        Public Property BankAccountNo() As String
            Get
                Return CType(Me(Me.tableUnitTrn.BankAccountNoColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.BankAccountNoColumn) = value
            End Set
        End Property
        
        Public Property RollCost() As Boolean
            Get
                Return CType(Me(Me.tableUnitTrn.RollCostColumn),Boolean)
            End Get
            Set
                Me(Me.tableUnitTrn.RollCostColumn) = value
            End Set
        End Property
        
        Public Property qMasterID() As String
            Get
                Return CType(Me(Me.tableUnitTrn.qMasterIDColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.qMasterIDColumn) = value
            End Set
        End Property
        
        Public Property DistTaxableInc() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistTaxableIncColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistTaxableIncColumn) = value
            End Set
        End Property
        
        Public Property DistLocalTax() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistLocalTaxColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistLocalTaxColumn) = value
            End Set
        End Property
        
        Public Property DistForeignTax() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistForeignTaxColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistForeignTaxColumn) = value
            End Set
        End Property
        
        Public Property DistNonAllowExp() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistNonAllowExpColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistNonAllowExpColumn) = value
            End Set
        End Property
        
        Public Property DistNonTaxableInc() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistNonTaxableIncColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistNonTaxableIncColumn) = value
            End Set
        End Property
        
        Public Property DistDE() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistDEColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistDEColumn) = value
            End Set
        End Property
        
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.tableUnitTrn.RemarksColumn),String)
            End Get
            Set
                Me(Me.tableUnitTrn.RemarksColumn) = value
            End Set
        End Property
        
        Public Property DistUnits() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistUnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistUnitsColumn) = value
            End Set
        End Property
        
        Public Property DistWTHTax() As Decimal
            Get
                Return CType(Me(Me.tableUnitTrn.DistWTHTaxColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitTrn.DistWTHTaxColumn) = value
            End Set
        End Property
        
        Public Property HWM() As Double
            Get
                Return CType(Me(Me.tableUnitTrn.HWMColumn),Double)
            End Get
            Set
                Me(Me.tableUnitTrn.HWMColumn) = value
            End Set
        End Property
        
    End Class
    
    Public Delegate Sub UnitTrnRowChangeEventHandler(ByVal sender As Object, ByVal e As UnitTrnRowChangeEvent)
    
    Public Class UnitTrnRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UnitTrnRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As UnitTrnRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As UnitTrnRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class TransferPadViewRow
        Inherits Global.System.Data.DataRow
        
        Private tableTransferPadView As TransferPadViewDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTransferPadView = CType(Me.Table,TransferPadViewDataTable)
        End Sub
        
    End Class
    
    Partial Public Class EPF_LoadTransactionRow
        Inherits Global.System.Data.DataRow
        
        Private tableEPF_LoadTransaction As EPF_LoadTransactionDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEPF_LoadTransaction = CType(Me.Table,EPF_LoadTransactionDataTable)
        End Sub
        
    End Class
    
    Partial Public Class GetEPFTrnCodeRow
        Inherits Global.System.Data.DataRow
        
        Private tableGetEPFTrnCode As GetEPFTrnCodeDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGetEPFTrnCode = CType(Me.Table,GetEPFTrnCodeDataTable)
        End Sub
        
        Public Property EPFTrnCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetEPFTrnCode.EPFTrnCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EPFTrnCode' in table 'GetEPFTrnCode' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetEPFTrnCode.EPFTrnCodeColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class sp_RollFIFOMethodRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_RollFIFOMethod As sp_RollFIFOMethodDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_RollFIFOMethod = CType(Me.Table,sp_RollFIFOMethodDataTable)
        End Sub
        
    End Class
    
    Partial Public Class sp_RollUnitTrnCostRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_RollUnitTrnCost As sp_RollUnitTrnCostDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_RollUnitTrnCost = CType(Me.Table,sp_RollUnitTrnCostDataTable)
        End Sub
        
    End Class
    
    Partial Public Class spComplianceCheckRow
        Inherits Global.System.Data.DataRow
        
        Private tablespComplianceCheck As spComplianceCheckDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespComplianceCheck = CType(Me.Table,spComplianceCheckDataTable)
        End Sub
        
    End Class
    
    Partial Public Class spEODUpdateReInvUnitRow
        Inherits Global.System.Data.DataRow
        
        Private tablespEODUpdateReInvUnit As spEODUpdateReInvUnitDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespEODUpdateReInvUnit = CType(Me.Table,spEODUpdateReInvUnitDataTable)
        End Sub
        
        Public Property qEventID() As String
            Get
                Try 
                    Return CType(Me(Me.tablespEODUpdateReInvUnit.qEventIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qEventID' in table 'spEODUpdateReInvUnit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespEODUpdateReInvUnit.qEventIDColumn) = value
            End Set
        End Property
        
        Public Property Msg() As String
            Get
                Try 
                    Return CType(Me(Me.tablespEODUpdateReInvUnit.MsgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Msg' in table 'spEODUpdateReInvUnit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespEODUpdateReInvUnit.MsgColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class spIncomeDistAccUnitsDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tablespIncomeDistAccUnitsDetails As spIncomeDistAccUnitsDetailsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespIncomeDistAccUnitsDetails = CType(Me.Table,spIncomeDistAccUnitsDetailsDataTable)
        End Sub
        
    End Class
    
    Partial Public Class UnsettleUnitTranRow
        Inherits Global.System.Data.DataRow
        
        Private tableUnsettleUnitTran As UnsettleUnitTranDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnsettleUnitTran = CType(Me.Table,UnsettleUnitTranDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub UnsettleUnitTranRowChangeEventHandler(ByVal sender As Object, ByVal e As UnsettleUnitTranRowChangeEvent)
    
    Public Class UnsettleUnitTranRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UnsettleUnitTranRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As UnsettleUnitTranRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As UnsettleUnitTranRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class pUnitOrderViewRow
        Inherits Global.System.Data.DataRow
        
        Private tablepUnitOrderView As pUnitOrderViewDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepUnitOrderView = CType(Me.Table,pUnitOrderViewDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub pUnitOrderViewRowChangeEventHandler(ByVal sender As Object, ByVal e As pUnitOrderViewRowChangeEvent)
    
    Public Class pUnitOrderViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As pUnitOrderViewRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As pUnitOrderViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As pUnitOrderViewRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class TransactionCodeSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableTransactionCodeSdf As TransactionCodeSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTransactionCodeSdf = CType(Me.Table,TransactionCodeSdfDataTable)
        End Sub
        
        Public Property RunNoPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableTransactionCodeSdf.RunNoPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RunNoPrefix' in table 'TransactionCodeSdf' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTransactionCodeSdf.RunNoPrefixColumn) = value
            End Set
        End Property
        
    End Class
    
    Public Delegate Sub TransactionCodeSdfRowChangeEventHandler(ByVal sender As Object, ByVal e As TransactionCodeSdfRowChangeEvent)
    
    Public Class TransactionCodeSdfRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TransactionCodeSdfRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As TransactionCodeSdfRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As TransactionCodeSdfRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class spUpAccByFundHistByTranIDRow
        Inherits Global.System.Data.DataRow
        
        Private tablespUpAccByFundHistByTranID As spUpAccByFundHistByTranIDDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespUpAccByFundHistByTranID = CType(Me.Table,spUpAccByFundHistByTranIDDataTable)
        End Sub
        
    End Class
    
    Partial Public Class spGetReUnitisationTranIDRow
        Inherits Global.System.Data.DataRow
        
        Private tablespGetReUnitisationTranID As spGetReUnitisationTranIDDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespGetReUnitisationTranID = CType(Me.Table,spGetReUnitisationTranIDDataTable)
        End Sub
        
        Public Property qTranID() As String
            Get
                Try 
                    Return CType(Me(Me.tablespGetReUnitisationTranID.qTranIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qTranID' in table 'spGetReUnitisationTranID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespGetReUnitisationTranID.qTranIDColumn) = value
            End Set
        End Property
        
        Public Property AccDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespGetReUnitisationTranID.AccDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccDate' in table 'spGetReUnitisationTranID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespGetReUnitisationTranID.AccDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class UnitOrderRow
        Inherits Global.System.Data.DataRow
        
        Private tableUnitOrder As UnitOrderDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnitOrder = CType(Me.Table,UnitOrderDataTable)
        End Sub
        
        Public Property qOrderID() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qOrderIDColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qOrderIDColumn) = value
            End Set
        End Property
        
        Public Property TradeDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.TradeDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.TradeDateColumn) = value
            End Set
        End Property
        
        Public Property ValueDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.ValueDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.ValueDateColumn) = value
            End Set
        End Property
        
        Public Property qTrnCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qTrnCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qTrnCodeColumn) = value
            End Set
        End Property
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qFundCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qFundCodeColumn) = value
            End Set
        End Property
        
        Public Property qAccountCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qAccountCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qAccountCodeColumn) = value
            End Set
        End Property
        
        Public Property qAgentCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qAgentCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qAgentCodeColumn) = value
            End Set
        End Property
        
        Public Property qPlanCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qPlanCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qPlanCodeColumn) = value
            End Set
        End Property
        
        Public Property qChargecode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qChargecodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qChargecodeColumn) = value
            End Set
        End Property
        
        Public Property qCampaignCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.qCampaignCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.qCampaignCodeColumn) = value
            End Set
        End Property
        
        Public Property ExpSettleDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.ExpSettleDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.ExpSettleDateColumn) = value
            End Set
        End Property
        
        Public Property ActSettleDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.ActSettleDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.ActSettleDateColumn) = value
            End Set
        End Property
        
        Public Property SettleMethod() As String
            Get
                Return CType(Me(Me.tableUnitOrder.SettleMethodColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.SettleMethodColumn) = value
            End Set
        End Property
        
        Public Property SettleFlag() As Short
            Get
                Return CType(Me(Me.tableUnitOrder.SettleFlagColumn),Short)
            End Get
            Set
                Me(Me.tableUnitOrder.SettleFlagColumn) = value
            End Set
        End Property
        
        Public Property BankAccountNo() As String
            Get
                Return CType(Me(Me.tableUnitOrder.BankAccountNoColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.BankAccountNoColumn) = value
            End Set
        End Property
        
        Public Property SettleReconKey() As String
            Get
                Return CType(Me(Me.tableUnitOrder.SettleReconKeyColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.SettleReconKeyColumn) = value
            End Set
        End Property
        
        Public Property OrderUnits() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.OrderUnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.OrderUnitsColumn) = value
            End Set
        End Property
        
        Public Property OrderPrice() As Double
            Get
                Return CType(Me(Me.tableUnitOrder.OrderPriceColumn),Double)
            End Get
            Set
                Me(Me.tableUnitOrder.OrderPriceColumn) = value
            End Set
        End Property
        
        Public Property GrossProceed() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.GrossProceedColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.GrossProceedColumn) = value
            End Set
        End Property
        
        Public Property UPFrCharRate() As Double
            Get
                Return CType(Me(Me.tableUnitOrder.UPFrCharRateColumn),Double)
            End Get
            Set
                Me(Me.tableUnitOrder.UPFrCharRateColumn) = value
            End Set
        End Property
        
        Public Property UPFrCharAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.UPFrCharAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.UPFrCharAmtColumn) = value
            End Set
        End Property
        
        Public Property GSTAmount() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.GSTAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.GSTAmountColumn) = value
            End Set
        End Property
        
        Public Property BaseCommRate() As Double
            Get
                Return CType(Me(Me.tableUnitOrder.BaseCommRateColumn),Double)
            End Get
            Set
                Me(Me.tableUnitOrder.BaseCommRateColumn) = value
            End Set
        End Property
        
        Public Property BaseCommAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.BaseCommAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.BaseCommAmtColumn) = value
            End Set
        End Property
        
        Public Property BankChargesAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.BankChargesAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.BankChargesAmtColumn) = value
            End Set
        End Property
        
        Public Property CpgUpFrAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.CpgUpFrAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.CpgUpFrAmtColumn) = value
            End Set
        End Property
        
        Public Property CpgCommAmt() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.CpgCommAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.CpgCommAmtColumn) = value
            End Set
        End Property
        
        Public Property UpfrontRebate() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.UpfrontRebateColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.UpfrontRebateColumn) = value
            End Set
        End Property
        
        Public Property CommAdj() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.CommAdjColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.CommAdjColumn) = value
            End Set
        End Property
        
        Public Property NetProceed() As Decimal
            Get
                Return CType(Me(Me.tableUnitOrder.NetProceedColumn),Decimal)
            End Get
            Set
                Me(Me.tableUnitOrder.NetProceedColumn) = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableUnitOrder.StatusColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.StatusColumn) = value
            End Set
        End Property
        
        Public Property ThirdPartyRefId() As String
            Get
                Return CType(Me(Me.tableUnitOrder.ThirdPartyRefIdColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.ThirdPartyRefIdColumn) = value
            End Set
        End Property
        
        Public Property EPFTransactionCode() As String
            Get
                Return CType(Me(Me.tableUnitOrder.EPFTransactionCodeColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.EPFTransactionCodeColumn) = value
            End Set
        End Property
        
        Public Property ReleaseControl() As String
            Get
                Return CType(Me(Me.tableUnitOrder.ReleaseControlColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.ReleaseControlColumn) = value
            End Set
        End Property
        
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.tableUnitOrder.RemarksColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.RemarksColumn) = value
            End Set
        End Property
        
        Public Property BreachFlag() As Short
            Get
                Return CType(Me(Me.tableUnitOrder.BreachFlagColumn),Short)
            End Get
            Set
                Me(Me.tableUnitOrder.BreachFlagColumn) = value
            End Set
        End Property
        
        Public Property BreachDesc() As String
            Get
                Return CType(Me(Me.tableUnitOrder.BreachDescColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.BreachDescColumn) = value
            End Set
        End Property
        
        Public Property ApprovalRemarks() As String
            Get
                Return CType(Me(Me.tableUnitOrder.ApprovalRemarksColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.ApprovalRemarksColumn) = value
            End Set
        End Property
        
        Public Property FullRedemption() As Boolean
            Get
                Return CType(Me(Me.tableUnitOrder.FullRedemptionColumn),Boolean)
            End Get
            Set
                Me(Me.tableUnitOrder.FullRedemptionColumn) = value
            End Set
        End Property
        
        Public Property LastCancelBy() As String
            Get
                Return CType(Me(Me.tableUnitOrder.LastCancelByColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.LastCancelByColumn) = value
            End Set
        End Property
        
        Public Property LastCancelDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.LastCancelDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.LastCancelDateColumn) = value
            End Set
        End Property
        
        Public Property LastKeyInBy() As String
            Get
                Return CType(Me(Me.tableUnitOrder.LastKeyInByColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.LastKeyInByColumn) = value
            End Set
        End Property
        
        Public Property LastKeyInDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.LastKeyInDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.LastKeyInDateColumn) = value
            End Set
        End Property
        
        Public Property LastApprovedBy() As String
            Get
                Return CType(Me(Me.tableUnitOrder.LastApprovedByColumn),String)
            End Get
            Set
                Me(Me.tableUnitOrder.LastApprovedByColumn) = value
            End Set
        End Property
        
        Public Property LastApprovedDate() As Date
            Get
                Return CType(Me(Me.tableUnitOrder.LastApprovedDateColumn),Date)
            End Get
            Set
                Me(Me.tableUnitOrder.LastApprovedDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Public Delegate Sub UnitOrderRowChangeEventHandler(ByVal sender As Object, ByVal e As UnitOrderRowChangeEvent)
    
    Public Class UnitOrderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As UnitOrderRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As UnitOrderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As UnitOrderRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class sp_ClientViewRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_ClientView As sp_ClientViewDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_ClientView = CType(Me.Table,sp_ClientViewDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub sp_ClientViewRowChangeEventHandler(ByVal sender As Object, ByVal e As sp_ClientViewRowChangeEvent)
    
    Public Class sp_ClientViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As sp_ClientViewRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As sp_ClientViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As sp_ClientViewRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class spAutoCreateMaturedFundUROrderRow
        Inherits Global.System.Data.DataRow
        
        Private tablespAutoCreateMaturedFundUROrder As spAutoCreateMaturedFundUROrderDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespAutoCreateMaturedFundUROrder = CType(Me.Table,spAutoCreateMaturedFundUROrderDataTable)
        End Sub
        
        Public Property Msg() As String
            Get
                Try 
                    Return CType(Me(Me.tablespAutoCreateMaturedFundUROrder.MsgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Msg' in table 'spAutoCreateMaturedFundUROrder' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespAutoCreateMaturedFundUROrder.MsgColumn) = value
            End Set
        End Property
        
    End Class
    
    Public Delegate Sub spAutoCreateMaturedFundUROrderRowChangeEventHandler(ByVal sender As Object, ByVal e As spAutoCreateMaturedFundUROrderRowChangeEvent)
    
    Public Class spAutoCreateMaturedFundUROrderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As spAutoCreateMaturedFundUROrderRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As spAutoCreateMaturedFundUROrderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As spAutoCreateMaturedFundUROrderRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class pvUnitOrderDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tablepvUnitOrderDetails As pvUnitOrderDetailsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepvUnitOrderDetails = CType(Me.Table,pvUnitOrderDetailsDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub pvUnitOrderDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As pvUnitOrderDetailsRowChangeEvent)
    
    Public Class pvUnitOrderDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As pvUnitOrderDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As pvUnitOrderDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As pvUnitOrderDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class sp_GetApprovalScreenViewRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetApprovalScreenView As sp_GetApprovalScreenViewDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetApprovalScreenView = CType(Me.Table,sp_GetApprovalScreenViewDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub sp_GetApprovalScreenViewRowChangeEventHandler(ByVal sender As Object, ByVal e As sp_GetApprovalScreenViewRowChangeEvent)
    
    Public Class sp_GetApprovalScreenViewRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As sp_GetApprovalScreenViewRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As sp_GetApprovalScreenViewRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As sp_GetApprovalScreenViewRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class PerfFeeEqualisationTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tablePerfFeeEqualisationTrn As PerfFeeEqualisationTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePerfFeeEqualisationTrn = CType(Me.Table,PerfFeeEqualisationTrnDataTable)
        End Sub
        
        Public Property qEventID() As String
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.qEventIDColumn),String)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.qEventIDColumn) = value
            End Set
        End Property
        
        Public Property AccDate() As Date
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.AccDateColumn),Date)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.AccDateColumn) = value
            End Set
        End Property
        
        Public Property Units() As Decimal
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.UnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.UnitsColumn) = value
            End Set
        End Property
        
        Public Property AccountHWM() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.AccountHWMColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.AccountHWMColumn) = value
            End Set
        End Property
        
        Public Property FundHWM() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.FundHWMColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.FundHWMColumn) = value
            End Set
        End Property
        
        Public Property NAVPrice() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.NAVPriceColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.NAVPriceColumn) = value
            End Set
        End Property
        
        Public Property GrossPerfFeePrice() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.GrossPerfFeePriceColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.GrossPerfFeePriceColumn) = value
            End Set
        End Property
        
        Public Property PerfFeePayable() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.PerfFeePayableColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.PerfFeePayableColumn) = value
            End Set
        End Property
        
        Public Property HurdlePrice() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.HurdlePriceColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.HurdlePriceColumn) = value
            End Set
        End Property
        
        Public Property EqualCreditIssue() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.EqualCreditIssueColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.EqualCreditIssueColumn) = value
            End Set
        End Property
        
        Public Property EqualCreditLoss() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.EqualCreditLossColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.EqualCreditLossColumn) = value
            End Set
        End Property
        
        Public Property ContRedemption() As Double
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.ContRedemptionColumn),Double)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.ContRedemptionColumn) = value
            End Set
        End Property
        
        Public Property EqualCreditAmt() As Decimal
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.EqualCreditAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.EqualCreditAmtColumn) = value
            End Set
        End Property
        
        Public Property EqualCreditUnit() As Decimal
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.EqualCreditUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.EqualCreditUnitColumn) = value
            End Set
        End Property
        
        Public Property ContRedeemAmt() As Decimal
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.ContRedeemAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.ContRedeemAmtColumn) = value
            End Set
        End Property
        
        Public Property ContRedeemUnit() As Decimal
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.ContRedeemUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.ContRedeemUnitColumn) = value
            End Set
        End Property
        
        Public Property UploadFlag() As String
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.UploadFlagColumn),String)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.UploadFlagColumn) = value
            End Set
        End Property
        
        Public Property KeyInBy() As String
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.KeyInByColumn),String)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.KeyInByColumn) = value
            End Set
        End Property
        
        Public Property KeyInDate() As Date
            Get
                Return CType(Me(Me.tablePerfFeeEqualisationTrn.KeyInDateColumn),Date)
            End Get
            Set
                Me(Me.tablePerfFeeEqualisationTrn.KeyInDateColumn) = value
            End Set
        End Property
        
    End Class
    
    Public Delegate Sub PerfFeeEqualisationTrnRowChangeEventHandler(ByVal sender As Object, ByVal e As PerfFeeEqualisationTrnRowChangeEvent)
    
    Public Class PerfFeeEqualisationTrnRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PerfFeeEqualisationTrnRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As PerfFeeEqualisationTrnRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As PerfFeeEqualisationTrnRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class spGenPerfFeeEqualisationRow
        Inherits Global.System.Data.DataRow
        
        Private tablespGenPerfFeeEqualisation As spGenPerfFeeEqualisationDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespGenPerfFeeEqualisation = CType(Me.Table,spGenPerfFeeEqualisationDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub spGenPerfFeeEqualisationRowChangeEventHandler(ByVal sender As Object, ByVal e As spGenPerfFeeEqualisationRowChangeEvent)
    
    Public Class spGenPerfFeeEqualisationRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As spGenPerfFeeEqualisationRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As spGenPerfFeeEqualisationRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As spGenPerfFeeEqualisationRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class pvPerfFeeEqualisationTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tablepvPerfFeeEqualisationTrn As pvPerfFeeEqualisationTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepvPerfFeeEqualisationTrn = CType(Me.Table,pvPerfFeeEqualisationTrnDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub pvPerfFeeEqualisationTrnRowChangeEventHandler(ByVal sender As Object, ByVal e As pvPerfFeeEqualisationTrnRowChangeEvent)
    
    Public Class pvPerfFeeEqualisationTrnRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As pvPerfFeeEqualisationTrnRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As pvPerfFeeEqualisationTrnRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As pvPerfFeeEqualisationTrnRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class spUpPerfFeeEqualisationRow
        Inherits Global.System.Data.DataRow
        
        Private tablespUpPerfFeeEqualisation As spUpPerfFeeEqualisationDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespUpPerfFeeEqualisation = CType(Me.Table,spUpPerfFeeEqualisationDataTable)
        End Sub
        
    End Class
    
    Public Delegate Sub spUpPerfFeeEqualisationRowChangeEventHandler(ByVal sender As Object, ByVal e As spUpPerfFeeEqualisationRowChangeEvent)
    
    Public Class spUpPerfFeeEqualisationRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As spUpPerfFeeEqualisationRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As spUpPerfFeeEqualisationRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As spUpPerfFeeEqualisationRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class sp_GetAccHWMRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetAccHWM As sp_GetAccHWMDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetAccHWM = CType(Me.Table,sp_GetAccHWMDataTable)
        End Sub
        
    End Class
    
    Partial Public Class IncomeDistributionEventRow
        Inherits Global.System.Data.DataRow
        
        Private tableIncomeDistributionEvent As IncomeDistributionEventDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIncomeDistributionEvent = CType(Me.Table,IncomeDistributionEventDataTable)
        End Sub
        
        Public Property qEventID() As String
            Get
                Return CType(Me(Me.tableIncomeDistributionEvent.qEventIDColumn),String)
            End Get
            Set
                Me(Me.tableIncomeDistributionEvent.qEventIDColumn) = value
            End Set
        End Property
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableIncomeDistributionEvent.qFundCodeColumn),String)
            End Get
            Set
                Me(Me.tableIncomeDistributionEvent.qFundCodeColumn) = value
            End Set
        End Property
        
        Public Property ReInvestDate() As Date
            Get
                Return CType(Me(Me.tableIncomeDistributionEvent.ReInvestDateColumn),Date)
            End Get
            Set
                Me(Me.tableIncomeDistributionEvent.ReInvestDateColumn) = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableIncomeDistributionEvent.StatusColumn),String)
            End Get
            Set
                Me(Me.tableIncomeDistributionEvent.StatusColumn) = value
            End Set
        End Property
        
        Public Property StatusDesc() As String
            Get
                Return CType(Me(Me.tableIncomeDistributionEvent.StatusDescColumn),String)
            End Get
            Set
                Me(Me.tableIncomeDistributionEvent.StatusDescColumn) = value
            End Set
        End Property
        
    End Class
    
    Public Delegate Sub IncomeDistributionEventRowChangeEventHandler(ByVal sender As Object, ByVal e As IncomeDistributionEventRowChangeEvent)
    
    Public Class IncomeDistributionEventRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As IncomeDistributionEventRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As IncomeDistributionEventRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As IncomeDistributionEventRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class pGetCrCnSumbyValueDateRow
        Inherits Global.System.Data.DataRow
        
        Private tablepGetCrCnSumbyValueDate As pGetCrCnSumbyValueDateDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepGetCrCnSumbyValueDate = CType(Me.Table,pGetCrCnSumbyValueDateDataTable)
        End Sub
        
    End Class
    
End Class
