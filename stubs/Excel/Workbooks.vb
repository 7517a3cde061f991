' Stand-in for Excel automation (Excel.Application), which cannot be had here: there is no COM
' and no Excel. This is Application.Workbooks, with only Open.
Namespace Excel

    ''' <summary>The application's open workbooks.</summary>
    <System.Runtime.InteropServices.ComVisible(True)>
    Public Class Workbooks

        Private ReadOnly mOpen As New List(Of Workbook)

        Friend Sub New()
        End Sub

        ''' <summary>Reads the workbook (.xls or .xlsx) at <paramref name="Filename"/> and returns it.
        ''' A missing or unreadable file raises an exception, as Excel's Open raises an error.</summary>
        Public Function Open(Filename As String) As Workbook
            Dim book As Workbook = Workbook.Read(Filename, Me)
            mOpen.Add(book)
            Return book
        End Function

        Friend Sub Remove(book As Workbook)
            mOpen.Remove(book)
        End Sub

        Friend Sub CloseAll()
            For Each book As Workbook In mOpen.ToArray()
                book.Close(False)
            Next
        End Sub

    End Class

End Namespace
