''' <summary>
''' Holds the name, type, length, key flag and ordinal position of one SQL column.
''' </summary>
Public Class SqlColumnInfo
    Public Sub New()
    End Sub

    Public Property ColumnName As String

    Public Property ColumnType As String

    Public Property ColumnLength As String

    Public Property IsPrimayKey As Boolean

    Public Property OrdinalPosition As Integer

End Class
