Option Strict Off
Option Explicit On

Namespace dsAgentTableAdapters

    Partial Friend Class sp_GenerateAgentAUMTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        Me.CommandCollection(i).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.UNITREGConnectionString
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.sp_GenerateAgentAUM"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            With Me._commandCollection(0).Parameters
                .Add("@CloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@LastCloseDate", Global.System.Data.SqlDbType.DateTime, 8, "")
                .Add("@AgentCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@FundCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
                .Add("@AccountCode", Global.System.Data.SqlDbType.NVarChar, 15, "")
            End With
        End Sub

        Public Overloads Overridable Function GenerateAgentAUM(ByVal CloseDate As Date, ByVal LastCloseDate As Date, ByVal AgentCode As String, ByVal FundCode As String, ByVal AccountCode As String) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(0)
            command.Parameters(0).Value = CType(CloseDate,Date)
            command.Parameters(1).Value = CType(LastCloseDate,Date)
            command.Parameters(2).Value = If((AgentCode Is Nothing), CType(Global.System.DBNull.Value,Object), AgentCode)
            command.Parameters(3).Value = If((FundCode Is Nothing), CType(Global.System.DBNull.Value,Object), FundCode)
            command.Parameters(4).Value = If((AccountCode Is Nothing), CType(Global.System.DBNull.Value,Object), AccountCode)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function

    End Class

End Namespace
