' Stand-in for Excel automation (Excel.Application), which cannot be had here: there is no COM
' and no Excel. This is a workbook, read whole with ExcelDataReader when it is opened.
Imports System.IO
Imports ExcelDataReader

Namespace Excel

    ''' <summary>An open workbook: its active sheet, and Close.</summary>
    <System.Runtime.InteropServices.ComVisible(True)>
    Public Class Workbook

        Private ReadOnly mActiveSheet As Worksheet
        Private mOwner As Workbooks

        Private Sub New(activeSheet As Worksheet, owner As Workbooks)
            mActiveSheet = activeSheet
            mOwner = owner
        End Sub

        ''' <summary>Reads the first sheet of the file, the one Excel shows when it opens a workbook
        ''' saved that way. The file is closed again once read.</summary>
        Friend Shared Function Read(path As String, owner As Workbooks) As Workbook
            Dim rows As New List(Of String())
            Using stream As FileStream = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                    ' The reader starts on the first sheet; each Read moves to its next row.
                    Do While reader.Read()
                        Dim row(reader.FieldCount - 1) As String
                        For i As Integer = 0 To reader.FieldCount - 1
                            row(i) = Range.TextOf(reader.GetValue(i))
                        Next
                        rows.Add(row)
                    Loop
                End Using
            End Using
            Return New Workbook(New Worksheet(rows), owner)
        End Function

        ''' <summary>The sheet the workbook opens on (its first sheet).</summary>
        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return mActiveSheet
            End Get
        End Property

        ''' <summary>Closes the workbook. The stand-in changes nothing in a workbook, so there is
        ''' nothing to save whatever <paramref name="SaveChanges"/> says.</summary>
        Public Sub Close(Optional SaveChanges As Boolean = False)
            If mOwner IsNot Nothing Then
                mOwner.Remove(Me)
                mOwner = Nothing
            End If
        End Sub

    End Class

End Namespace
