''' <summary>
''' What every TableAdapter of this project's typed datasets shares: the data adapter, the connection (set on each of
''' the adapter's commands when it is set) and the command collection, each made on first use by InitAdapter,
''' InitConnection (the UNITREG connection string unless overridden) and InitCommandCollection.
''' </summary>
Public MustInherit Class TableAdapterBase
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' Built on first read of Adapter by InitAdapter; a subclass that overrides InitAdapter is
    ''' where the adapter's insert, update and delete commands would be set.
    ''' </summary>
    Protected _adapter As Global.System.Data.SqlClient.SqlDataAdapter

    Protected _connection As Global.System.Data.SqlClient.SqlConnection

    Protected _commandCollection() As Global.System.Data.SqlClient.SqlCommand

    Public Property ClearBeforeFill() As Boolean = True

    Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
        Get
            ' Adapter is built lazily, so InitAdapter must assign _adapter, or this getter returns
            ' Nothing and the Connection setter below fails on it.
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter()
            End If
            Return Me._adapter
        End Get
    End Property

    Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
        Get
            If (Me._connection Is Nothing) Then
                Me.InitConnection()
            End If
            Return Me._connection
        End Get
        Set
            Me._connection = Value
            ' Reading Adapter here builds it if it does not exist yet, so commands made by
            ' InitAdapter still get the new connection; the select command is not touched here.
            If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                Me.Adapter.InsertCommand.Connection = Value
            End If
            If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                Me.Adapter.DeleteCommand.Connection = Value
            End If
            If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                Me.Adapter.UpdateCommand.Connection = Value
            End If
            ' Reading CommandCollection likewise runs InitCommandCollection first, so commands in
            ' that collection are rebound as well; with the base version the array is empty and
            ' the loop does nothing.
            For Each command As Global.System.Data.SqlClient.SqlCommand In Me.CommandCollection
                If (Not (command) Is Nothing) Then
                    command.Connection = Value
                End If
            Next
        End Set
    End Property

    Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
        Get
            If (Me._commandCollection Is Nothing) Then
                Me.InitCommandCollection()
            End If
            Return Me._commandCollection
        End Get
    End Property

    Protected Overridable Sub InitAdapter()
        Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
    End Sub

    Protected Overridable Sub InitConnection()
        Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        ' The connection is only created and given its string here; it is not opened, and
        ' OnConnection opens it when a command runs.
        Me._connection.ConnectionString = Global.URServer.My.MySettings.Default.UNITREGConnectionString
    End Sub

    ''' <summary>Runs one of the adapter's commands, opening its connection for the call when it is closed.</summary>
    Protected Shared Function ExecuteNonQuery(ByVal command As Global.System.Data.SqlClient.SqlCommand) As Integer
        Return OnConnection(command, Function() command.ExecuteNonQuery())
    End Function

    Protected Shared Function ExecuteScalar(ByVal command As Global.System.Data.SqlClient.SqlCommand) As Object
        Return OnConnection(command, Function() command.ExecuteScalar())
    End Function

    Private Shared Function OnConnection(Of T)(ByVal command As Global.System.Data.SqlClient.SqlCommand, ByVal execute As Global.System.Func(Of T)) As T
        ' The state is captured before anything is opened, so the Finally block can put the
        ' connection back as it found it.
        Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
        ' State is a flag value, so the Open bit is tested with And rather than by plain equality.
        If ((command.Connection.State And Global.System.Data.ConnectionState.Open) <> Global.System.Data.ConnectionState.Open) Then
            command.Connection.Open()
        End If
        Try
            Return execute()
        Finally
            ' Only a connection that was Closed at entry is closed again, even when execute
            ' throws; one the caller had already opened stays open and remains the caller's to
            ' close.
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                command.Connection.Close()
            End If
        End Try
    End Function

    Protected Overridable Sub InitCommandCollection()
        ' An upper bound of -1 gives a zero-length array, not Nothing, so CommandCollection does
        ' not call InitCommandCollection again on each read.
        Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(-1) {}
    End Sub
End Class

''' <summary>An insert, update or delete command of a TableAdapter, its parameters named after its columns ("@col") and,
''' for the original values the row had, "@Original_col".</summary>
Friend NotInheritable Class AdapterCommand
    Friend Shared Function Create(ByVal connection As Global.System.Data.SqlClient.SqlConnection, ByVal commandText As String, ByVal columns() As String, ByVal originalColumns() As String) As Global.System.Data.SqlClient.SqlCommand
        Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand(commandText, connection)
        command.CommandType = Global.System.Data.CommandType.Text
        For Each column As String In columns
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter() With {.ParameterName = "@" & column, .SourceColumn = column, .SourceVersion = Global.System.Data.DataRowVersion.Current})
        Next
        For Each column As String In originalColumns
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter() With {.ParameterName = "@Original_" & column, .SourceColumn = column, .SourceVersion = Global.System.Data.DataRowVersion.Original})
        Next
        Return command
    End Function
End Class
