Option Strict Off
Option Explicit On

Partial Public Class dsAccount
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FundSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundSdfRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnFundName = New Global.System.Data.DataColumn("FundName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundName)
            Me.columnFundCurrency = New Global.System.Data.DataColumn("FundCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundCurrency)
            Me.columnAltFundCode = New Global.System.Data.DataColumn("AltFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltFundCode)
            Me.columnqCompanyID = New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCompanyID)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnMaxUnits = New Global.System.Data.DataColumn("MaxUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxUnits)
            Me.columnqSwitchGroup = New Global.System.Data.DataColumn("qSwitchGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSwitchGroup)
            Me.columnSwitchFlag = New Global.System.Data.DataColumn("SwitchFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwitchFlag)
            Me.columnqFundComCategory = New Global.System.Data.DataColumn("qFundComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundComCategory)
            Me.columnPriceRounding = New Global.System.Data.DataColumn("PriceRounding", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceRounding)
            Me.columnUnitRounding = New Global.System.Data.DataColumn("UnitRounding", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitRounding)
            Me.columnFeederManager = New Global.System.Data.DataColumn("FeederManager", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeederManager)
            Me.columnFeederCom = New Global.System.Data.DataColumn("FeederCom", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeederCom)
            Me.columnFeederTrailerRate = New Global.System.Data.DataColumn("FeederTrailerRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeederTrailerRate)
            Me.columnMngFeeRate = New Global.System.Data.DataColumn("MngFeeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMngFeeRate)
            Me.columnRedeemMethod = New Global.System.Data.DataColumn("RedeemMethod", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemMethod)
            Me.columnqFundClassCode = New Global.System.Data.DataColumn("qFundClassCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundClassCode)
            Me.columnqFundType = New Global.System.Data.DataColumn("qFundType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundType)
            Me.columnqFundStructure = New Global.System.Data.DataColumn("qFundStructure", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundStructure)
            Me.columnFundUniverse = New Global.System.Data.DataColumn("FundUniverse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundUniverse)
            Me.columnIslamicFlag = New Global.System.Data.DataColumn("IslamicFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIslamicFlag)
            Me.columnBenchmark = New Global.System.Data.DataColumn("Benchmark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBenchmark)
            Me.columnFundTenure = New Global.System.Data.DataColumn("FundTenure", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundTenure)
            Me.columnManager = New Global.System.Data.DataColumn("Manager", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManager)
            Me.columnTrustee = New Global.System.Data.DataColumn("Trustee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrustee)
            Me.columnCustodian = New Global.System.Data.DataColumn("Custodian", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustodian)
            Me.columnSubCustodian = New Global.System.Data.DataColumn("SubCustodian", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubCustodian)
            Me.columnqBankAccountCode = New Global.System.Data.DataColumn("qBankAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqBankAccountCode)
            Me.columnSettlementLag = New Global.System.Data.DataColumn("SettlementLag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettlementLag)
            Me.columnLaunchDate = New Global.System.Data.DataColumn("LaunchDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaunchDate)
            Me.columnMinFundSize = New Global.System.Data.DataColumn("MinFundSize", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinFundSize)
            Me.columnMinAccBalance = New Global.System.Data.DataColumn("MinAccBalance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAccBalance)
            Me.columnMinInitInvAmt = New Global.System.Data.DataColumn("MinInitInvAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinInitInvAmt)
            Me.columnMinAddInvAmt = New Global.System.Data.DataColumn("MinAddInvAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAddInvAmt)
            Me.columnInitialOfferPeriod = New Global.System.Data.DataColumn("InitialOfferPeriod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInitialOfferPeriod)
            Me.columnEndofIOP = New Global.System.Data.DataColumn("EndofIOP", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndofIOP)
            Me.columnMaturityDate = New Global.System.Data.DataColumn("MaturityDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaturityDate)
            Me.columnFinancialYearEnd = New Global.System.Data.DataColumn("FinancialYearEnd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialYearEnd)
            Me.columnDistributionPolicy = New Global.System.Data.DataColumn("DistributionPolicy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistributionPolicy)
            Me.columnInvestmentPolicy = New Global.System.Data.DataColumn("InvestmentPolicy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvestmentPolicy)
            Me.columnTrailerFlag = New Global.System.Data.DataColumn("TrailerFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailerFlag)
            Me.columnEPFApproved = New Global.System.Data.DataColumn("EPFApproved", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFApproved)
            Me.columnEPFSchemeFlag = New Global.System.Data.DataColumn("EPFSchemeFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFSchemeFlag)
            Me.columnUpFrontCalcMethod = New Global.System.Data.DataColumn("UpFrontCalcMethod", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpFrontCalcMethod)
            Me.columnFundClearBasis = New Global.System.Data.DataColumn("FundClearBasis", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundClearBasis)
            Me.columnUpfrontInCost = New Global.System.Data.DataColumn("UpfrontInCost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpfrontInCost)
            Me.columnReInvWithCost = New Global.System.Data.DataColumn("ReInvWithCost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReInvWithCost)
            Me.columnFXSource = New Global.System.Data.DataColumn("FXSource", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFXSource)
            Me.columnMaxSettLagType = New Global.System.Data.DataColumn("MaxSettLagType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxSettLagType)
            Me.columnMaxSettLag = New Global.System.Data.DataColumn("MaxSettLag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxSettLag)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnPerfFeeRate = New Global.System.Data.DataColumn("PerfFeeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerfFeeRate)
            Me.columnHurdleRate = New Global.System.Data.DataColumn("HurdleRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHurdleRate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundCode}, true))
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.Unique = true
            Me.columnqFundCode.MaxLength = 15
            Me.columnFundName.AllowDBNull = false
            Me.columnFundName.MaxLength = 250
            Me.columnFundCurrency.AllowDBNull = false
            Me.columnFundCurrency.MaxLength = 3
            Me.columnAltFundCode.AllowDBNull = false
            Me.columnAltFundCode.MaxLength = 15
            Me.columnqCompanyID.AllowDBNull = false
            Me.columnqCompanyID.MaxLength = 5
            Me.columnStartDate.AllowDBNull = false
            Me.columnStatus.AllowDBNull = false
            Me.columnStatus.MaxLength = 1
            Me.columnMaxUnits.AllowDBNull = false
            Me.columnqSwitchGroup.AllowDBNull = false
            Me.columnqSwitchGroup.MaxLength = 15
            Me.columnSwitchFlag.AllowDBNull = false
            Me.columnqFundComCategory.AllowDBNull = false
            Me.columnqFundComCategory.MaxLength = 3
            Me.columnPriceRounding.AllowDBNull = false
            Me.columnUnitRounding.AllowDBNull = false
            Me.columnFeederManager.AllowDBNull = false
            Me.columnFeederManager.MaxLength = 20
            Me.columnFeederCom.AllowDBNull = false
            Me.columnFeederTrailerRate.AllowDBNull = false
            Me.columnMngFeeRate.AllowDBNull = false
            Me.columnRedeemMethod.AllowDBNull = false
            Me.columnqFundClassCode.AllowDBNull = false
            Me.columnqFundClassCode.MaxLength = 5
            Me.columnqFundType.AllowDBNull = false
            Me.columnqFundType.MaxLength = 1
            Me.columnqFundStructure.AllowDBNull = false
            Me.columnqFundStructure.MaxLength = 1
            Me.columnFundUniverse.AllowDBNull = false
            Me.columnFundUniverse.MaxLength = 15
            Me.columnIslamicFlag.AllowDBNull = false
            Me.columnBenchmark.AllowDBNull = false
            Me.columnBenchmark.MaxLength = 10
            Me.columnFundTenure.AllowDBNull = false
            Me.columnManager.AllowDBNull = false
            Me.columnManager.MaxLength = 20
            Me.columnTrustee.AllowDBNull = false
            Me.columnTrustee.MaxLength = 20
            Me.columnCustodian.AllowDBNull = false
            Me.columnCustodian.MaxLength = 20
            Me.columnSubCustodian.AllowDBNull = false
            Me.columnSubCustodian.MaxLength = 20
            Me.columnqBankAccountCode.AllowDBNull = false
            Me.columnqBankAccountCode.MaxLength = 20
            Me.columnSettlementLag.AllowDBNull = false
            Me.columnLaunchDate.AllowDBNull = false
            Me.columnMinFundSize.AllowDBNull = false
            Me.columnMinAccBalance.AllowDBNull = false
            Me.columnMinInitInvAmt.AllowDBNull = false
            Me.columnMinAddInvAmt.AllowDBNull = false
            Me.columnInitialOfferPeriod.AllowDBNull = false
            Me.columnEndofIOP.AllowDBNull = false
            Me.columnMaturityDate.AllowDBNull = false
            Me.columnFinancialYearEnd.AllowDBNull = false
            Me.columnDistributionPolicy.AllowDBNull = false
            Me.columnDistributionPolicy.MaxLength = 50
            Me.columnInvestmentPolicy.AllowDBNull = false
            Me.columnInvestmentPolicy.MaxLength = 50
            Me.columnTrailerFlag.AllowDBNull = false
            Me.columnEPFApproved.AllowDBNull = false
            Me.columnEPFSchemeFlag.AllowDBNull = false
            Me.columnUpFrontCalcMethod.AllowDBNull = false
            Me.columnFundClearBasis.AllowDBNull = false
            Me.columnUpfrontInCost.AllowDBNull = false
            Me.columnReInvWithCost.AllowDBNull = false
            Me.columnFXSource.AllowDBNull = false
            Me.columnMaxSettLagType.AllowDBNull = false
            Me.columnMaxSettLagType.MaxLength = 5
            Me.columnMaxSettLag.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnPerfFeeRate.AllowDBNull = false
            Me.columnHurdleRate.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFundSdfRow() As FundSdfRow
            Return CType(Me.NewRow,FundSdfRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundSdfRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundSdfRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FundSdfRowChangedEvent) Is Nothing) Then
                RaiseEvent FundSdfRowChanged(Me, New FundSdfRowChangeEvent(CType(e.Row,FundSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FundSdfRowChangingEvent) Is Nothing) Then
                RaiseEvent FundSdfRowChanging(Me, New FundSdfRowChangeEvent(CType(e.Row,FundSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FundSdfRowDeletedEvent) Is Nothing) Then
                RaiseEvent FundSdfRowDeleted(Me, New FundSdfRowChangeEvent(CType(e.Row,FundSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FundSdfRowDeletingEvent) Is Nothing) Then
                RaiseEvent FundSdfRowDeleting(Me, New FundSdfRowChangeEvent(CType(e.Row,FundSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFundSdfRow(ByVal row As FundSdfRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAccount = New dsAccount()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FundSdfDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccountSdf_AttachmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountSdf_AttachmentsRow)
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnFileName As Global.System.Data.DataColumn
        
        Private columnUploadType As Global.System.Data.DataColumn
        
        Private columnFileData As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccountSdf_Attachments"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property qAccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAccountCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UploadTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUploadType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FileDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LastKeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LastKeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AccountSdf_AttachmentsRow
            Get
                Return CType(Me.Rows(index),AccountSdf_AttachmentsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccountSdf_AttachmentsRowChanging As AccountSdf_AttachmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccountSdf_AttachmentsRowChanged As AccountSdf_AttachmentsRowChangeEventHandler
        
    End Class
    
End Class
