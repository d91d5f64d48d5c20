Option Strict Off
Option Explicit On

Partial Public Class dsAccount
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ClientSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientSdfRow)
        
        Private columnqClientCode As Global.System.Data.DataColumn
        
        Private columnqClientType As Global.System.Data.DataColumn
        
        Private columnSalutation As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnFirstname As Global.System.Data.DataColumn
        
        Private columnOtherName As Global.System.Data.DataColumn
        
        Private columnGender As Global.System.Data.DataColumn
        
        Private columnMaritalStatus As Global.System.Data.DataColumn
        
        Private columnRace As Global.System.Data.DataColumn
        
        Private columnNationality As Global.System.Data.DataColumn
        
        Private columnDateOfBirth As Global.System.Data.DataColumn
        
        Private columnReligion As Global.System.Data.DataColumn
        
        Private columnAnnualIncome As Global.System.Data.DataColumn
        
        Private columnSourceOfIncome As Global.System.Data.DataColumn
        
        Private columnICNumber As Global.System.Data.DataColumn
        
        Private columnOccupation As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnPostCode As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnMailingAddress As Global.System.Data.DataColumn
        
        Private columnMPostCode As Global.System.Data.DataColumn
        
        Private columnMCity As Global.System.Data.DataColumn
        
        Private columnMState As Global.System.Data.DataColumn
        
        Private columnMCountry As Global.System.Data.DataColumn
        
        Private columnPassword As Global.System.Data.DataColumn
        
        Private columnSignature As Global.System.Data.DataColumn
        
        Private columnSecondIdentifierID As Global.System.Data.DataColumn
        
        Private columnSecondIdentifierMaturityDT As Global.System.Data.DataColumn
        
        Private columnComRegNo As Global.System.Data.DataColumn
        
        Private columnCorporateName As Global.System.Data.DataColumn
        
        Private columnNatureOfBusiness As Global.System.Data.DataColumn
        
        Private columnDepartment As Global.System.Data.DataColumn
        
        Private columnInceptionDate As Global.System.Data.DataColumn
        
        Private columnCorporateStatus As Global.System.Data.DataColumn
        
        Private columnCorporateIncomeSource As Global.System.Data.DataColumn
        
        Private columnIncomeTaxNumber As Global.System.Data.DataColumn
        
        Private columnClientStatus As Global.System.Data.DataColumn
        
        Private columnAutoEmail As Global.System.Data.DataColumn
        
        Private columnqEmailSettingID As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        Private columnEPFIslamic As Global.System.Data.DataColumn
        
        Private columnEPFIslamicEffectiveDate As Global.System.Data.DataColumn
        
        Private columnRelatedOrNot As Global.System.Data.DataColumn
        
        Private columnTContactPerson As Global.System.Data.DataColumn
        
        Private columnTICNumber As Global.System.Data.DataColumn
        
        Private columnTTel As Global.System.Data.DataColumn
        
        Private columnTDesignation As Global.System.Data.DataColumn
        
        Private columnTMobile As Global.System.Data.DataColumn
        
        Private columnTEmail As Global.System.Data.DataColumn
        
        Private columnTSecContactPerson As Global.System.Data.DataColumn
        
        Private columnTSecDesignation As Global.System.Data.DataColumn
        
        Private columnTSecICNumber As Global.System.Data.DataColumn
        
        Private columnTSecTel As Global.System.Data.DataColumn
        
        Private columnTSecMobile As Global.System.Data.DataColumn
        
        Private columnTSecEmail As Global.System.Data.DataColumn
        
        Private columnqCompanyID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientSdfRow
            Get
                Return CType(Me.Rows(index),ClientSdfRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ClientSdfRowChanging As ClientSdfRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ClientSdfRowChanged As ClientSdfRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ClientSdfRowDeleting As ClientSdfRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ClientSdfRowDeleted As ClientSdfRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddClientSdfRow(ByVal row As ClientSdfRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddClientSdfRow( _
                    ByVal qClientCode As String,  _
                    ByVal parentClientTypeRowByFK_ClientSdf_ClientType As ClientTypeRow,  _
                    ByVal Salutation As String,  _
                    ByVal Surname As String,  _
                    ByVal Firstname As String,  _
                    ByVal OtherName As String,  _
                    ByVal Gender As String,  _
                    ByVal MaritalStatus As String,  _
                    ByVal Race As String,  _
                    ByVal Nationality As String,  _
                    ByVal DateOfBirth As Date,  _
                    ByVal Religion As String,  _
                    ByVal AnnualIncome As String,  _
                    ByVal SourceOfIncome As String,  _
                    ByVal ICNumber As String,  _
                    ByVal Occupation As String,  _
                    ByVal Tel As String,  _
                    ByVal Mobile As String,  _
                    ByVal Email As String,  _
                    ByVal Address As String,  _
                    ByVal PostCode As String,  _
                    ByVal City As String,  _
                    ByVal State As String,  _
                    ByVal Country As String,  _
                    ByVal MailingAddress As String,  _
                    ByVal MPostCode As String,  _
                    ByVal MCity As String,  _
                    ByVal MState As String,  _
                    ByVal MCountry As String,  _
                    ByVal Password As String,  _
                    ByVal Signature() As Byte,  _
                    ByVal SecondIdentifierID As String,  _
                    ByVal SecondIdentifierMaturityDT As Date,  _
                    ByVal ComRegNo As String,  _
                    ByVal CorporateName As String,  _
                    ByVal NatureOfBusiness As String,  _
                    ByVal Department As String,  _
                    ByVal InceptionDate As Date,  _
                    ByVal CorporateStatus As String,  _
                    ByVal CorporateIncomeSource As String,  _
                    ByVal IncomeTaxNumber As String,  _
                    ByVal ClientStatus As String,  _
                    ByVal AutoEmail As Short,  _
                    ByVal qEmailSettingID As String,  _
                    ByVal LastKeyInBy As String,  _
                    ByVal LastKeyInDate As Date,  _
                    ByVal LastApprovedBy As String,  _
                    ByVal LastApprovedDate As Date,  _
                    ByVal EPFIslamic As Boolean,  _
                    ByVal EPFIslamicEffectiveDate As Date,  _
                    ByVal RelatedOrNot As Boolean,  _
                    ByVal TContactPerson As String,  _
                    ByVal TICNumber As String,  _
                    ByVal TTel As String,  _
                    ByVal TDesignation As String,  _
                    ByVal TMobile As String,  _
                    ByVal TEmail As String,  _
                    ByVal TSecContactPerson As String,  _
                    ByVal TSecDesignation As String,  _
                    ByVal TSecICNumber As String,  _
                    ByVal TSecTel As String,  _
                    ByVal TSecMobile As String,  _
                    ByVal TSecEmail As String,  _
                    ByVal qCompanyID As String) As ClientSdfRow
            Dim rowClientSdfRow As ClientSdfRow = CType(Me.NewRow,ClientSdfRow)
            Dim columnValuesArray() As Object = New Object() {qClientCode, Nothing, Salutation, Surname, Firstname, OtherName, Gender, MaritalStatus, Race, Nationality, DateOfBirth, Religion, AnnualIncome, SourceOfIncome, ICNumber, Occupation, Tel, Mobile, Email, Address, PostCode, City, State, Country, MailingAddress, MPostCode, MCity, MState, MCountry, Password, Signature, SecondIdentifierID, SecondIdentifierMaturityDT, ComRegNo, CorporateName, NatureOfBusiness, Department, InceptionDate, CorporateStatus, CorporateIncomeSource, IncomeTaxNumber, ClientStatus, AutoEmail, qEmailSettingID, LastKeyInBy, LastKeyInDate, LastApprovedBy, LastApprovedDate, EPFIslamic, EPFIslamicEffectiveDate, RelatedOrNot, TContactPerson, TICNumber, TTel, TDesignation, TMobile, TEmail, TSecContactPerson, TSecDesignation, TSecICNumber, TSecTel, TSecMobile, TSecEmail, qCompanyID}
            If (Not (parentClientTypeRowByFK_ClientSdf_ClientType) Is Nothing) Then
                columnValuesArray(1) = parentClientTypeRowByFK_ClientSdf_ClientType(0)
            End If
            rowClientSdfRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClientSdfRow)
            Return rowClientSdfRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByqClientCode(ByVal qClientCode As String) As ClientSdfRow
            Return CType(Me.Rows.Find(New Object() {qClientCode}),ClientSdfRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientSdfDataTable = CType(MyBase.Clone,ClientSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientSdfDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnqClientCode = MyBase.Columns("qClientCode")
            Me.columnqClientType = MyBase.Columns("qClientType")
            Me.columnSalutation = MyBase.Columns("Salutation")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnFirstname = MyBase.Columns("Firstname")
            Me.columnOtherName = MyBase.Columns("OtherName")
            Me.columnGender = MyBase.Columns("Gender")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnRace = MyBase.Columns("Race")
            Me.columnNationality = MyBase.Columns("Nationality")
            Me.columnDateOfBirth = MyBase.Columns("DateOfBirth")
            Me.columnReligion = MyBase.Columns("Religion")
            Me.columnAnnualIncome = MyBase.Columns("AnnualIncome")
            Me.columnSourceOfIncome = MyBase.Columns("SourceOfIncome")
            Me.columnICNumber = MyBase.Columns("ICNumber")
            Me.columnOccupation = MyBase.Columns("Occupation")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnPostCode = MyBase.Columns("PostCode")
            Me.columnCity = MyBase.Columns("City")
            Me.columnState = MyBase.Columns("State")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnMailingAddress = MyBase.Columns("MailingAddress")
            Me.columnMPostCode = MyBase.Columns("MPostCode")
            Me.columnMCity = MyBase.Columns("MCity")
            Me.columnMState = MyBase.Columns("MState")
            Me.columnMCountry = MyBase.Columns("MCountry")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnSignature = MyBase.Columns("Signature")
            Me.columnSecondIdentifierID = MyBase.Columns("SecondIdentifierID")
            Me.columnSecondIdentifierMaturityDT = MyBase.Columns("SecondIdentifierMaturityDT")
            Me.columnComRegNo = MyBase.Columns("ComRegNo")
            Me.columnCorporateName = MyBase.Columns("CorporateName")
            Me.columnNatureOfBusiness = MyBase.Columns("NatureOfBusiness")
            Me.columnDepartment = MyBase.Columns("Department")
            Me.columnInceptionDate = MyBase.Columns("InceptionDate")
            Me.columnCorporateStatus = MyBase.Columns("CorporateStatus")
            Me.columnCorporateIncomeSource = MyBase.Columns("CorporateIncomeSource")
            Me.columnIncomeTaxNumber = MyBase.Columns("IncomeTaxNumber")
            Me.columnClientStatus = MyBase.Columns("ClientStatus")
            Me.columnAutoEmail = MyBase.Columns("AutoEmail")
            Me.columnqEmailSettingID = MyBase.Columns("qEmailSettingID")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
            Me.columnEPFIslamic = MyBase.Columns("EPFIslamic")
            Me.columnEPFIslamicEffectiveDate = MyBase.Columns("EPFIslamicEffectiveDate")
            Me.columnRelatedOrNot = MyBase.Columns("RelatedOrNot")
            Me.columnTContactPerson = MyBase.Columns("TContactPerson")
            Me.columnTICNumber = MyBase.Columns("TICNumber")
            Me.columnTTel = MyBase.Columns("TTel")
            Me.columnTDesignation = MyBase.Columns("TDesignation")
            Me.columnTMobile = MyBase.Columns("TMobile")
            Me.columnTEmail = MyBase.Columns("TEmail")
            Me.columnTSecContactPerson = MyBase.Columns("TSecContactPerson")
            Me.columnTSecDesignation = MyBase.Columns("TSecDesignation")
            Me.columnTSecICNumber = MyBase.Columns("TSecICNumber")
            Me.columnTSecTel = MyBase.Columns("TSecTel")
            Me.columnTSecMobile = MyBase.Columns("TSecMobile")
            Me.columnTSecEmail = MyBase.Columns("TSecEmail")
            Me.columnqCompanyID = MyBase.Columns("qCompanyID")
        End Sub
        
    End Class
    
End Class
