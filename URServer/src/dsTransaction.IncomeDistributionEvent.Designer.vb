Option Strict Off
Option Explicit On

Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IncomeDistributionEventDataTable
        Inherits Global.System.Data.TypedTableBase(Of IncomeDistributionEventRow)
        
        Private columnqEventID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDistType As Global.System.Data.DataColumn
        
        Private columnDistNo As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnEntitlementDate As Global.System.Data.DataColumn
        
        Private columnExDate As Global.System.Data.DataColumn
        
        Private columnPaymentDate As Global.System.Data.DataColumn
        
        Private columnReInvestDate As Global.System.Data.DataColumn
        
        Private columnGrossDistPerUnit As Global.System.Data.DataColumn
        
        Private columnDistributionPerUnit As Global.System.Data.DataColumn
        
        Private columnTotalUnits As Global.System.Data.DataColumn
        
        Private columnTaxRate As Global.System.Data.DataColumn
        
        Private columnReinvestAmt As Global.System.Data.DataColumn
        
        Private columnDividendEqualization As Global.System.Data.DataColumn
        
        Private columnTotalDistribution As Global.System.Data.DataColumn
        
        Private columnTaxableIncome As Global.System.Data.DataColumn
        
        Private columnLocalTaxation As Global.System.Data.DataColumn
        
        Private columnForeignTaxation As Global.System.Data.DataColumn
        
        Private columnNonAllowableExp As Global.System.Data.DataColumn
        
        Private columnNonTaxableInc As Global.System.Data.DataColumn
        
        Private columnNetDistAmount As Global.System.Data.DataColumn
        
        Private columnNewUnitPrice As Global.System.Data.DataColumn
        
        Private columnNAVBeforeDistribution As Global.System.Data.DataColumn
        
        Private columnWTHTaxRate As Global.System.Data.DataColumn
        
        Private columnWTHTaxAmt As Global.System.Data.DataColumn
        
        Private columnReinvestUnit As Global.System.Data.DataColumn
        
        Private columnWTHTaxUnit As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnStatusDesc As Global.System.Data.DataColumn
        
        Private columnLastExecRecCount As Global.System.Data.DataColumn
        
        Private columnTotalRecords As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event IncomeDistributionEventRowChanging As IncomeDistributionEventRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event IncomeDistributionEventRowChanged As IncomeDistributionEventRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event IncomeDistributionEventRowDeleting As IncomeDistributionEventRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event IncomeDistributionEventRowDeleted As IncomeDistributionEventRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddIncomeDistributionEventRow(ByVal row As IncomeDistributionEventRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddIncomeDistributionEventRow( _
                    ByVal qEventID As String,  _
                    ByVal Description As String,  _
                    ByVal DistType As String,  _
                    ByVal DistNo As Integer,  _
                    ByVal qFundCode As String,  _
                    ByVal EntitlementDate As Date,  _
                    ByVal ExDate As Date,  _
                    ByVal PaymentDate As Date,  _
                    ByVal ReInvestDate As Date,  _
                    ByVal GrossDistPerUnit As Double,  _
                    ByVal DistributionPerUnit As Double,  _
                    ByVal TotalUnits As Decimal,  _
                    ByVal TaxRate As Double,  _
                    ByVal ReinvestAmt As Decimal,  _
                    ByVal DividendEqualization As Decimal,  _
                    ByVal TotalDistribution As Decimal,  _
                    ByVal TaxableIncome As Decimal,  _
                    ByVal LocalTaxation As Decimal,  _
                    ByVal ForeignTaxation As Decimal,  _
                    ByVal NonAllowableExp As Decimal,  _
                    ByVal NonTaxableInc As Decimal,  _
                    ByVal NetDistAmount As Decimal,  _
                    ByVal NewUnitPrice As Double,  _
                    ByVal NAVBeforeDistribution As Double,  _
                    ByVal WTHTaxRate As Double,  _
                    ByVal WTHTaxAmt As Decimal,  _
                    ByVal ReinvestUnit As Decimal,  _
                    ByVal WTHTaxUnit As Decimal,  _
                    ByVal Status As String,  _
                    ByVal StatusDesc As String,  _
                    ByVal LastExecRecCount As Decimal,  _
                    ByVal TotalRecords As Decimal,  _
                    ByVal LastKeyInBy As String,  _
                    ByVal LastKeyInDate As Date,  _
                    ByVal LastApprovedBy As String,  _
                    ByVal LastApprovedDate As Date) As IncomeDistributionEventRow
            Dim rowIncomeDistributionEventRow As IncomeDistributionEventRow = CType(Me.NewRow,IncomeDistributionEventRow)
            Dim columnValuesArray() As Object = New Object() {qEventID, Description, DistType, DistNo, qFundCode, EntitlementDate, ExDate, PaymentDate, ReInvestDate, GrossDistPerUnit, DistributionPerUnit, TotalUnits, TaxRate, ReinvestAmt, DividendEqualization, TotalDistribution, TaxableIncome, LocalTaxation, ForeignTaxation, NonAllowableExp, NonTaxableInc, NetDistAmount, NewUnitPrice, NAVBeforeDistribution, WTHTaxRate, WTHTaxAmt, ReinvestUnit, WTHTaxUnit, Status, StatusDesc, LastExecRecCount, TotalRecords, LastKeyInBy, LastKeyInDate, LastApprovedBy, LastApprovedDate}
            rowIncomeDistributionEventRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIncomeDistributionEventRow)
            Return rowIncomeDistributionEventRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByqEventID(ByVal qEventID As String) As IncomeDistributionEventRow
            Return CType(Me.Rows.Find(New Object() {qEventID}),IncomeDistributionEventRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IncomeDistributionEventDataTable = CType(MyBase.Clone,IncomeDistributionEventDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IncomeDistributionEventDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnqEventID = MyBase.Columns("qEventID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDistType = MyBase.Columns("DistType")
            Me.columnDistNo = MyBase.Columns("DistNo")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnEntitlementDate = MyBase.Columns("EntitlementDate")
            Me.columnExDate = MyBase.Columns("ExDate")
            Me.columnPaymentDate = MyBase.Columns("PaymentDate")
            Me.columnReInvestDate = MyBase.Columns("ReInvestDate")
            Me.columnGrossDistPerUnit = MyBase.Columns("GrossDistPerUnit")
            Me.columnDistributionPerUnit = MyBase.Columns("DistributionPerUnit")
            Me.columnTotalUnits = MyBase.Columns("TotalUnits")
            Me.columnTaxRate = MyBase.Columns("TaxRate")
            Me.columnReinvestAmt = MyBase.Columns("ReinvestAmt")
            Me.columnDividendEqualization = MyBase.Columns("DividendEqualization")
            Me.columnTotalDistribution = MyBase.Columns("TotalDistribution")
            Me.columnTaxableIncome = MyBase.Columns("TaxableIncome")
            Me.columnLocalTaxation = MyBase.Columns("LocalTaxation")
            Me.columnForeignTaxation = MyBase.Columns("ForeignTaxation")
            Me.columnNonAllowableExp = MyBase.Columns("NonAllowableExp")
            Me.columnNonTaxableInc = MyBase.Columns("NonTaxableInc")
            Me.columnNetDistAmount = MyBase.Columns("NetDistAmount")
            Me.columnNewUnitPrice = MyBase.Columns("NewUnitPrice")
            Me.columnNAVBeforeDistribution = MyBase.Columns("NAVBeforeDistribution")
            Me.columnWTHTaxRate = MyBase.Columns("WTHTaxRate")
            Me.columnWTHTaxAmt = MyBase.Columns("WTHTaxAmt")
            Me.columnReinvestUnit = MyBase.Columns("ReinvestUnit")
            Me.columnWTHTaxUnit = MyBase.Columns("WTHTaxUnit")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnStatusDesc = MyBase.Columns("StatusDesc")
            Me.columnLastExecRecCount = MyBase.Columns("LastExecRecCount")
            Me.columnTotalRecords = MyBase.Columns("TotalRecords")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnqEventID = New Global.System.Data.DataColumn("qEventID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEventID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnDistType = New Global.System.Data.DataColumn("DistType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistType)
            Me.columnDistNo = New Global.System.Data.DataColumn("DistNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistNo)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnEntitlementDate = New Global.System.Data.DataColumn("EntitlementDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntitlementDate)
            Me.columnExDate = New Global.System.Data.DataColumn("ExDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExDate)
            Me.columnPaymentDate = New Global.System.Data.DataColumn("PaymentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDate)
            Me.columnReInvestDate = New Global.System.Data.DataColumn("ReInvestDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReInvestDate)
            Me.columnGrossDistPerUnit = New Global.System.Data.DataColumn("GrossDistPerUnit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossDistPerUnit)
            Me.columnDistributionPerUnit = New Global.System.Data.DataColumn("DistributionPerUnit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistributionPerUnit)
            Me.columnTotalUnits = New Global.System.Data.DataColumn("TotalUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalUnits)
            Me.columnTaxRate = New Global.System.Data.DataColumn("TaxRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxRate)
            Me.columnReinvestAmt = New Global.System.Data.DataColumn("ReinvestAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReinvestAmt)
            Me.columnDividendEqualization = New Global.System.Data.DataColumn("DividendEqualization", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDividendEqualization)
            Me.columnTotalDistribution = New Global.System.Data.DataColumn("TotalDistribution", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDistribution)
            Me.columnTaxableIncome = New Global.System.Data.DataColumn("TaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxableIncome)
            Me.columnLocalTaxation = New Global.System.Data.DataColumn("LocalTaxation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalTaxation)
            Me.columnForeignTaxation = New Global.System.Data.DataColumn("ForeignTaxation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeignTaxation)
            Me.columnNonAllowableExp = New Global.System.Data.DataColumn("NonAllowableExp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonAllowableExp)
            Me.columnNonTaxableInc = New Global.System.Data.DataColumn("NonTaxableInc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonTaxableInc)
            Me.columnNetDistAmount = New Global.System.Data.DataColumn("NetDistAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetDistAmount)
            Me.columnNewUnitPrice = New Global.System.Data.DataColumn("NewUnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewUnitPrice)
            Me.columnNAVBeforeDistribution = New Global.System.Data.DataColumn("NAVBeforeDistribution", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAVBeforeDistribution)
            Me.columnWTHTaxRate = New Global.System.Data.DataColumn("WTHTaxRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWTHTaxRate)
            Me.columnWTHTaxAmt = New Global.System.Data.DataColumn("WTHTaxAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWTHTaxAmt)
            Me.columnReinvestUnit = New Global.System.Data.DataColumn("ReinvestUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReinvestUnit)
            Me.columnWTHTaxUnit = New Global.System.Data.DataColumn("WTHTaxUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWTHTaxUnit)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnStatusDesc = New Global.System.Data.DataColumn("StatusDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusDesc)
            Me.columnLastExecRecCount = New Global.System.Data.DataColumn("LastExecRecCount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastExecRecCount)
            Me.columnTotalRecords = New Global.System.Data.DataColumn("TotalRecords", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalRecords)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastApprovedBy = New Global.System.Data.DataColumn("LastApprovedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedBy)
            Me.columnLastApprovedDate = New Global.System.Data.DataColumn("LastApprovedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqEventID}, true))
            Me.columnqEventID.AllowDBNull = false
            Me.columnqEventID.Unique = true
            Me.columnqEventID.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnDistType.AllowDBNull = false
            Me.columnDistType.MaxLength = 50
            Me.columnDistNo.AllowDBNull = false
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnEntitlementDate.AllowDBNull = false
            Me.columnExDate.AllowDBNull = false
            Me.columnPaymentDate.AllowDBNull = false
            Me.columnReInvestDate.AllowDBNull = false
            Me.columnGrossDistPerUnit.AllowDBNull = false
            Me.columnDistributionPerUnit.AllowDBNull = false
            Me.columnTotalUnits.AllowDBNull = false
            Me.columnTaxRate.AllowDBNull = false
            Me.columnReinvestAmt.AllowDBNull = false
            Me.columnDividendEqualization.AllowDBNull = false
            Me.columnTotalDistribution.AllowDBNull = false
            Me.columnTaxableIncome.AllowDBNull = false
            Me.columnLocalTaxation.AllowDBNull = false
            Me.columnForeignTaxation.AllowDBNull = false
            Me.columnNonAllowableExp.AllowDBNull = false
            Me.columnNonTaxableInc.AllowDBNull = false
            Me.columnNetDistAmount.AllowDBNull = false
            Me.columnNewUnitPrice.AllowDBNull = false
            Me.columnNAVBeforeDistribution.AllowDBNull = false
            Me.columnWTHTaxRate.AllowDBNull = false
            Me.columnWTHTaxAmt.AllowDBNull = false
            Me.columnReinvestUnit.AllowDBNull = false
            Me.columnWTHTaxUnit.AllowDBNull = false
            Me.columnStatus.AllowDBNull = false
            Me.columnStatus.MaxLength = 5
            Me.columnStatusDesc.AllowDBNull = false
            Me.columnStatusDesc.MaxLength = 100
            Me.columnLastExecRecCount.AllowDBNull = false
            Me.columnTotalRecords.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnLastApprovedBy.AllowDBNull = false
            Me.columnLastApprovedBy.MaxLength = 50
            Me.columnLastApprovedDate.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewIncomeDistributionEventRow() As IncomeDistributionEventRow
            Return CType(Me.NewRow,IncomeDistributionEventRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IncomeDistributionEventRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IncomeDistributionEventRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IncomeDistributionEventRowChangedEvent) Is Nothing) Then
                RaiseEvent IncomeDistributionEventRowChanged(Me, New IncomeDistributionEventRowChangeEvent(CType(e.Row,IncomeDistributionEventRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IncomeDistributionEventRowChangingEvent) Is Nothing) Then
                RaiseEvent IncomeDistributionEventRowChanging(Me, New IncomeDistributionEventRowChangeEvent(CType(e.Row,IncomeDistributionEventRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IncomeDistributionEventRowDeletedEvent) Is Nothing) Then
                RaiseEvent IncomeDistributionEventRowDeleted(Me, New IncomeDistributionEventRowChangeEvent(CType(e.Row,IncomeDistributionEventRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IncomeDistributionEventRowDeletingEvent) Is Nothing) Then
                RaiseEvent IncomeDistributionEventRowDeleting(Me, New IncomeDistributionEventRowChangeEvent(CType(e.Row,IncomeDistributionEventRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveIncomeDistributionEventRow(ByVal row As IncomeDistributionEventRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTransaction = New dsTransaction()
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
            attribute2.FixedValue = "IncomeDistributionEventDataTable"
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
    
End Class
