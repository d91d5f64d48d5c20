' Stand-in for Microsoft.Office.Interop.Excel, the COM interop to Excel, which can't run here: the members that
' PriceUpload calls, reading the workbook's first sheet for real through ExcelDataReader.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Friend Sheet As System.Data.DataTable

        Public Property DisplayAlerts As Boolean = True

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return New Workbooks(Me)
            End Get
        End Property

        Public ReadOnly Property WorksheetFunction As WorksheetFunction
            Get
                Return New WorksheetFunction()
            End Get
        End Property

        ' A cell ("B5") or a whole column ("A:A") of the open workbook's first sheet.
        Public Function Range(ByVal cell As String) As Range
            ' Only a single-letter column followed by a row number or a colon is parsed here, so
            ' "AA1", "A1:B5" or a named range do not work as they do in Excel.
            Dim column As Integer = Asc(Char.ToUpperInvariant(cell(0))) - Asc("A"c)
            Dim rowPart As String = cell.Substring(1)
            If rowPart.StartsWith(":") Then Return New Range(Me, column, 0)
            Return New Range(Me, column, CInt(rowPart))
        End Function

        Public Sub Quit()
            Sheet = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _application As Application

        Friend Sub New(ByVal application As Application)
            _application = application
        End Sub

        Public Sub Open(ByVal fileName As String)
            Using stream = System.IO.File.Open(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Using reader = Global.ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                    Dim sheet As New System.Data.DataTable()
                    While reader.Read()
                        While sheet.Columns.Count < reader.FieldCount
                            sheet.Columns.Add("", GetType(Object))
                        End While
                        Dim values(sheet.Columns.Count - 1) As Object
                        For i As Integer = 0 To reader.FieldCount - 1
                            values(i) = reader.GetValue(i)
                        Next
                        sheet.Rows.Add(values)
                    End While
                    _application.Sheet = sheet
                End Using
            End Using
        End Sub
    End Class

    Public Class Range
        Private ReadOnly _application As Application
        Friend ReadOnly Column As Integer
        Private ReadOnly _row As Integer

        Friend Sub New(ByVal application As Application, ByVal column As Integer, ByVal row As Integer)
            _application = application
            Me.Column = column
            _row = row
        End Sub

        Friend ReadOnly Property Sheet As System.Data.DataTable
            Get
                Return _application.Sheet
            End Get
        End Property

        ' The cell's value as Excel gives it: Nothing for an empty cell, else a Double, Date, Boolean or String.
        Public ReadOnly Property Value As Object
            Get
                If _row > Sheet.Rows.Count OrElse Column >= Sheet.Columns.Count Then Return Nothing
                Dim cell As Object = Sheet.Rows(_row - 1)(Column)
                If TypeOf cell Is DBNull Then Return Nothing
                Return cell
            End Get
        End Property
    End Class

    Public Class WorksheetFunction
        ' Counts the cells of the column that are not empty.
        Public Function CountA(ByVal range As Range) As Double
            Dim count As Integer = 0
            If range.Column >= range.Sheet.Columns.Count Then Return 0
            For Each row As System.Data.DataRow In range.Sheet.Rows
                ' The range's row is ignored, so the whole column is counted. A cell holding empty
                ' text is skipped here, whereas Excel's COUNTA counts it.
                If Not TypeOf row(range.Column) Is DBNull AndAlso row(range.Column).ToString() <> "" Then count += 1
            Next
            Return count
        End Function
    End Class
End Namespace
