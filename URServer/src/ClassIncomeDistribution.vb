Imports System.ServiceModel
''' <summary>
''' Runs, reports on and cancels income distribution events, and sums the units a fund distributes
''' on a date.
''' </summary>
Public Class ClassIncomeDistribution
    Private ClsCommon As New ClassCommonLib
    ''' <summary>
    ''' v_sEventID holds event IDs separated by a bar, and each is handled on its own. Its outcome
    ''' is appended to r_sMsg as ID - text, with entries joined by a semicolon. r_sMsg is not
    ''' cleared first, so any earlier text is kept.
    ''' </summary>
    Sub GenIncomeDistributionProcess(ByVal v_sEventID As String, ByRef r_sMsg As String, ByVal v_sScr As String)
        Dim taIncomeDist As New dsTransactionTableAdapters.spGenIncomeDistributionTableAdapter With {.Connection = GetConnection()}
        Dim Arr() As String
        Dim TranID As String
        Dim taCD As New dsTransactionTableAdapters.IncomeDistributionEventTableAdapter With {.Connection = GetConnection()}

        Dim dtCD As New dsTransaction.IncomeDistributionEventDataTable, dtCD2 As New dsTransaction.IncomeDistributionEventDataTable
        Dim ClsProcess As New ClassProcessing
        Dim ClsTran As New ClassTransaction
        Dim sAutoOPIntegration As String
        Dim i As Integer
        Dim iNum As Integer, iPercent As Integer

        ' A blank setting is treated as False; any other text must be a value CBool accepts.
        sAutoOPIntegration = GetSetting(g_CompanyID, "AutoOPReInvIntegration")
        If sAutoOPIntegration = "" Then sAutoOPIntegration = "False"
        Arr = v_sEventID.Split("|")
        iNum = Arr.Count
        For i = 0 To iNum - 1
            TranID = Arr(i).ToString
            iPercent = Math.Round((i + 1) / iNum * 100, 0, MidpointRounding.AwayFromZero)
            dtCD.Clear()
            dtCD = taCD.GetDataByEventID(TranID)
            If dtCD.Rows.Count > 0 Then
                ' N events are generated by the stored procedure under the calling user, and R
                ' events go to the reinvestment process for the business date. Y or C events only
                ' add a message and are skipped. Other statuses are not processed but still reach
                ' the status report below.
                If dtCD(0).Status = "N" Then
                    taIncomeDist.GenerateIncomeDistribution(TranID, ServiceSecurityContext.Current.PrimaryIdentity.Name)
                ElseIf dtCD(0).Status = "R" Then
                    ClsProcess.ExecReInvestmentProcess(g_dtBizDate(0), TranID, "")
                ElseIf dtCD(0).Status = "Y" Then
                    'Inform user already processed
                    If r_sMsg = "" Then
                        r_sMsg = dtCD(0).qEventID & " - already Processed!"
                    Else
                        r_sMsg = r_sMsg & ";" & dtCD(0).qEventID & " - already Processed!"
                    End If
                    Continue For

                ElseIf dtCD(0).Status = "C" Then
                    'Inform user already Cancelled
                    If r_sMsg = "" Then
                        r_sMsg = dtCD(0).qEventID & " - already Cancelled!"
                    Else
                        r_sMsg = r_sMsg & ";" & dtCD(0).qEventID & " - already Cancelled!"
                    End If
                    Continue For
                End If

                ' The event is read again so the message shows the status left by the processing
                ' step.
                dtCD2.Clear()
                dtCD2 = taCD.GetDataByEventID(TranID)
                If dtCD2.Rows.Count > 0 Then
                    If r_sMsg = "" Then
                        r_sMsg = dtCD2(0).qEventID & " - " & dtCD2(0).StatusDesc
                    Else
                        r_sMsg = r_sMsg & ";" & dtCD2(0).qEventID & " - " & dtCD2(0).StatusDesc
                    End If
                End If

                ''------AutoOPReInvIntegration Plugin-------
                If CBool(sAutoOPIntegration) = True And dtCD2(0).Status = "Y" And v_sScr = "INCDIST" Then
                    '**call opening with DateInvested 
                    ClsTran.OPCrCnIntegration(dtCD2(0).ReInvestDate, r_sMsg, dtCD2(0).qFundCode, True)
                End If
                ''------End AutoOPReInvIntegration Plugin------- 
            End If
        Next
    End Sub
    ''' <summary>
    ''' Outputs are zeroed first, so a Nothing fund code, or a result that is not exactly one row,
    ''' returns 0 units. An empty fund code still queries.
    ''' </summary>
    Sub GetDistUnitByFund(ByVal v_sFundCode As String, _
                            ByVal v_dtDate As Date, _
                            ByVal v_sDistMethod As String, _
                            ByVal v_dDistPerUnit As Double, _
                            ByRef r_DistUnit As Double, _
                            ByRef r_DistWTHUnit As Double)
        r_DistUnit = 0
        r_DistWTHUnit = 0
        If v_sFundCode IsNot Nothing Then
            Dim taDistUnit As New dsTransactionTableAdapters.IncomeDistributionUnitsTableAdapter
            taDistUnit.Connection = GetConnection()
            Dim dtDistUnit As New dsTransaction.IncomeDistributionUnitsDataTable
            Dim d_dtLastMthClose As Date

            ' The query takes the distribution date together with the last month close date
            ' derived from it.
            d_dtLastMthClose = GetLastMthCloseDate(v_dtDate)
            dtDistUnit = taDistUnit.GetDistributionUnitbyFund(v_dtDate, _
                                                             d_dtLastMthClose, _
                                                           v_sFundCode, _
                                                           v_sDistMethod, _
                                                           v_dDistPerUnit)


            r_DistUnit = 0
            r_DistWTHUnit = 0
            If dtDistUnit.Rows.Count = 1 Then
                For Each dr In dtDistUnit
                    r_DistUnit = CDbl(dr.TTLUnits)
                    r_DistWTHUnit = CDbl(dr.TTLWTHUnits)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' r_sMsg is reset here, unlike in GenIncomeDistributionProcess. Only N events change, to C
    ''' with description Cancelled; C and other statuses just add a message. IDs with no matching
    ''' event add nothing.
    ''' </summary>
    Sub CancelIncomeDistEvent(ByVal v_sEventID As String, ByRef r_sMsg As String)
        r_sMsg = ""
        Dim taCancel As New dsTransactionTableAdapters.IncomeDistributionEventTableAdapter With {.Connection = GetConnection()}
        Dim dtCD As New dsTransaction.IncomeDistributionEventDataTable
        Dim i As Integer

        dtCD = taCancel.GetDataByEventIDArray(v_sEventID)
        If dtCD.Rows.Count > 0 Then
            For i = 0 To dtCD.Rows.Count - 1
                If dtCD(i).Status = "N" Then
                    dtCD(i).Status = "C"
                    dtCD(i).StatusDesc = "Cancelled"
                    If r_sMsg = "" Then
                        r_sMsg = dtCD(i).qEventID & " - Cancelled!"
                    Else
                        r_sMsg = r_sMsg + ";" & dtCD(i).qEventID + " - Cancelled!"
                    End If
                ElseIf dtCD(i).Status = "C" Then
                    If r_sMsg = "" Then
                        r_sMsg = dtCD(i).qEventID & " - already Cancelled!"
                    Else
                        r_sMsg = r_sMsg + ";" & dtCD(i).qEventID + " - already Cancelled!"
                    End If
                Else
                    If r_sMsg = "" Then
                        r_sMsg = dtCD(i).qEventID & " - Status must be N!"
                    Else
                        r_sMsg = r_sMsg + ";" & dtCD(i).qEventID + " - Status must be N!"
                    End If
                End If
            Next
            ' One Update saves all status changes; rows left unchanged are not written.
            taCancel.Update(dtCD)
        End If

    End Sub
End Class
