Option Strict Off
Option Explicit On

Partial Public Class dsAccount
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("FundSdfAltFundCode")) Is Nothing) Then
                MyBase.Tables.Add(New FundSdfAltFundCodeDataTable(ds.Tables("FundSdfAltFundCode")))
            End If
            If (Not (ds.Tables("ClientView")) Is Nothing) Then
                MyBase.Tables.Add(New ClientViewDataTable(ds.Tables("ClientView")))
            End If
            If (Not (ds.Tables("AccountCATSdf")) Is Nothing) Then
                MyBase.Tables.Add(New AccountCATSdfDataTable(ds.Tables("AccountCATSdf")))
            End If
            If (Not (ds.Tables("ClientType")) Is Nothing) Then
                MyBase.Tables.Add(New ClientTypeDataTable(ds.Tables("ClientType")))
            End If
            If (Not (ds.Tables("FundStructureSdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundStructureSdfDataTable(ds.Tables("FundStructureSdf")))
            End If
            If (Not (ds.Tables("FundTypeSdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundTypeSdfDataTable(ds.Tables("FundTypeSdf")))
            End If
            If (Not (ds.Tables("TrailerComTypeSdf")) Is Nothing) Then
                MyBase.Tables.Add(New TrailerComTypeSdfDataTable(ds.Tables("TrailerComTypeSdf")))
            End If
            If (Not (ds.Tables("ClientSdf")) Is Nothing) Then
                MyBase.Tables.Add(New ClientSdfDataTable(ds.Tables("ClientSdf")))
            End If
            If (Not (ds.Tables("v_AccountbyFundHstbyHistoryDate")) Is Nothing) Then
                MyBase.Tables.Add(New v_AccountbyFundHstbyHistoryDateDataTable(ds.Tables("v_AccountbyFundHstbyHistoryDate")))
            End If
            If (Not (ds.Tables("SwitchGroupSdf")) Is Nothing) Then
                MyBase.Tables.Add(New SwitchGroupSdfDataTable(ds.Tables("SwitchGroupSdf")))
            End If
            If (Not (ds.Tables("BankAccountSdf")) Is Nothing) Then
                MyBase.Tables.Add(New BankAccountSdfDataTable(ds.Tables("BankAccountSdf")))
            End If
            If (Not (ds.Tables("AccountBeneficialSdf")) Is Nothing) Then
                MyBase.Tables.Add(New AccountBeneficialSdfDataTable(ds.Tables("AccountBeneficialSdf")))
            End If
            If (Not (ds.Tables("sp_AccountbyFundProcess")) Is Nothing) Then
                MyBase.Tables.Add(New sp_AccountbyFundProcessDataTable(ds.Tables("sp_AccountbyFundProcess")))
            End If
            If (Not (ds.Tables("v_AccountClient")) Is Nothing) Then
                MyBase.Tables.Add(New v_AccountClientDataTable(ds.Tables("v_AccountClient")))
            End If
            If (Not (ds.Tables("FundClassSdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundClassSdfDataTable(ds.Tables("FundClassSdf")))
            End If
            If (Not (ds.Tables("sp_UpdateAccountDormantStatus")) Is Nothing) Then
                MyBase.Tables.Add(New sp_UpdateAccountDormantStatusDataTable(ds.Tables("sp_UpdateAccountDormantStatus")))
            End If
            If (Not (ds.Tables("FundComCategorySdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundComCategorySdfDataTable(ds.Tables("FundComCategorySdf")))
            End If
            If (Not (ds.Tables("sp_EOMAccountbyFundProcess")) Is Nothing) Then
                MyBase.Tables.Add(New sp_EOMAccountbyFundProcessDataTable(ds.Tables("sp_EOMAccountbyFundProcess")))
            End If
            If (Not (ds.Tables("AccountByFundHst")) Is Nothing) Then
                MyBase.Tables.Add(New AccountByFundHstDataTable(ds.Tables("AccountByFundHst")))
            End If
            If (Not (ds.Tables("FundGrpSdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundGrpSdfDataTable(ds.Tables("FundGrpSdf")))
            End If
            If (Not (ds.Tables("FundGrpAssignSdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundGrpAssignSdfDataTable(ds.Tables("FundGrpAssignSdf")))
            End If
            If (Not (ds.Tables("FundSdf")) Is Nothing) Then
                MyBase.Tables.Add(New FundSdfDataTable(ds.Tables("FundSdf")))
            End If
            If (Not (ds.Tables("AccountSdf_Attachments")) Is Nothing) Then
                MyBase.Tables.Add(New AccountSdf_AttachmentsDataTable(ds.Tables("AccountSdf_Attachments")))
            End If
            If (Not (ds.Tables("AccountSdf")) Is Nothing) Then
                MyBase.Tables.Add(New AccountSdfDataTable(ds.Tables("AccountSdf")))
            End If
            If (Not (ds.Tables("AccountSdfHst")) Is Nothing) Then
                MyBase.Tables.Add(New AccountSdfHstDataTable(ds.Tables("AccountSdfHst")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableFundSdfAltFundCode = CType(MyBase.Tables("FundSdfAltFundCode"),FundSdfAltFundCodeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundSdfAltFundCode) Is Nothing) Then
                Me.tableFundSdfAltFundCode.InitVars
            End If
        End If
        Me.tableClientView = CType(MyBase.Tables("ClientView"),ClientViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientView) Is Nothing) Then
                Me.tableClientView.InitVars
            End If
        End If
        Me.tableAccountCATSdf = CType(MyBase.Tables("AccountCATSdf"),AccountCATSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountCATSdf) Is Nothing) Then
                Me.tableAccountCATSdf.InitVars
            End If
        End If
        Me.tableClientType = CType(MyBase.Tables("ClientType"),ClientTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientType) Is Nothing) Then
                Me.tableClientType.InitVars
            End If
        End If
        Me.tableFundStructureSdf = CType(MyBase.Tables("FundStructureSdf"),FundStructureSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundStructureSdf) Is Nothing) Then
                Me.tableFundStructureSdf.InitVars
            End If
        End If
        Me.tableFundTypeSdf = CType(MyBase.Tables("FundTypeSdf"),FundTypeSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundTypeSdf) Is Nothing) Then
                Me.tableFundTypeSdf.InitVars
            End If
        End If
        Me.tableTrailerComTypeSdf = CType(MyBase.Tables("TrailerComTypeSdf"),TrailerComTypeSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTrailerComTypeSdf) Is Nothing) Then
                Me.tableTrailerComTypeSdf.InitVars
            End If
        End If
        Me.tableClientSdf = CType(MyBase.Tables("ClientSdf"),ClientSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientSdf) Is Nothing) Then
                Me.tableClientSdf.InitVars
            End If
        End If
        Me.tablev_AccountbyFundHstbyHistoryDate = CType(MyBase.Tables("v_AccountbyFundHstbyHistoryDate"),v_AccountbyFundHstbyHistoryDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tablev_AccountbyFundHstbyHistoryDate) Is Nothing) Then
                Me.tablev_AccountbyFundHstbyHistoryDate.InitVars
            End If
        End If
        Me.tableSwitchGroupSdf = CType(MyBase.Tables("SwitchGroupSdf"),SwitchGroupSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSwitchGroupSdf) Is Nothing) Then
                Me.tableSwitchGroupSdf.InitVars
            End If
        End If
        Me.tableBankAccountSdf = CType(MyBase.Tables("BankAccountSdf"),BankAccountSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBankAccountSdf) Is Nothing) Then
                Me.tableBankAccountSdf.InitVars
            End If
        End If
        Me.tableAccountBeneficialSdf = CType(MyBase.Tables("AccountBeneficialSdf"),AccountBeneficialSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountBeneficialSdf) Is Nothing) Then
                Me.tableAccountBeneficialSdf.InitVars
            End If
        End If
        Me.tablesp_AccountbyFundProcess = CType(MyBase.Tables("sp_AccountbyFundProcess"),sp_AccountbyFundProcessDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_AccountbyFundProcess) Is Nothing) Then
                Me.tablesp_AccountbyFundProcess.InitVars
            End If
        End If
        Me.tablev_AccountClient = CType(MyBase.Tables("v_AccountClient"),v_AccountClientDataTable)
        If (initTable = true) Then
            If (Not (Me.tablev_AccountClient) Is Nothing) Then
                Me.tablev_AccountClient.InitVars
            End If
        End If
        Me.tableFundClassSdf = CType(MyBase.Tables("FundClassSdf"),FundClassSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundClassSdf) Is Nothing) Then
                Me.tableFundClassSdf.InitVars
            End If
        End If
        Me.tablesp_UpdateAccountDormantStatus = CType(MyBase.Tables("sp_UpdateAccountDormantStatus"),sp_UpdateAccountDormantStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_UpdateAccountDormantStatus) Is Nothing) Then
                Me.tablesp_UpdateAccountDormantStatus.InitVars
            End If
        End If
        Me.tableFundComCategorySdf = CType(MyBase.Tables("FundComCategorySdf"),FundComCategorySdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundComCategorySdf) Is Nothing) Then
                Me.tableFundComCategorySdf.InitVars
            End If
        End If
        Me.tablesp_EOMAccountbyFundProcess = CType(MyBase.Tables("sp_EOMAccountbyFundProcess"),sp_EOMAccountbyFundProcessDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_EOMAccountbyFundProcess) Is Nothing) Then
                Me.tablesp_EOMAccountbyFundProcess.InitVars
            End If
        End If
        Me.tableAccountByFundHst = CType(MyBase.Tables("AccountByFundHst"),AccountByFundHstDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountByFundHst) Is Nothing) Then
                Me.tableAccountByFundHst.InitVars
            End If
        End If
        Me.tableFundGrpSdf = CType(MyBase.Tables("FundGrpSdf"),FundGrpSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundGrpSdf) Is Nothing) Then
                Me.tableFundGrpSdf.InitVars
            End If
        End If
        Me.tableFundGrpAssignSdf = CType(MyBase.Tables("FundGrpAssignSdf"),FundGrpAssignSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundGrpAssignSdf) Is Nothing) Then
                Me.tableFundGrpAssignSdf.InitVars
            End If
        End If
        Me.tableFundSdf = CType(MyBase.Tables("FundSdf"),FundSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFundSdf) Is Nothing) Then
                Me.tableFundSdf.InitVars
            End If
        End If
        Me.tableAccountSdf_Attachments = CType(MyBase.Tables("AccountSdf_Attachments"),AccountSdf_AttachmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountSdf_Attachments) Is Nothing) Then
                Me.tableAccountSdf_Attachments.InitVars
            End If
        End If
        Me.tableAccountSdf = CType(MyBase.Tables("AccountSdf"),AccountSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountSdf) Is Nothing) Then
                Me.tableAccountSdf.InitVars
            End If
        End If
        Me.tableAccountSdfHst = CType(MyBase.Tables("AccountSdfHst"),AccountSdfHstDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccountSdfHst) Is Nothing) Then
                Me.tableAccountSdfHst.InitVars
            End If
        End If
        Me.relationFK_ClientSdf_ClientType = Me.Relations("FK_ClientSdf_ClientType")
        Me.relationFK_AccountSdf_BankAccountSdf_BA11 = Me.Relations("FK_AccountSdf_BankAccountSdf_BA11")
        Me.relationFK_AccountByFundHst_FundSdf = Me.Relations("FK_AccountByFundHst_FundSdf")
        Me.relationFK_FundSdf_FundComCategorySdf1 = Me.Relations("FK_FundSdf_FundComCategorySdf1")
        Me.relationFK_AccountSdf1_ClientSdf = Me.Relations("FK_AccountSdf1_ClientSdf")
        Me.relationFK_AccountSdf1_ClientSdf1 = Me.Relations("FK_AccountSdf1_ClientSdf1")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAccount"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAccount.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFundSdfAltFundCode = New FundSdfAltFundCodeDataTable()
        MyBase.Tables.Add(Me.tableFundSdfAltFundCode)
        Me.tableClientView = New ClientViewDataTable()
        MyBase.Tables.Add(Me.tableClientView)
        Me.tableAccountCATSdf = New AccountCATSdfDataTable()
        MyBase.Tables.Add(Me.tableAccountCATSdf)
        Me.tableClientType = New ClientTypeDataTable()
        MyBase.Tables.Add(Me.tableClientType)
        Me.tableFundStructureSdf = New FundStructureSdfDataTable()
        MyBase.Tables.Add(Me.tableFundStructureSdf)
        Me.tableFundTypeSdf = New FundTypeSdfDataTable()
        MyBase.Tables.Add(Me.tableFundTypeSdf)
        Me.tableTrailerComTypeSdf = New TrailerComTypeSdfDataTable()
        MyBase.Tables.Add(Me.tableTrailerComTypeSdf)
        Me.tableClientSdf = New ClientSdfDataTable()
        MyBase.Tables.Add(Me.tableClientSdf)
        Me.tablev_AccountbyFundHstbyHistoryDate = New v_AccountbyFundHstbyHistoryDateDataTable()
        MyBase.Tables.Add(Me.tablev_AccountbyFundHstbyHistoryDate)
        Me.tableSwitchGroupSdf = New SwitchGroupSdfDataTable()
        MyBase.Tables.Add(Me.tableSwitchGroupSdf)
        Me.tableBankAccountSdf = New BankAccountSdfDataTable()
        MyBase.Tables.Add(Me.tableBankAccountSdf)
        Me.tableAccountBeneficialSdf = New AccountBeneficialSdfDataTable()
        MyBase.Tables.Add(Me.tableAccountBeneficialSdf)
        Me.tablesp_AccountbyFundProcess = New sp_AccountbyFundProcessDataTable()
        MyBase.Tables.Add(Me.tablesp_AccountbyFundProcess)
        Me.tablev_AccountClient = New v_AccountClientDataTable()
        MyBase.Tables.Add(Me.tablev_AccountClient)
        Me.tableFundClassSdf = New FundClassSdfDataTable()
        MyBase.Tables.Add(Me.tableFundClassSdf)
        Me.tablesp_UpdateAccountDormantStatus = New sp_UpdateAccountDormantStatusDataTable()
        MyBase.Tables.Add(Me.tablesp_UpdateAccountDormantStatus)
        Me.tableFundComCategorySdf = New FundComCategorySdfDataTable()
        MyBase.Tables.Add(Me.tableFundComCategorySdf)
        Me.tablesp_EOMAccountbyFundProcess = New sp_EOMAccountbyFundProcessDataTable()
        MyBase.Tables.Add(Me.tablesp_EOMAccountbyFundProcess)
        Me.tableAccountByFundHst = New AccountByFundHstDataTable()
        MyBase.Tables.Add(Me.tableAccountByFundHst)
        Me.tableFundGrpSdf = New FundGrpSdfDataTable()
        MyBase.Tables.Add(Me.tableFundGrpSdf)
        Me.tableFundGrpAssignSdf = New FundGrpAssignSdfDataTable()
        MyBase.Tables.Add(Me.tableFundGrpAssignSdf)
        Me.tableFundSdf = New FundSdfDataTable()
        MyBase.Tables.Add(Me.tableFundSdf)
        Me.tableAccountSdf_Attachments = New AccountSdf_AttachmentsDataTable()
        MyBase.Tables.Add(Me.tableAccountSdf_Attachments)
        Me.tableAccountSdf = New AccountSdfDataTable()
        MyBase.Tables.Add(Me.tableAccountSdf)
        Me.tableAccountSdfHst = New AccountSdfHstDataTable()
        MyBase.Tables.Add(Me.tableAccountSdfHst)
        Dim parentColumn1() As Global.System.Data.DataColumn
        Dim childColumn As Global.System.Data.DataColumn
        parentColumn1 = New Global.System.Data.DataColumn() {Me.tableClientType.qClientTypeColumn}
        childColumn = Me.tableClientSdf.qClientTypeColumn
        Me.relationFK_ClientSdf_ClientType = New Global.System.Data.DataRelation("FK_ClientSdf_ClientType", parentColumn1, New Global.System.Data.DataColumn() {childColumn}, false)
        Me.Relations.Add(Me.relationFK_ClientSdf_ClientType)
        Dim parentColumn2() As Global.System.Data.DataColumn
        parentColumn2 = New Global.System.Data.DataColumn() {Me.tableBankAccountSdf.qBankAccountColumn}
        childColumn = Me.tablev_AccountClient.BankAccountNoColumn
        Me.relationFK_AccountSdf_BankAccountSdf_BA11 = New Global.System.Data.DataRelation("FK_AccountSdf_BankAccountSdf_BA11", parentColumn2, New Global.System.Data.DataColumn() {childColumn}, false)
        Me.Relations.Add(Me.relationFK_AccountSdf_BankAccountSdf_BA11)
        Dim parentColumn3() As Global.System.Data.DataColumn
        parentColumn3 = New Global.System.Data.DataColumn() {Me.tableFundSdf.qFundCodeColumn}
        childColumn = Me.tableAccountByFundHst.qFundCodeColumn
        Me.relationFK_AccountByFundHst_FundSdf = New Global.System.Data.DataRelation("FK_AccountByFundHst_FundSdf", parentColumn3, New Global.System.Data.DataColumn() {childColumn}, false)
        Me.Relations.Add(Me.relationFK_AccountByFundHst_FundSdf)
        Dim parentColumn4() As Global.System.Data.DataColumn
        parentColumn4 = New Global.System.Data.DataColumn() {Me.tableFundComCategorySdf.qFundComCategoryColumn}
        childColumn = Me.tableFundSdf.qFundComCategoryColumn
        Me.relationFK_FundSdf_FundComCategorySdf1 = New Global.System.Data.DataRelation("FK_FundSdf_FundComCategorySdf1", parentColumn4, New Global.System.Data.DataColumn() {childColumn}, false)
        Me.Relations.Add(Me.relationFK_FundSdf_FundComCategorySdf1)
        Dim parentColumn5() As Global.System.Data.DataColumn
        parentColumn5 = New Global.System.Data.DataColumn() {Me.tableClientSdf.qClientCodeColumn}
        childColumn = Me.tableAccountSdf.qClientCodeColumn
        Me.relationFK_AccountSdf1_ClientSdf = New Global.System.Data.DataRelation("FK_AccountSdf1_ClientSdf", parentColumn5, New Global.System.Data.DataColumn() {childColumn}, false)
        Me.Relations.Add(Me.relationFK_AccountSdf1_ClientSdf)
        Dim parentColumn6() As Global.System.Data.DataColumn
        parentColumn6 = New Global.System.Data.DataColumn() {Me.tableClientSdf.qClientCodeColumn}
        childColumn = Me.tableAccountSdf.qClientAddressCodeColumn
        Me.relationFK_AccountSdf1_ClientSdf1 = New Global.System.Data.DataRelation("FK_AccountSdf1_ClientSdf1", parentColumn6, New Global.System.Data.DataColumn() {childColumn}, false)
        Me.Relations.Add(Me.relationFK_AccountSdf1_ClientSdf1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundSdfAltFundCode() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeClientView() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccountCATSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeClientType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundStructureSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundTypeSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTrailerComTypeSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeClientSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializev_AccountbyFundHstbyHistoryDate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSwitchGroupSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBankAccountSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccountBeneficialSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_AccountbyFundProcess() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializev_AccountClient() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundClassSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_UpdateAccountDormantStatus() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundComCategorySdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_EOMAccountbyFundProcess() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccountByFundHst() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundGrpSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundGrpAssignSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeFundSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccountSdf_Attachments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccountSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAccountSdfHst() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsAccount = New dsAccount()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundSdfAltFundCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundSdfAltFundCodeRow)
        
        Private columnAltFundCode As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FundSdfAltFundCodeRowChanging As FundSdfAltFundCodeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FundSdfAltFundCodeRowChanged As FundSdfAltFundCodeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FundSdfAltFundCodeRowDeleting As FundSdfAltFundCodeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FundSdfAltFundCodeRowDeleted As FundSdfAltFundCodeRowChangeEventHandler
        
    End Class
    
End Class
