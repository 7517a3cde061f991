' Stand-in for Excel automation (Excel.Application), which cannot be had here: there is no COM
' and no Excel. This is the object that CreateObject("Excel.Application") makes. Mono's
' Microsoft.VisualBasic finds it by its ProgId among the assemblies in the program's folder.
Imports System.Runtime.InteropServices

Namespace Excel

    ''' <summary>The application object: its workbooks, whether it is shown, and Quit.</summary>
    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application

        Private ReadOnly mWorkbooks As Workbooks

        Public Sub New()
            mWorkbooks = New Workbooks()
        End Sub

        ''' <summary>The open workbooks; <c>Workbooks.Open(path)</c> reads one.</summary>
        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return mWorkbooks
            End Get
        End Property

        ''' <summary>Whether Excel's window would be shown. Kept, there is no window to show.</summary>
        Public Property Visible As Boolean

        ''' <summary>Ends the application: closes every workbook without saving.</summary>
        Public Sub Quit()
            mWorkbooks.CloseAll()
        End Sub

    End Class

End Namespace
