Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Data.SqlClient
Imports System.Transactions
Imports System.Data.Common
Imports System.Transactions.TransactionScopeOption
Imports URServer.FendarenCommon
Imports System

Public Class ReportingService
    Implements IReportingService

    Public Function GetConnectionInfo() As String() Implements IReportingService.GetConnectionInfo
        ' Splits the shared connection string on semicolons, one element per key=value segment.
        ' "A=1;B=2" gives two elements, and a trailing semicolon adds an empty third one.
        Return FendarenCommon.GetConnection.ConnectionString.Split(";"c)
    End Function


End Class
