Public Module MdlGlobal
    'Global Variables
    Public g_DefaultDateTimeFormatString As String = "d-MMM-yyyy HH:mm:ss"
    Public g_DefaultDateFormatString As String = "d-MMM-yyyy"
    Public g_DefaultLocalization As String = "en-GB"

#Region "Global Sdf"

    Function g_CompanyID() As String
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As New dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        myDataTable = myDataAdapter.GetData
        If myDataTable.Rows.Count > 0 Then
            Return myDataTable(0).qCompanyID '  give me the value based on a specific row in field 
        End If
        Return ""
    End Function

    Function g_dtBizDate(ByVal v_iRange As Integer) As Date
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As New dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        myDataTable = myDataAdapter.GetData
        If myDataTable.Rows.Count > 0 Then
            Select Case v_iRange
                Case -1
                    Return myDataTable(0).LstBizDate
                Case 0
                    Return myDataTable(0).BizDate
                Case Else
                    Return Date.MinValue
            End Select
        End If
        Return Date.MinValue
    End Function

    Function g_bEODLock() As Boolean
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As New dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        Dim sComID As String = g_CompanyID()
        myDataTable = myDataAdapter.GetDataByCompanyID(sComID)
        If myDataTable.Rows.Count > 0 Then
            Return myDataTable(0).EODLock
        End If
        Return False
    End Function

    Function g_iSequence() As Integer
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As New dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        Dim sComID As String = g_CompanyID()
        myDataTable = myDataAdapter.GetDataByCompanyID(sComID)
        If myDataTable.Rows.Count > 0 Then
            Return myDataTable(0).CurrSequence
        End If
        Return 0
    End Function

    Function g_dGSTRate() As Double
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As New dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        myDataTable = myDataAdapter.GetData
        If myDataTable.Rows.Count > 0 Then
            Return myDataTable(0).GSTRate
        End If
        Return 0.0
    End Function

    Function g_GlobalCurrency() As String
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As New dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        myDataTable = myDataAdapter.GetData
        If myDataTable.Rows.Count > 0 Then
            Return myDataTable(0).GlobalCurrency
        End If
        Return ""
    End Function

    Public Function GetGlobalSdfbyCompanyID2(ByVal v_sComID As String) As dsCommonSdf.GlobalSdfDataTable
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()
        Dim myDataTable As dsCommonSdf.GlobalSdfDataTable
        '3.Call FillDataTable method to retrieve data [3]
        myDataTable = myDataAdapter.GetDataByCompanyID(v_sComID)
        Return myDataTable
    End Function

    Public Sub UpdateGlobalSdf(ByVal v_DT As dsCommonSdf.GlobalSdfDataTable)
        '1.Declare DataAdaptor and DataTable for GlobalSdf [1]
        Dim myDataAdapter As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        '2.Assign Connection to DataAdaptor property [2]
        myDataAdapter.Connection = FendarenCommon.GetConnection()

        ClassAudit.AuditLog(ClassAudit.Category.Enquiry, myDataAdapter, "", v_DT, Nothing)
        myDataAdapter.Update(v_DT)
    End Sub

#End Region
End Module
