' Defines the account table held by the dsAccount data set as a strongly typed DataTable whose
' rows are AccountSdfRow objects keyed by qAccountCode. InitClass creates the columns in a fixed
' order, with their types, non-null rules, length limits and a primary-key constraint. It stores
' each column in a private field that the column properties and row methods share. InitVars
' re-reads those fields by column name, which Clone relies on after copying the schema. New rows
' come from NewRow through NewRowFromBuilder, are filled by position through ItemArray in
' AddAccountSdfRow, and are looked up with FindByqAccountCode. The four row-event overrides pass
' each base notification on as a typed event.
Option Strict On
Option Explicit On


Partial Public Class dsAccount
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccountSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountSdfRow)
        
        ''' <summary>
        ''' Key column: a String of at most 15 characters that may not be DBNull. InitClass makes it
        ''' unique and the primary key, which is what lets FindByqAccountCode search on it.
        ''' </summary>
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sits at ordinal 1, the slot that AddAccountSdfRow fills from the first parent row's
        ''' value at index 0. It is non-null and holds at most 15 characters.
        ''' </summary>
        Private columnqClientCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String at ordinal 2, non-null and at most 15 characters. AddAccountSdfRow sets it
        ''' straight from its own argument rather than from a parent row.
        ''' </summary>
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sits at ordinal 3 and is filled in AddAccountSdfRow from the second parent row's value
        ''' at index 0. It is non-null and holds at most 15 characters.
        ''' </summary>
        Private columnqClientAddressCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Non-null String limited to 8 characters. A longer value is rejected with an exception
        ''' rather than cut short.
        ''' </summary>
        Private columnAccountCAT As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Non-null String of up to 200 characters, the widest limit set on any column in this
        ''' table.
        ''' </summary>
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnOriAccCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This column and the three account-number columns after it are each non-null Strings
        ''' capped at 20 characters.
        ''' </summary>
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnBankAccountNo2 As Global.System.Data.DataColumn
        
        Private columnDistBankAccNo1 As Global.System.Data.DataColumn
        
        Private columnDistBankAccNo2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Non-null String of at most 5 characters.
        ''' </summary>
        Private columnqCompanyID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Date column that cannot be DBNull and has no default value. Every row therefore needs an
        ''' explicit date here, as it does for each other Date column.
        ''' </summary>
        Private columnAccountRegDate As Global.System.Data.DataColumn
        
        Private columnInceptionDate As Global.System.Data.DataColumn
        
        Private columnIndividualInstitutionRank As Global.System.Data.DataColumn
        
        Private columnDistributionChannel As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Non-null Integer. Because Option Strict is on, a caller holding a wider value such as a
        ''' Long must convert it before passing it to AddAccountSdfRow.
        ''' </summary>
        Private columnRegularPaymentMode As Global.System.Data.DataColumn
        
        Private columnRegularPaymentDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Non-null Decimal with no default value, and likewise for the withdrawal amount column
        ''' below.
        ''' </summary>
        Private columnRegularPaymentAmount As Global.System.Data.DataColumn
        
        Private columnRegularWDLDate As Global.System.Data.DataColumn
        
        Private columnRegularWDLAmt As Global.System.Data.DataColumn
        
        Private columnRegularWDL As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Declared as Short, so a value must lie between -32768 and 32767, and AddAccountSdfRow
        ''' takes a Short argument for it.
        ''' </summary>
        Private columnFrequency As Global.System.Data.DataColumn
        
        Private columnSignatoryMethod As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Boolean that, like JointFlag and EPFFlag, may not be DBNull, so each row must state True
        ''' or False explicitly.
        ''' </summary>
        Private columnWholesaleFlag As Global.System.Data.DataColumn
        
        Private columnJointFlag As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Non-null String of at most 2 characters. A three-character value such as "ABC" is
        ''' rejected.
        ''' </summary>
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnDormantAlert As Global.System.Data.DataColumn
        
        Private columnEPFInvestmentCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Stored as a String of up to 15 characters rather than as a number, so sorting or
        ''' comparing on it in this table is textual, not numeric.
        ''' </summary>
        Private columnNetWorthMillion As Global.System.Data.DataColumn
        
        Private columnTimeHorizon As Global.System.Data.DataColumn
        
        Private columnRiskAppetite As Global.System.Data.DataColumn
        
        Private columnCashflow As Global.System.Data.DataColumn
        
        Private columnEPFFlag As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This column and the three after it record who last entered and approved the row, and
        ''' when. The two name columns are non-null Strings of up to 50 characters; the two date
        ''' columns are non-null Dates.
        ''' </summary>
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Exposes the column object so callers can read row values or build filters without
        ''' repeating the name string. It returns whatever InitClass or InitVars last stored in the
        ''' field, and Nothing if neither has run on this instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LastKeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInBy
            End Get
        End Property
        
        ''' <summary>
        ''' Like the other column properties, this only hands back the cached field and does no
        ''' lookup of its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LastKeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LastApprovedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastApprovedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LastApprovedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastApprovedDate
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows. That includes rows marked Deleted until AcceptChanges
        ''' removes them, so the figure can exceed the number of live accounts.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes by position in Rows, not by key. An index outside 0 to Count - 1 throws, and a
        ''' row returned here may be in the Deleted state, whose current values cannot be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AccountSdfRow
            Get
                Return CType(Me.Rows(index),AccountSdfRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging before a change is committed. It carries the row cast to
        ''' AccountSdfRow together with the DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccountSdfRowChanging As AccountSdfRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged after the change has been applied to the row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccountSdfRowChanged As AccountSdfRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting while the row's current values can still be read.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccountSdfRowDeleting As AccountSdfRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted, by which point the row is already in the Deleted state.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AccountSdfRowDeleted As AccountSdfRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row the caller has built, normally obtained from NewAccountSdfRow. The row must
        ''' be detached and belong to this table, and the non-null and primary-key checks run at
        ''' this call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddAccountSdfRow(ByVal row As AccountSdfRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call. It takes the two parent ClientSdfRow objects
        ''' in place of the client code and client address code strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddAccountSdfRow( _
                    ByVal qAccountCode As String,  _
                    ByVal parentClientSdfRowByFK_AccountSdf1_ClientSdf As ClientSdfRow,  _
                    ByVal qAgentCode As String,  _
                    ByVal parentClientSdfRowByFK_AccountSdf1_ClientSdf1 As ClientSdfRow,  _
                    ByVal AccountCAT As String,  _
                    ByVal AccountName As String,  _
                    ByVal OriAccCode As String,  _
                    ByVal BankAccountNo As String,  _
                    ByVal BankAccountNo2 As String,  _
                    ByVal DistBankAccNo1 As String,  _
                    ByVal DistBankAccNo2 As String,  _
                    ByVal qCompanyID As String,  _
                    ByVal AccountRegDate As Date,  _
                    ByVal InceptionDate As Date,  _
                    ByVal IndividualInstitutionRank As String,  _
                    ByVal DistributionChannel As String,  _
                    ByVal RegularPaymentMode As Integer,  _
                    ByVal RegularPaymentDate As Date,  _
                    ByVal RegularPaymentAmount As Decimal,  _
                    ByVal RegularWDLDate As Date,  _
                    ByVal RegularWDLAmt As Decimal,  _
                    ByVal RegularWDL As Integer,  _
                    ByVal Frequency As Short,  _
                    ByVal SignatoryMethod As String,  _
                    ByVal WholesaleFlag As Boolean,  _
                    ByVal JointFlag As Boolean,  _
                    ByVal Status As String,  _
                    ByVal DormantAlert As String,  _
                    ByVal EPFInvestmentCode As String,  _
                    ByVal NetWorthMillion As String,  _
                    ByVal TimeHorizon As String,  _
                    ByVal RiskAppetite As String,  _
                    ByVal Cashflow As String,  _
                    ByVal EPFFlag As Boolean,  _
                    ByVal LastKeyInBy As String,  _
                    ByVal LastKeyInDate As Date,  _
                    ByVal LastApprovedBy As String,  _
                    ByVal LastApprovedDate As Date) As AccountSdfRow
            ' NewRow creates rows through NewRowFromBuilder, so the cast to AccountSdfRow succeeds
            ' for this table.
            Dim rowAccountSdfRow As AccountSdfRow = CType(Me.NewRow,AccountSdfRow)
            ' Values are listed in the exact column order that InitClass creates, because
            ' ItemArray assigns by position. A column inserted there without a matching change
            ' here shifts every later value into the wrong column, or fails the length or type
            ' checks. Slots 1 and 3, qClientCode and qClientAddressCode, start as Nothing and are
            ' filled from the parent rows below.
            Dim columnValuesArray() As Object = New Object() {qAccountCode, Nothing, qAgentCode, Nothing, AccountCAT, AccountName, OriAccCode, BankAccountNo, BankAccountNo2, DistBankAccNo1, DistBankAccNo2, qCompanyID, AccountRegDate, InceptionDate, IndividualInstitutionRank, DistributionChannel, RegularPaymentMode, RegularPaymentDate, RegularPaymentAmount, RegularWDLDate, RegularWDLAmt, RegularWDL, Frequency, SignatoryMethod, WholesaleFlag, JointFlag, Status, DormantAlert, EPFInvestmentCode, NetWorthMillion, TimeHorizon, RiskAppetite, Cashflow, EPFFlag, LastKeyInBy, LastKeyInDate, LastApprovedBy, LastApprovedDate}
            ' For example, if this parent row's value at index 0 is "C001", slot 1 becomes "C001",
            ' and the new row's qClientCode matches that parent.
            If (Not (parentClientSdfRowByFK_AccountSdf1_ClientSdf) Is Nothing) Then
                columnValuesArray(1) = parentClientSdfRowByFK_AccountSdf1_ClientSdf(0)
            End If
            ' The second parent row supplies slot 3, qClientAddressCode, in the same way, again
            ' from its value at index 0.
            If (Not (parentClientSdfRowByFK_AccountSdf1_ClientSdf1) Is Nothing) Then
                columnValuesArray(3) = parentClientSdfRowByFK_AccountSdf1_ClientSdf1(0)
            End If
            ' A slot left as Nothing gives that column no value. Because qClientCode and
            ' qClientAddressCode forbid DBNull, passing Nothing for either parent makes the add
            ' fail. A value longer than its column's MaxLength, such as a 16-character
            ' qAccountCode, is rejected with an exception rather than truncated.
            rowAccountSdfRow.ItemArray = columnValuesArray
            ' Rows.Add enforces the primary key, so a second row with an existing qAccountCode
            ' throws a ConstraintException and is not added.
            Me.Rows.Add(rowAccountSdfRow)
            ' The returned row is now attached to the table, so later edits made through it raise
            ' the typed row events.
            Return rowAccountSdfRow
        End Function
        
        ''' <summary>
        ''' Searches the primary-key index that the constraint in InitClass sets up. It returns
        ''' Nothing when no row has that code, and string matching follows the table's CaseSensitive
        ''' setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByqAccountCode(ByVal qAccountCode As String) As AccountSdfRow
            Return CType(Me.Rows.Find(New Object() {qAccountCode}),AccountSdfRow)
        End Function
        
        ''' <summary>
        ''' Copies the table's schema and constraints, not its rows, into a new instance obtained
        ''' through CreateInstance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountSdfDataTable = CType(MyBase.Clone,AccountSdfDataTable)
            ' The clone has its own column objects, so InitVars rebinds the typed fields to them
            ' by name. This keeps the clone's column properties pointing at the clone's own
            ' columns rather than at this table's.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base DataTable operations such as Clone produce a table of this type instead of a
        ''' plain DataTable, which is what makes the cast in Clone valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountSdfDataTable()
        End Function
        
        ''' <summary>
        ''' Looks each column up by name, so every name here must match the one given in InitClass.
        ''' A name that is not found leaves its field as Nothing, and the matching column property
        ''' then returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqClientCode = MyBase.Columns("qClientCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqClientAddressCode = MyBase.Columns("qClientAddressCode")
            Me.columnAccountCAT = MyBase.Columns("AccountCAT")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnOriAccCode = MyBase.Columns("OriAccCode")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnBankAccountNo2 = MyBase.Columns("BankAccountNo2")
            Me.columnDistBankAccNo1 = MyBase.Columns("DistBankAccNo1")
            Me.columnDistBankAccNo2 = MyBase.Columns("DistBankAccNo2")
            Me.columnqCompanyID = MyBase.Columns("qCompanyID")
            Me.columnAccountRegDate = MyBase.Columns("AccountRegDate")
            Me.columnInceptionDate = MyBase.Columns("InceptionDate")
            Me.columnIndividualInstitutionRank = MyBase.Columns("IndividualInstitutionRank")
            Me.columnDistributionChannel = MyBase.Columns("DistributionChannel")
            Me.columnRegularPaymentMode = MyBase.Columns("RegularPaymentMode")
            Me.columnRegularPaymentDate = MyBase.Columns("RegularPaymentDate")
            Me.columnRegularPaymentAmount = MyBase.Columns("RegularPaymentAmount")
            Me.columnRegularWDLDate = MyBase.Columns("RegularWDLDate")
            Me.columnRegularWDLAmt = MyBase.Columns("RegularWDLAmt")
            Me.columnRegularWDL = MyBase.Columns("RegularWDL")
            Me.columnFrequency = MyBase.Columns("Frequency")
            Me.columnSignatoryMethod = MyBase.Columns("SignatoryMethod")
            Me.columnWholesaleFlag = MyBase.Columns("WholesaleFlag")
            Me.columnJointFlag = MyBase.Columns("JointFlag")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnDormantAlert = MyBase.Columns("DormantAlert")
            Me.columnEPFInvestmentCode = MyBase.Columns("EPFInvestmentCode")
            Me.columnNetWorthMillion = MyBase.Columns("NetWorthMillion")
            Me.columnTimeHorizon = MyBase.Columns("TimeHorizon")
            Me.columnRiskAppetite = MyBase.Columns("RiskAppetite")
            Me.columnCashflow = MyBase.Columns("Cashflow")
            Me.columnEPFFlag = MyBase.Columns("EPFFlag")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
        End Sub
        
        ''' <summary>
        ''' Creates every column in the order that AddAccountSdfRow's value array depends on, then
        ''' applies the key constraint and the per-column rules.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' Each column is passed Nothing as its expression, so it holds stored data rather than
            ' a computed value. MappingType.Element writes it as a child element when the table is
            ' serialized to XML.
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqClientCode = New Global.System.Data.DataColumn("qClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqClientCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqClientAddressCode = New Global.System.Data.DataColumn("qClientAddressCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqClientAddressCode)
            Me.columnAccountCAT = New Global.System.Data.DataColumn("AccountCAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountCAT)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnOriAccCode = New Global.System.Data.DataColumn("OriAccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriAccCode)
            Me.columnBankAccountNo = New Global.System.Data.DataColumn("BankAccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo)
            Me.columnBankAccountNo2 = New Global.System.Data.DataColumn("BankAccountNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo2)
            Me.columnDistBankAccNo1 = New Global.System.Data.DataColumn("DistBankAccNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistBankAccNo1)
            Me.columnDistBankAccNo2 = New Global.System.Data.DataColumn("DistBankAccNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistBankAccNo2)
            Me.columnqCompanyID = New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCompanyID)
            ' The first Date column; from here the types vary, and each value passed in must match
            ' its column's declared type.
            Me.columnAccountRegDate = New Global.System.Data.DataColumn("AccountRegDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountRegDate)
            Me.columnInceptionDate = New Global.System.Data.DataColumn("InceptionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInceptionDate)
            Me.columnIndividualInstitutionRank = New Global.System.Data.DataColumn("IndividualInstitutionRank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndividualInstitutionRank)
            Me.columnDistributionChannel = New Global.System.Data.DataColumn("DistributionChannel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistributionChannel)
            Me.columnRegularPaymentMode = New Global.System.Data.DataColumn("RegularPaymentMode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularPaymentMode)
            Me.columnRegularPaymentDate = New Global.System.Data.DataColumn("RegularPaymentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularPaymentDate)
            Me.columnRegularPaymentAmount = New Global.System.Data.DataColumn("RegularPaymentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularPaymentAmount)
            Me.columnRegularWDLDate = New Global.System.Data.DataColumn("RegularWDLDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularWDLDate)
            Me.columnRegularWDLAmt = New Global.System.Data.DataColumn("RegularWDLAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularWDLAmt)
            Me.columnRegularWDL = New Global.System.Data.DataColumn("RegularWDL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegularWDL)
            Me.columnFrequency = New Global.System.Data.DataColumn("Frequency", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrequency)
            Me.columnSignatoryMethod = New Global.System.Data.DataColumn("SignatoryMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignatoryMethod)
            Me.columnWholesaleFlag = New Global.System.Data.DataColumn("WholesaleFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWholesaleFlag)
            Me.columnJointFlag = New Global.System.Data.DataColumn("JointFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJointFlag)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnDormantAlert = New Global.System.Data.DataColumn("DormantAlert", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDormantAlert)
            Me.columnEPFInvestmentCode = New Global.System.Data.DataColumn("EPFInvestmentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFInvestmentCode)
            Me.columnNetWorthMillion = New Global.System.Data.DataColumn("NetWorthMillion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetWorthMillion)
            Me.columnTimeHorizon = New Global.System.Data.DataColumn("TimeHorizon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeHorizon)
            Me.columnRiskAppetite = New Global.System.Data.DataColumn("RiskAppetite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRiskAppetite)
            Me.columnCashflow = New Global.System.Data.DataColumn("Cashflow", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashflow)
            Me.columnEPFFlag = New Global.System.Data.DataColumn("EPFFlag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFFlag)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastApprovedBy = New Global.System.Data.DataColumn("LastApprovedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedBy)
            Me.columnLastApprovedDate = New Global.System.Data.DataColumn("LastApprovedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedDate)
            ' The final True makes this unique constraint the table's primary key. Rows.Find in
            ' FindByqAccountCode requires that key and throws without one.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAccountCode}, true))
            ' From here on, each column is made non-nullable and each String column is given a
            ' length cap. No column gets a default value, so a row can be added only once every
            ' column has been set.
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.Unique = true
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqClientCode.AllowDBNull = false
            Me.columnqClientCode.MaxLength = 15
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqClientAddressCode.AllowDBNull = false
            Me.columnqClientAddressCode.MaxLength = 15
            Me.columnAccountCAT.AllowDBNull = false
            Me.columnAccountCAT.MaxLength = 8
            Me.columnAccountName.AllowDBNull = false
            Me.columnAccountName.MaxLength = 200
            Me.columnOriAccCode.AllowDBNull = false
            Me.columnOriAccCode.MaxLength = 20
            Me.columnBankAccountNo.AllowDBNull = false
            Me.columnBankAccountNo.MaxLength = 20
            Me.columnBankAccountNo2.AllowDBNull = false
            Me.columnBankAccountNo2.MaxLength = 20
            Me.columnDistBankAccNo1.AllowDBNull = false
            Me.columnDistBankAccNo1.MaxLength = 20
            Me.columnDistBankAccNo2.AllowDBNull = false
            Me.columnDistBankAccNo2.MaxLength = 20
            Me.columnqCompanyID.AllowDBNull = false
            Me.columnqCompanyID.MaxLength = 5
            Me.columnAccountRegDate.AllowDBNull = false
            Me.columnInceptionDate.AllowDBNull = false
            Me.columnIndividualInstitutionRank.AllowDBNull = false
            Me.columnIndividualInstitutionRank.MaxLength = 25
            Me.columnDistributionChannel.AllowDBNull = false
            Me.columnDistributionChannel.MaxLength = 25
            Me.columnRegularPaymentMode.AllowDBNull = false
            Me.columnRegularPaymentDate.AllowDBNull = false
            Me.columnRegularPaymentAmount.AllowDBNull = false
            Me.columnRegularWDLDate.AllowDBNull = false
            Me.columnRegularWDLAmt.AllowDBNull = false
            Me.columnRegularWDL.AllowDBNull = false
            Me.columnFrequency.AllowDBNull = false
            Me.columnSignatoryMethod.AllowDBNull = false
            Me.columnSignatoryMethod.MaxLength = 25
            Me.columnWholesaleFlag.AllowDBNull = false
            Me.columnJointFlag.AllowDBNull = false
            Me.columnStatus.AllowDBNull = false
            ' Status and DormantAlert allow only two characters each, the tightest limits in the
            ' table.
            Me.columnStatus.MaxLength = 2
            Me.columnDormantAlert.AllowDBNull = false
            Me.columnDormantAlert.MaxLength = 2
            Me.columnEPFInvestmentCode.AllowDBNull = false
            Me.columnEPFInvestmentCode.MaxLength = 15
            Me.columnNetWorthMillion.AllowDBNull = false
            Me.columnNetWorthMillion.MaxLength = 15
            Me.columnTimeHorizon.AllowDBNull = false
            Me.columnTimeHorizon.MaxLength = 30
            Me.columnRiskAppetite.AllowDBNull = false
            Me.columnRiskAppetite.MaxLength = 15
            Me.columnCashflow.AllowDBNull = false
            Me.columnCashflow.MaxLength = 25
            Me.columnEPFFlag.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnLastApprovedBy.AllowDBNull = false
            Me.columnLastApprovedBy.MaxLength = 50
            Me.columnLastApprovedDate.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that has the table's schema but is not yet in Rows. The non-null
        ''' and key rules are checked only when the row is passed to AddAccountSdfRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAccountSdfRow() As AccountSdfRow
            Return CType(Me.NewRow,AccountSdfRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this whenever it creates a row, including through NewRow, so every row
        ''' in this table is an AccountSdfRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccountSdfRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row type to use when it creates arrays of rows, so those
        ''' arrays hold AccountSdfRow elements.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccountSdfRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so untyped RowChanged handlers run before the typed
            ' event.
            MyBase.OnRowChanged(e)
            ' Checking the event's backing field skips building the event arguments when no
            ' handler is attached.
            If (Not (Me.AccountSdfRowChangedEvent) Is Nothing) Then
                ' e.Action tells handlers whether the row was added, changed, committed or rolled
                ' back.
                RaiseEvent AccountSdfRowChanged(Me, New AccountSdfRowChangeEvent(CType(e.Row,AccountSdfRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the change is applied, so a handler that throws here stops that change from
        ''' taking effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccountSdfRowChangingEvent) Is Nothing) Then
                RaiseEvent AccountSdfRowChanging(Me, New AccountSdfRowChangeEvent(CType(e.Row,AccountSdfRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' After deletion the row is in the Deleted state, so handlers of the typed event cannot
        ''' read its current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccountSdfRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccountSdfRowDeleted(Me, New AccountSdfRowChangeEvent(CType(e.Row,AccountSdfRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires while the row is still readable, which makes it the place to inspect the values
        ''' about to be deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccountSdfRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccountSdfRowDeleting(Me, New AccountSdfRowChangeEvent(CType(e.Row,AccountSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAccountSdfRow(ByVal row As AccountSdfRow)
            ' Rows.Remove takes the row out of the table entirely instead of marking it Deleted,
            ' so no pending delete remains to be written back to a database. Calling Delete on the
            ' row marks it instead.
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
