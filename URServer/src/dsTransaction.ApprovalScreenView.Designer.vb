Option Strict Off
Option Explicit On

Partial Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Partial Public Class sp_GetApprovalScreenViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetApprovalScreenViewRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ApprovalRemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApprovalRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SettleReconKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleReconKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PricesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrices
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SalesChargeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesChargeRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FullRedemptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullRedemption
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetApprovalScreenViewRow
            Get
                Return CType(Me.Rows(index),sp_GetApprovalScreenViewRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub Addsp_GetApprovalScreenViewRow(ByVal row As sp_GetApprovalScreenViewRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function Addsp_GetApprovalScreenViewRow(ByVal qTranID As String, ByVal Status As String, ByVal FundFrom As String, ByVal FundTo As String, ByVal AccountFrom As String, ByVal OriFrom As String, ByVal NameFrom As String, ByVal AccountTo As String, ByVal OriTo As String, ByVal NameTo As String, ByVal AgentFrom As String, ByVal AgentTo As String, ByVal qCompanyID As String, ByVal GrossProceed As Double, ByVal Amount As Double, ByVal Charges As Decimal, ByVal BankChargesAmt As Decimal, ByVal TradeDate As Date, ByVal TrnCode As String, ByVal BankAccountNo As String, ByVal BreachFlag As Integer, ByVal BreachDesc As String, ByVal ApprovalRemarks As String, ByVal SettleReconKey As String, ByVal Remarks As String, ByVal Units As Decimal, ByVal Prices As Double, ByVal SalesChargeRate As Double, ByVal FullRedemption As Boolean) As sp_GetApprovalScreenViewRow
            Dim resultsp_GetApprovalScreenViewRow As sp_GetApprovalScreenViewRow = CType(Me.NewRow,sp_GetApprovalScreenViewRow)
            Dim columnValuesArray() As Object = New Object() {qTranID, Status, FundFrom, FundTo, AccountFrom, OriFrom, NameFrom, AccountTo, OriTo, NameTo, AgentFrom, AgentTo, qCompanyID, GrossProceed, Amount, Charges, BankChargesAmt, TradeDate, TrnCode, BankAccountNo, BreachFlag, BreachDesc, ApprovalRemarks, SettleReconKey, Remarks, Units, Prices, SalesChargeRate, FullRedemption}
            resultsp_GetApprovalScreenViewRow.ItemArray = columnValuesArray
            Me.Rows.Add(resultsp_GetApprovalScreenViewRow)
            Return resultsp_GetApprovalScreenViewRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_GetApprovalScreenViewDataTable = CType(MyBase.Clone,sp_GetApprovalScreenViewDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_GetApprovalScreenViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnFundFrom = MyBase.Columns("FundFrom")
            Me.columnFundTo = MyBase.Columns("FundTo")
            Me.columnAccountFrom = MyBase.Columns("AccountFrom")
            Me.columnOriFrom = MyBase.Columns("OriFrom")
            Me.columnNameFrom = MyBase.Columns("NameFrom")
            Me.columnAccountTo = MyBase.Columns("AccountTo")
            Me.columnOriTo = MyBase.Columns("OriTo")
            Me.columnNameTo = MyBase.Columns("NameTo")
            Me.columnAgentFrom = MyBase.Columns("AgentFrom")
            Me.columnAgentTo = MyBase.Columns("AgentTo")
            Me.columnqCompanyID = MyBase.Columns("qCompanyID")
            Me.columnGrossProceed = MyBase.Columns("GrossProceed")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnCharges = MyBase.Columns("Charges")
            Me.columnBankChargesAmt = MyBase.Columns("BankChargesAmt")
            Me.columnTradeDate = MyBase.Columns("TradeDate")
            Me.columnTrnCode = MyBase.Columns("TrnCode")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnBreachFlag = MyBase.Columns("BreachFlag")
            Me.columnBreachDesc = MyBase.Columns("BreachDesc")
            Me.columnApprovalRemarks = MyBase.Columns("ApprovalRemarks")
            Me.columnSettleReconKey = MyBase.Columns("SettleReconKey")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnPrices = MyBase.Columns("Prices")
            Me.columnSalesChargeRate = MyBase.Columns("SalesChargeRate")
            Me.columnFullRedemption = MyBase.Columns("FullRedemption")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnFundFrom = New Global.System.Data.DataColumn("FundFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundFrom)
            Me.columnFundTo = New Global.System.Data.DataColumn("FundTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundTo)
            Me.columnAccountFrom = New Global.System.Data.DataColumn("AccountFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountFrom)
            Me.columnOriFrom = New Global.System.Data.DataColumn("OriFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriFrom)
            Me.columnNameFrom = New Global.System.Data.DataColumn("NameFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameFrom)
            Me.columnAccountTo = New Global.System.Data.DataColumn("AccountTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountTo)
            Me.columnOriTo = New Global.System.Data.DataColumn("OriTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriTo)
            Me.columnNameTo = New Global.System.Data.DataColumn("NameTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNameTo)
            Me.columnAgentFrom = New Global.System.Data.DataColumn("AgentFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentFrom)
            Me.columnAgentTo = New Global.System.Data.DataColumn("AgentTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentTo)
            Me.columnqCompanyID = New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCompanyID)
            Me.columnGrossProceed = New Global.System.Data.DataColumn("GrossProceed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossProceed)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnCharges = New Global.System.Data.DataColumn("Charges", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCharges)
            Me.columnBankChargesAmt = New Global.System.Data.DataColumn("BankChargesAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankChargesAmt)
            Me.columnTradeDate = New Global.System.Data.DataColumn("TradeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTradeDate)
            Me.columnTrnCode = New Global.System.Data.DataColumn("TrnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrnCode)
            Me.columnBankAccountNo = New Global.System.Data.DataColumn("BankAccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo)
            Me.columnBreachFlag = New Global.System.Data.DataColumn("BreachFlag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreachFlag)
            Me.columnBreachDesc = New Global.System.Data.DataColumn("BreachDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreachDesc)
            Me.columnApprovalRemarks = New Global.System.Data.DataColumn("ApprovalRemarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApprovalRemarks)
            Me.columnSettleReconKey = New Global.System.Data.DataColumn("SettleReconKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleReconKey)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnPrices = New Global.System.Data.DataColumn("Prices", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrices)
            Me.columnSalesChargeRate = New Global.System.Data.DataColumn("SalesChargeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesChargeRate)
            Me.columnFullRedemption = New Global.System.Data.DataColumn("FullRedemption", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullRedemption)
            Me.columnqTranID.ReadOnly = true
            Me.columnqTranID.MaxLength = 15
            Me.columnStatus.ReadOnly = true
            Me.columnStatus.MaxLength = 3
            Me.columnFundFrom.ReadOnly = true
            Me.columnFundFrom.MaxLength = 15
            Me.columnFundTo.ReadOnly = true
            Me.columnFundTo.MaxLength = 15
            Me.columnAccountFrom.ReadOnly = true
            Me.columnAccountFrom.MaxLength = 15
            Me.columnOriFrom.ReadOnly = true
            Me.columnOriFrom.MaxLength = 20
            Me.columnNameFrom.ReadOnly = true
            Me.columnNameFrom.MaxLength = 200
            Me.columnAccountTo.ReadOnly = true
            Me.columnAccountTo.MaxLength = 15
            Me.columnOriTo.ReadOnly = true
            Me.columnOriTo.MaxLength = 20
            Me.columnNameTo.ReadOnly = true
            Me.columnNameTo.MaxLength = 200
            Me.columnAgentFrom.ReadOnly = true
            Me.columnAgentFrom.MaxLength = 15
            Me.columnAgentTo.ReadOnly = true
            Me.columnAgentTo.MaxLength = 15
            Me.columnqCompanyID.ReadOnly = true
            Me.columnqCompanyID.MaxLength = 5
            Me.columnGrossProceed.ReadOnly = true
            Me.columnAmount.ReadOnly = true
            Me.columnCharges.ReadOnly = true
            Me.columnBankChargesAmt.ReadOnly = true
            Me.columnTradeDate.ReadOnly = true
            Me.columnTrnCode.ReadOnly = true
            Me.columnTrnCode.MaxLength = 8
            Me.columnBankAccountNo.ReadOnly = true
            Me.columnBankAccountNo.MaxLength = 20
            Me.columnBreachFlag.ReadOnly = true
            Me.columnBreachDesc.ReadOnly = true
            Me.columnBreachDesc.MaxLength = 2147483647
            Me.columnApprovalRemarks.ReadOnly = true
            Me.columnApprovalRemarks.MaxLength = 2147483647
            Me.columnSettleReconKey.ReadOnly = true
            Me.columnSettleReconKey.MaxLength = 50
            Me.columnRemarks.ReadOnly = true
            Me.columnRemarks.MaxLength = 2147483647
            Me.columnUnits.ReadOnly = true
            Me.columnPrices.ReadOnly = true
            Me.columnSalesChargeRate.ReadOnly = true
            Me.columnFullRedemption.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function Newsp_GetApprovalScreenViewRow() As sp_GetApprovalScreenViewRow
            Return CType(Me.NewRow,sp_GetApprovalScreenViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetApprovalScreenViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetApprovalScreenViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent sp_GetApprovalScreenViewRowChanged(Me, New sp_GetApprovalScreenViewRowChangeEvent(CType(e.Row,sp_GetApprovalScreenViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent sp_GetApprovalScreenViewRowChanging(Me, New sp_GetApprovalScreenViewRowChangeEvent(CType(e.Row,sp_GetApprovalScreenViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent sp_GetApprovalScreenViewRowDeleted(Me, New sp_GetApprovalScreenViewRowChangeEvent(CType(e.Row,sp_GetApprovalScreenViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent sp_GetApprovalScreenViewRowDeleting(Me, New sp_GetApprovalScreenViewRowChangeEvent(CType(e.Row,sp_GetApprovalScreenViewRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub Removesp_GetApprovalScreenViewRow(ByVal row As sp_GetApprovalScreenViewRow)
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
            attribute2.FixedValue = "sp_GetApprovalScreenViewDataTable"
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
