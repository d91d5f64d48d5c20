Option Strict Off
Option Explicit On

Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PerfFeeEqualisationTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of PerfFeeEqualisationTrnRow)
        
        Private columnqEventID As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Private columnqMasterID As Global.System.Data.DataColumn
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnAccountHWM As Global.System.Data.DataColumn
        
        Private columnFundHWM As Global.System.Data.DataColumn
        
        Private columnNAVPrice As Global.System.Data.DataColumn
        
        Private columnGrossPerfFeePrice As Global.System.Data.DataColumn
        
        Private columnPerfFeeRate As Global.System.Data.DataColumn
        
        Private columnHurdleRate As Global.System.Data.DataColumn
        
        Private columnPerfFeePayable As Global.System.Data.DataColumn
        
        Private columnHurdlePrice As Global.System.Data.DataColumn
        
        Private columnEqualCreditIssue As Global.System.Data.DataColumn
        
        Private columnEqualCreditLoss As Global.System.Data.DataColumn
        
        Private columnContRedemption As Global.System.Data.DataColumn
        
        Private columnTrueValuePerShare As Global.System.Data.DataColumn
        
        Private columnEqualCreditAmt As Global.System.Data.DataColumn
        
        Private columnEqualCreditUnit As Global.System.Data.DataColumn
        
        Private columnContRedeemAmt As Global.System.Data.DataColumn
        
        Private columnContRedeemUnit As Global.System.Data.DataColumn
        
        Private columnRedeemFlag As Global.System.Data.DataColumn
        
        Private columnUploadFlag As Global.System.Data.DataColumn
        
        Private columnKeyInBy As Global.System.Data.DataColumn
        
        Private columnKeyInDate As Global.System.Data.DataColumn
        
        Private columnRedeemTrnID As Global.System.Data.DataColumn
        
        Private columnPerfFeePayableAmt As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PerfFeeEqualisationTrnRowChanging As PerfFeeEqualisationTrnRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PerfFeeEqualisationTrnRowChanged As PerfFeeEqualisationTrnRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PerfFeeEqualisationTrnRowDeleting As PerfFeeEqualisationTrnRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PerfFeeEqualisationTrnRowDeleted As PerfFeeEqualisationTrnRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnqEventID = New Global.System.Data.DataColumn("qEventID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEventID)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnAccDate = New Global.System.Data.DataColumn("AccDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDate)
            Me.columnqMasterID = New Global.System.Data.DataColumn("qMasterID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqMasterID)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnAccountHWM = New Global.System.Data.DataColumn("AccountHWM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountHWM)
            Me.columnFundHWM = New Global.System.Data.DataColumn("FundHWM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundHWM)
            Me.columnNAVPrice = New Global.System.Data.DataColumn("NAVPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAVPrice)
            Me.columnGrossPerfFeePrice = New Global.System.Data.DataColumn("GrossPerfFeePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossPerfFeePrice)
            Me.columnPerfFeeRate = New Global.System.Data.DataColumn("PerfFeeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerfFeeRate)
            Me.columnHurdleRate = New Global.System.Data.DataColumn("HurdleRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHurdleRate)
            Me.columnPerfFeePayable = New Global.System.Data.DataColumn("PerfFeePayable", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerfFeePayable)
            Me.columnHurdlePrice = New Global.System.Data.DataColumn("HurdlePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHurdlePrice)
            Me.columnEqualCreditIssue = New Global.System.Data.DataColumn("EqualCreditIssue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqualCreditIssue)
            Me.columnEqualCreditLoss = New Global.System.Data.DataColumn("EqualCreditLoss", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqualCreditLoss)
            Me.columnContRedemption = New Global.System.Data.DataColumn("ContRedemption", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContRedemption)
            Me.columnTrueValuePerShare = New Global.System.Data.DataColumn("TrueValuePerShare", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrueValuePerShare)
            Me.columnEqualCreditAmt = New Global.System.Data.DataColumn("EqualCreditAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqualCreditAmt)
            Me.columnEqualCreditUnit = New Global.System.Data.DataColumn("EqualCreditUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqualCreditUnit)
            Me.columnContRedeemAmt = New Global.System.Data.DataColumn("ContRedeemAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContRedeemAmt)
            Me.columnContRedeemUnit = New Global.System.Data.DataColumn("ContRedeemUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContRedeemUnit)
            Me.columnRedeemFlag = New Global.System.Data.DataColumn("RedeemFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemFlag)
            Me.columnUploadFlag = New Global.System.Data.DataColumn("UploadFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploadFlag)
            Me.columnKeyInBy = New Global.System.Data.DataColumn("KeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInBy)
            Me.columnKeyInDate = New Global.System.Data.DataColumn("KeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInDate)
            Me.columnRedeemTrnID = New Global.System.Data.DataColumn("RedeemTrnID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemTrnID)
            Me.columnPerfFeePayableAmt = New Global.System.Data.DataColumn("PerfFeePayableAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerfFeePayableAmt)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqEventID}, true))
            Me.columnqEventID.AllowDBNull = false
            Me.columnqEventID.Unique = true
            Me.columnqEventID.MaxLength = 19
            Me.columnValueDate.AllowDBNull = false
            Me.columnAccDate.AllowDBNull = false
            Me.columnqMasterID.AllowDBNull = false
            Me.columnqMasterID.MaxLength = 50
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnUnits.AllowDBNull = false
            Me.columnAccountHWM.AllowDBNull = false
            Me.columnFundHWM.AllowDBNull = false
            Me.columnNAVPrice.AllowDBNull = false
            Me.columnGrossPerfFeePrice.AllowDBNull = false
            Me.columnPerfFeeRate.AllowDBNull = false
            Me.columnHurdleRate.AllowDBNull = false
            Me.columnPerfFeePayable.AllowDBNull = false
            Me.columnHurdlePrice.AllowDBNull = false
            Me.columnEqualCreditIssue.AllowDBNull = false
            Me.columnEqualCreditLoss.AllowDBNull = false
            Me.columnContRedemption.AllowDBNull = false
            Me.columnTrueValuePerShare.AllowDBNull = false
            Me.columnEqualCreditAmt.AllowDBNull = false
            Me.columnEqualCreditUnit.AllowDBNull = false
            Me.columnContRedeemAmt.AllowDBNull = false
            Me.columnContRedeemUnit.AllowDBNull = false
            Me.columnRedeemFlag.AllowDBNull = false
            Me.columnUploadFlag.AllowDBNull = false
            Me.columnUploadFlag.MaxLength = 2
            Me.columnKeyInBy.AllowDBNull = false
            Me.columnKeyInBy.MaxLength = 50
            Me.columnKeyInDate.AllowDBNull = false
            Me.columnRedeemTrnID.AllowDBNull = false
            Me.columnRedeemTrnID.MaxLength = 19
            Me.columnPerfFeePayableAmt.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPerfFeeEqualisationTrnRow() As PerfFeeEqualisationTrnRow
            Return CType(Me.NewRow,PerfFeeEqualisationTrnRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PerfFeeEqualisationTrnRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PerfFeeEqualisationTrnRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PerfFeeEqualisationTrnRowChangedEvent) Is Nothing) Then
                RaiseEvent PerfFeeEqualisationTrnRowChanged(Me, New PerfFeeEqualisationTrnRowChangeEvent(CType(e.Row,PerfFeeEqualisationTrnRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PerfFeeEqualisationTrnRowChangingEvent) Is Nothing) Then
                RaiseEvent PerfFeeEqualisationTrnRowChanging(Me, New PerfFeeEqualisationTrnRowChangeEvent(CType(e.Row,PerfFeeEqualisationTrnRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PerfFeeEqualisationTrnRowDeletedEvent) Is Nothing) Then
                RaiseEvent PerfFeeEqualisationTrnRowDeleted(Me, New PerfFeeEqualisationTrnRowChangeEvent(CType(e.Row,PerfFeeEqualisationTrnRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PerfFeeEqualisationTrnRowDeletingEvent) Is Nothing) Then
                RaiseEvent PerfFeeEqualisationTrnRowDeleting(Me, New PerfFeeEqualisationTrnRowChangeEvent(CType(e.Row,PerfFeeEqualisationTrnRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePerfFeeEqualisationTrnRow(ByVal row As PerfFeeEqualisationTrnRow)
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
            attribute2.FixedValue = "PerfFeeEqualisationTrnDataTable"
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
    Partial Public Class spGenPerfFeeEqualisationDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGenPerfFeeEqualisationRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spGenPerfFeeEqualisation"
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As spGenPerfFeeEqualisationRow
            Get
                Return CType(Me.Rows(index),spGenPerfFeeEqualisationRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event spGenPerfFeeEqualisationRowChanging As spGenPerfFeeEqualisationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event spGenPerfFeeEqualisationRowChanged As spGenPerfFeeEqualisationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event spGenPerfFeeEqualisationRowDeleting As spGenPerfFeeEqualisationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event spGenPerfFeeEqualisationRowDeleted As spGenPerfFeeEqualisationRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddspGenPerfFeeEqualisationRow(ByVal row As spGenPerfFeeEqualisationRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddspGenPerfFeeEqualisationRow() As spGenPerfFeeEqualisationRow
            Dim rowspGenPerfFeeEqualisationRow As spGenPerfFeeEqualisationRow = CType(Me.NewRow,spGenPerfFeeEqualisationRow)
            Dim columnValuesArray() As Object = New Object(-1) {}
            rowspGenPerfFeeEqualisationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspGenPerfFeeEqualisationRow)
            Return rowspGenPerfFeeEqualisationRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spGenPerfFeeEqualisationDataTable = CType(MyBase.Clone,spGenPerfFeeEqualisationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spGenPerfFeeEqualisationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewspGenPerfFeeEqualisationRow() As spGenPerfFeeEqualisationRow
            Return CType(Me.NewRow,spGenPerfFeeEqualisationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spGenPerfFeeEqualisationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spGenPerfFeeEqualisationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spGenPerfFeeEqualisationRowChangedEvent) Is Nothing) Then
                RaiseEvent spGenPerfFeeEqualisationRowChanged(Me, New spGenPerfFeeEqualisationRowChangeEvent(CType(e.Row,spGenPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
