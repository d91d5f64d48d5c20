Option Strict Off
Option Explicit On

Partial Public Class dsAccount
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ClientSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientSdfRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnqClientCode = New Global.System.Data.DataColumn("qClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqClientCode)
            Me.columnqClientType = New Global.System.Data.DataColumn("qClientType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqClientType)
            Me.columnSalutation = New Global.System.Data.DataColumn("Salutation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalutation)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnFirstname = New Global.System.Data.DataColumn("Firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstname)
            Me.columnOtherName = New Global.System.Data.DataColumn("OtherName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherName)
            Me.columnGender = New Global.System.Data.DataColumn("Gender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender)
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnRace = New Global.System.Data.DataColumn("Race", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRace)
            Me.columnNationality = New Global.System.Data.DataColumn("Nationality", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNationality)
            Me.columnDateOfBirth = New Global.System.Data.DataColumn("DateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfBirth)
            Me.columnReligion = New Global.System.Data.DataColumn("Religion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligion)
            Me.columnAnnualIncome = New Global.System.Data.DataColumn("AnnualIncome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnualIncome)
            Me.columnSourceOfIncome = New Global.System.Data.DataColumn("SourceOfIncome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSourceOfIncome)
            Me.columnICNumber = New Global.System.Data.DataColumn("ICNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICNumber)
            Me.columnOccupation = New Global.System.Data.DataColumn("Occupation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOccupation)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnPostCode = New Global.System.Data.DataColumn("PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostCode)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnMailingAddress = New Global.System.Data.DataColumn("MailingAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailingAddress)
            Me.columnMPostCode = New Global.System.Data.DataColumn("MPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMPostCode)
            Me.columnMCity = New Global.System.Data.DataColumn("MCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMCity)
            Me.columnMState = New Global.System.Data.DataColumn("MState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMState)
            Me.columnMCountry = New Global.System.Data.DataColumn("MCountry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMCountry)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnSignature = New Global.System.Data.DataColumn("Signature", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignature)
            Me.columnSecondIdentifierID = New Global.System.Data.DataColumn("SecondIdentifierID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondIdentifierID)
            Me.columnSecondIdentifierMaturityDT = New Global.System.Data.DataColumn("SecondIdentifierMaturityDT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondIdentifierMaturityDT)
            Me.columnComRegNo = New Global.System.Data.DataColumn("ComRegNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComRegNo)
            Me.columnCorporateName = New Global.System.Data.DataColumn("CorporateName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorporateName)
            Me.columnNatureOfBusiness = New Global.System.Data.DataColumn("NatureOfBusiness", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNatureOfBusiness)
            Me.columnDepartment = New Global.System.Data.DataColumn("Department", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartment)
            Me.columnInceptionDate = New Global.System.Data.DataColumn("InceptionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInceptionDate)
            Me.columnCorporateStatus = New Global.System.Data.DataColumn("CorporateStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorporateStatus)
            Me.columnCorporateIncomeSource = New Global.System.Data.DataColumn("CorporateIncomeSource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorporateIncomeSource)
            Me.columnIncomeTaxNumber = New Global.System.Data.DataColumn("IncomeTaxNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncomeTaxNumber)
            Me.columnClientStatus = New Global.System.Data.DataColumn("ClientStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientStatus)
            Me.columnAutoEmail = New Global.System.Data.DataColumn("AutoEmail", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoEmail)
            Me.columnqEmailSettingID = New Global.System.Data.DataColumn("qEmailSettingID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEmailSettingID)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastApprovedBy = New Global.System.Data.DataColumn("LastApprovedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedBy)
            Me.columnLastApprovedDate = New Global.System.Data.DataColumn("LastApprovedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedDate)
            Me.columnEPFIslamic = New Global.System.Data.DataColumn("EPFIslamic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFIslamic)
            Me.columnEPFIslamicEffectiveDate = New Global.System.Data.DataColumn("EPFIslamicEffectiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFIslamicEffectiveDate)
            Me.columnRelatedOrNot = New Global.System.Data.DataColumn("RelatedOrNot", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelatedOrNot)
            Me.columnTContactPerson = New Global.System.Data.DataColumn("TContactPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTContactPerson)
            Me.columnTICNumber = New Global.System.Data.DataColumn("TICNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTICNumber)
            Me.columnTTel = New Global.System.Data.DataColumn("TTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTel)
            Me.columnTDesignation = New Global.System.Data.DataColumn("TDesignation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDesignation)
            Me.columnTMobile = New Global.System.Data.DataColumn("TMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMobile)
            Me.columnTEmail = New Global.System.Data.DataColumn("TEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEmail)
            Me.columnTSecContactPerson = New Global.System.Data.DataColumn("TSecContactPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSecContactPerson)
            Me.columnTSecDesignation = New Global.System.Data.DataColumn("TSecDesignation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSecDesignation)
            Me.columnTSecICNumber = New Global.System.Data.DataColumn("TSecICNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSecICNumber)
            Me.columnTSecTel = New Global.System.Data.DataColumn("TSecTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSecTel)
            Me.columnTSecMobile = New Global.System.Data.DataColumn("TSecMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSecMobile)
            Me.columnTSecEmail = New Global.System.Data.DataColumn("TSecEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTSecEmail)
            Me.columnqCompanyID = New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCompanyID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqClientCode}, true))
            Me.columnqClientCode.AllowDBNull = false
            Me.columnqClientCode.Unique = true
            Me.columnqClientCode.MaxLength = 15
            Me.columnqClientType.AllowDBNull = false
            Me.columnqClientType.MaxLength = 4
            Me.columnSalutation.AllowDBNull = false
            Me.columnSalutation.MaxLength = 5
            Me.columnSurname.AllowDBNull = false
            Me.columnSurname.MaxLength = 350
            Me.columnFirstname.AllowDBNull = false
            Me.columnFirstname.MaxLength = 350
            Me.columnOtherName.AllowDBNull = false
            Me.columnOtherName.MaxLength = 350
            Me.columnGender.AllowDBNull = false
            Me.columnGender.MaxLength = 10
            Me.columnMaritalStatus.AllowDBNull = false
            Me.columnMaritalStatus.MaxLength = 10
            Me.columnRace.AllowDBNull = false
            Me.columnRace.MaxLength = 10
            Me.columnNationality.AllowDBNull = false
            Me.columnNationality.MaxLength = 200
            Me.columnDateOfBirth.AllowDBNull = false
            Me.columnReligion.AllowDBNull = false
            Me.columnReligion.MaxLength = 20
            Me.columnAnnualIncome.AllowDBNull = false
            Me.columnAnnualIncome.MaxLength = 50
            Me.columnSourceOfIncome.AllowDBNull = false
            Me.columnSourceOfIncome.MaxLength = 50
            Me.columnICNumber.AllowDBNull = false
            Me.columnICNumber.MaxLength = 15
            Me.columnOccupation.AllowDBNull = false
            Me.columnOccupation.MaxLength = 50
            Me.columnTel.AllowDBNull = false
            Me.columnTel.MaxLength = 50
            Me.columnMobile.AllowDBNull = false
            Me.columnMobile.MaxLength = 50
            Me.columnEmail.AllowDBNull = false
            Me.columnEmail.MaxLength = 256
            Me.columnAddress.AllowDBNull = false
            Me.columnAddress.MaxLength = 150
            Me.columnPostCode.AllowDBNull = false
            Me.columnPostCode.MaxLength = 10
            Me.columnCity.AllowDBNull = false
            Me.columnCity.MaxLength = 25
            Me.columnState.AllowDBNull = false
            Me.columnState.MaxLength = 25
            Me.columnCountry.AllowDBNull = false
            Me.columnCountry.MaxLength = 25
            Me.columnMailingAddress.AllowDBNull = false
            Me.columnMailingAddress.MaxLength = 150
            Me.columnMPostCode.AllowDBNull = false
            Me.columnMPostCode.MaxLength = 10
            Me.columnMCity.AllowDBNull = false
            Me.columnMCity.MaxLength = 25
            Me.columnMState.AllowDBNull = false
            Me.columnMState.MaxLength = 25
            Me.columnMCountry.AllowDBNull = false
            Me.columnMCountry.MaxLength = 25
            Me.columnPassword.AllowDBNull = false
            Me.columnPassword.MaxLength = 20
            Me.columnSignature.AllowDBNull = false
            Me.columnSecondIdentifierID.AllowDBNull = false
            Me.columnSecondIdentifierID.MaxLength = 15
            Me.columnSecondIdentifierMaturityDT.AllowDBNull = false
            Me.columnComRegNo.AllowDBNull = false
            Me.columnComRegNo.MaxLength = 50
            Me.columnCorporateName.AllowDBNull = false
            Me.columnCorporateName.MaxLength = 150
            Me.columnNatureOfBusiness.AllowDBNull = false
            Me.columnNatureOfBusiness.MaxLength = 50
            Me.columnDepartment.AllowDBNull = false
            Me.columnDepartment.MaxLength = 50
            Me.columnInceptionDate.AllowDBNull = false
            Me.columnCorporateStatus.AllowDBNull = false
            Me.columnCorporateStatus.MaxLength = 100
            Me.columnCorporateIncomeSource.AllowDBNull = false
            Me.columnCorporateIncomeSource.MaxLength = 100
            Me.columnIncomeTaxNumber.AllowDBNull = false
            Me.columnIncomeTaxNumber.MaxLength = 25
            Me.columnClientStatus.AllowDBNull = false
            Me.columnClientStatus.MaxLength = 2
            Me.columnAutoEmail.AllowDBNull = false
            Me.columnqEmailSettingID.AllowDBNull = false
            Me.columnqEmailSettingID.MaxLength = 50
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnLastApprovedBy.AllowDBNull = false
            Me.columnLastApprovedBy.MaxLength = 50
            Me.columnLastApprovedDate.AllowDBNull = false
            Me.columnEPFIslamic.AllowDBNull = false
            Me.columnEPFIslamicEffectiveDate.AllowDBNull = false
            Me.columnRelatedOrNot.AllowDBNull = false
            Me.columnTContactPerson.AllowDBNull = false
            Me.columnTContactPerson.MaxLength = 100
            Me.columnTICNumber.AllowDBNull = false
            Me.columnTICNumber.MaxLength = 15
            Me.columnTTel.AllowDBNull = false
            Me.columnTTel.MaxLength = 64
            Me.columnTDesignation.AllowDBNull = false
            Me.columnTDesignation.MaxLength = 100
            Me.columnTMobile.AllowDBNull = false
            Me.columnTMobile.MaxLength = 64
            Me.columnTEmail.AllowDBNull = false
            Me.columnTEmail.MaxLength = 50
            Me.columnTSecContactPerson.AllowDBNull = false
            Me.columnTSecContactPerson.MaxLength = 100
            Me.columnTSecDesignation.AllowDBNull = false
            Me.columnTSecDesignation.MaxLength = 100
            Me.columnTSecICNumber.AllowDBNull = false
            Me.columnTSecICNumber.MaxLength = 15
            Me.columnTSecTel.AllowDBNull = false
            Me.columnTSecTel.MaxLength = 64
            Me.columnTSecMobile.AllowDBNull = false
            Me.columnTSecMobile.MaxLength = 64
            Me.columnTSecEmail.AllowDBNull = false
            Me.columnTSecEmail.MaxLength = 50
            Me.columnqCompanyID.AllowDBNull = false
            Me.columnqCompanyID.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewClientSdfRow() As ClientSdfRow
            Return CType(Me.NewRow,ClientSdfRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientSdfRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientSdfRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ClientSdfRowChangedEvent) Is Nothing) Then
                RaiseEvent ClientSdfRowChanged(Me, New ClientSdfRowChangeEvent(CType(e.Row,ClientSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ClientSdfRowChangingEvent) Is Nothing) Then
                RaiseEvent ClientSdfRowChanging(Me, New ClientSdfRowChangeEvent(CType(e.Row,ClientSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ClientSdfRowDeletedEvent) Is Nothing) Then
                RaiseEvent ClientSdfRowDeleted(Me, New ClientSdfRowChangeEvent(CType(e.Row,ClientSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ClientSdfRowDeletingEvent) Is Nothing) Then
                RaiseEvent ClientSdfRowDeleting(Me, New ClientSdfRowChangeEvent(CType(e.Row,ClientSdfRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveClientSdfRow(ByVal row As ClientSdfRow)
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
            attribute2.FixedValue = "ClientSdfDataTable"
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
    Partial Public Class v_AccountbyFundHstbyHistoryDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_AccountbyFundHstbyHistoryDateRow)
        
        Private columnAccountCode As Global.System.Data.DataColumn
        
        Private columnAgentCode As Global.System.Data.DataColumn
        
        Private columnFundCode As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        Private columnCloseDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "v_AccountbyFundHstbyHistoryDate"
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
        Public ReadOnly Property AccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AgentCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgentCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFundCode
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
        Public ReadOnly Property CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CloseDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCloseDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As v_AccountbyFundHstbyHistoryDateRow
            Get
                Return CType(Me.Rows(index),v_AccountbyFundHstbyHistoryDateRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event v_AccountbyFundHstbyHistoryDateRowChanging As v_AccountbyFundHstbyHistoryDateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event v_AccountbyFundHstbyHistoryDateRowChanged As v_AccountbyFundHstbyHistoryDateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event v_AccountbyFundHstbyHistoryDateRowDeleting As v_AccountbyFundHstbyHistoryDateRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event v_AccountbyFundHstbyHistoryDateRowDeleted As v_AccountbyFundHstbyHistoryDateRowChangeEventHandler
        
    End Class
    
End Class
