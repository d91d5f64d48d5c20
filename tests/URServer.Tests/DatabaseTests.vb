''' <summary>The database path as the project uses it: FendarenCommon's connections, SqlClient, the SQL Server stand-in.</summary>
<Collection("Server")>
Public Class DatabaseTests

    ''' <summary>
    ''' Returns an opened connection to the OnePort database; each caller wraps it in Using, so the
    ''' connection is disposed when the test ends.
    ''' </summary>
    Private Shared Function OnePort() As SqlConnection
        Dim cn = FendarenCommon.GetConnectionOnePort()
        cn.Open()
        Return cn
    End Function

    ''' <summary>
    ''' Inserts one pricing row and asserts that exactly one row was affected, so a setup insert
    ''' that goes wrong fails here rather than at a later assertion. The fund code is typed as
    ''' NVarChar(18) to match the column; BuyPrice takes its SQL type from the Decimal that is
    ''' passed in.
    ''' </summary>
    Private Shared Sub AddPrice(cn As SqlConnection, fund As String, valDate As Date, price As Decimal)
        Using cmd As New SqlCommand("INSERT INTO BoAAAUPricingTrn (qValDate, qFundCode, BuyPrice) VALUES (@ValDate, @FundCode, @BuyPrice)", cn)
            cmd.Parameters.Add("@ValDate", SqlDbType.DateTime).Value = valDate
            cmd.Parameters.Add("@FundCode", SqlDbType.NVarChar, 18).Value = fund
            cmd.Parameters.AddWithValue("@BuyPrice", price)
            Assert.Equal(1, cmd.ExecuteNonQuery())
        End Using
    End Sub

    <Fact>
    Public Sub FillByFundListSelectsTheListedFundsOnTheDate()
        Using cn = OnePort()
            AddPrice(cn, "FILL1", #1/31/2024#, 1.2345D)
            AddPrice(cn, "FILL2", #1/31/2024#, 2.5D)
            AddPrice(cn, "FILL2", #2/29/2024#, 9D)
            AddPrice(cn, "FILL3", #1/31/2024#, 3D)
            ' fn_GetListArray turns the comma list into Item rows. FILL2 on 29 Feb is outside the
            ' date and FILL3 is not in the list, so the test expects 2 rows, and ORDER BY puts
            ' FILL1 at row 0.
            Dim da As New SqlDataAdapter("SELECT * FROM BoAAAUPricingTrn WHERE (qFundCode IN (SELECT Item FROM dbo.fn_GetListArray(@FundList) AS fn_GetListArray_1)) AND (qValDate = @ValDate) ORDER BY qFundCode", cn)
            da.SelectCommand.Parameters.Add("@ValDate", SqlDbType.DateTime).Value = #1/31/2024#
            da.SelectCommand.Parameters.Add("@FundList", SqlDbType.VarChar, 1024).Value = "FILL1,FILL2"
            Dim dt As New DataTable
            Assert.Equal(2, da.Fill(dt))
            Assert.Equal({"FILL1", "FILL2"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("qFundCode"))))
            Assert.Equal(1.2345D, CDec(dt.Rows(0)("BuyPrice")))
            Assert.Equal(#1/31/2024#, CDate(dt.Rows(0)("qValDate")))
            ' With SELECT *, the schema the adapter builds must type GSTFlagMngFee as Boolean,
            ' even though no value for it was inserted.
            Assert.Equal(GetType(Boolean), dt.Columns("GSTFlagMngFee").DataType)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateOfAVanishedRowRaisesConcurrencyError()
        Using cn = OnePort()
            AddPrice(cn, "UPD1", #1/31/2024#, 1D)
            Dim da As New SqlDataAdapter("SELECT qValDate, qFundCode, BuyPrice FROM BoAAAUPricingTrn WHERE qFundCode = @FundCode", cn)
            da.SelectCommand.Parameters.AddWithValue("@FundCode", "UPD1")
            ' The update parameters get their values from the row's columns through the
            ' source-column argument. The WHERE clause matches on date and fund code, so the
            ' command finds a row only while that pair still exists.
            da.UpdateCommand = New SqlCommand("UPDATE BoAAAUPricingTrn SET BuyPrice = @BuyPrice WHERE qValDate = @qValDate AND qFundCode = @qFundCode", cn)
            da.UpdateCommand.Parameters.Add("@BuyPrice", SqlDbType.Decimal, 0, "BuyPrice")
            da.UpdateCommand.Parameters.Add("@qValDate", SqlDbType.DateTime, 8, "qValDate")
            da.UpdateCommand.Parameters.Add("@qFundCode", SqlDbType.NVarChar, 18, "qFundCode")
            Dim dt As New DataTable
            da.Fill(dt)
            dt.Rows(0)("BuyPrice") = 1.5D
            ' The first save changes 1 row. After the DELETE below, the same update changes 0
            ' rows, and the adapter reports that as a DBConcurrencyException instead of returning
            ' 0.
            Assert.Equal(1, da.Update(dt))
            Using del As New SqlCommand("DELETE FROM BoAAAUPricingTrn WHERE qFundCode = 'UPD1'", cn)
                Assert.Equal(1, del.ExecuteNonQuery())
            End Using
            dt.Rows(0)("BuyPrice") = 2D
            Assert.Throws(Of DBConcurrencyException)(Function() da.Update(dt))
        End Using
    End Sub

    <Fact>
    Public Sub StoredProcedureReturnsRowsOutputAndStatus()
        Using cn = OnePort()
            AddPrice(cn, "PROC1", #1/31/2024#, 1.25D)
            ' The procedure sets the output value before it returns its result set. @Factor is not
            ' passed, so its default of 2 applies: 1.25 × 2 = 2.5. It returns status 7.
            Using create As New SqlCommand("CREATE PROCEDURE dbo.TestScaledPrice @FundCode nvarchar(18), @Factor int = 2, @Price decimal(18,4) OUTPUT" & vbCrLf &
                                           "AS" & vbCrLf & "BEGIN" & vbCrLf & "    SET NOCOUNT ON;" & vbCrLf &
                                           "    SELECT @Price = BuyPrice * @Factor FROM BoAAAUPricingTrn WHERE qFundCode = @FundCode" & vbCrLf &
                                           "    SELECT qFundCode FROM BoAAAUPricingTrn WHERE qFundCode = @FundCode" & vbCrLf &
                                           "    RETURN 7" & vbCrLf & "END", cn)
                create.ExecuteNonQuery()
            End Using
            Using cmd As New SqlCommand("dbo.TestScaledPrice", cn) With {.CommandType = CommandType.StoredProcedure}
                cmd.Parameters.AddWithValue("@FundCode", "PROC1")
                Dim price = cmd.Parameters.Add("@Price", SqlDbType.Decimal)
                price.Precision = 18 : price.Scale = 4 : price.Direction = ParameterDirection.Output
                Dim status = cmd.Parameters.Add("@RETURN_VALUE", SqlDbType.Int)
                status.Direction = ParameterDirection.ReturnValue
                ' SqlClient fills output and return-value parameters only after the reader is
                ' closed, so the asserts on price and status come after End Using.
                Using r = cmd.ExecuteReader()
                    Assert.True(r.Read())
                    Assert.Equal("PROC1", r.GetString(0))
                End Using
                Assert.Equal(2.5D, CDec(price.Value))
                Assert.Equal(7, CInt(status.Value))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FailingStatementsRaiseSqlExceptionAndKeepTheConnection()
        ' Uses the main database connection. After the two failing commands, the same open
        ' connection still runs a query (LEN('abc') gives 3), which shows that a statement error
        ' raises SqlException without closing the connection.
        Using cn = FendarenCommon.GetConnection()
            cn.Open()
            Dim missingTable = Assert.Throws(Of SqlException)(Function() New SqlCommand("SELECT * FROM dbo.NoSuchTable", cn).ExecuteScalar())
            Assert.Equal(208, missingTable.Number)
            ' Class is the severity the server reports with the error.
            Assert.Equal(16, missingTable.Class)
            Dim missingProc = Assert.Throws(Of SqlException)(Function() New SqlCommand("dbo.NoSuchProc", cn) With {.CommandType = CommandType.StoredProcedure}.ExecuteNonQuery())
            Assert.Equal(2812, missingProc.Number)
            Assert.Equal(3, CInt(New SqlCommand("SELECT CAST(LEN('abc') AS int)", cn).ExecuteScalar()))
        End Using
    End Sub

End Class
