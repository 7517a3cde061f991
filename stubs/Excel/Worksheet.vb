' Stand-in for Excel automation (Excel.Application), which cannot be had here: there is no COM
' and no Excel. This is a worksheet, with only Cells(row, column).
Namespace Excel

    ''' <summary>A worksheet's cells as read from the file.</summary>
    <System.Runtime.InteropServices.ComVisible(True)>
    Public Class Worksheet

        Private ReadOnly mRows As List(Of String())

        Friend Sub New(rows As List(Of String()))
            mRows = rows
        End Sub

        ''' <summary>The cell at 1-based <paramref name="RowIndex"/> and
        ''' <paramref name="ColumnIndex"/>. A cell outside the data read is empty; one outside the
        ''' sheet's 1,048,576 rows and 16,384 columns raises an error, as Excel does.</summary>
        Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
            Get
                Dim text As String = ""
                If RowIndex < 1 OrElse RowIndex > 1048576 OrElse ColumnIndex < 1 OrElse ColumnIndex > 16384 Then
                    Throw New System.Runtime.InteropServices.COMException("Cell (" & RowIndex & ", " & ColumnIndex & ") lies outside the worksheet.")
                End If
                If RowIndex <= mRows.Count Then
                    Dim row As String() = mRows(RowIndex - 1)
                    If ColumnIndex <= row.Length Then
                        text = row(ColumnIndex - 1)
                    End If
                End If
                Return New Range(text)
            End Get
        End Property

    End Class

End Namespace
