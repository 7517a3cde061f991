Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmExcelControl
	Inherits System.Windows.Forms.Form
    Private mxlApp As Object = mcApplication.ExcelApp 'Excel.Application
    Private mxlWorkbook As Object 'Excel.Workbook
    Private mxlWorksheet As Object 'Excel.Worksheet
	Private msPath As String
	Private mlCurrentRow As Integer
	Private mlFirstRow As Integer

    Private Sub frmExcelControl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler

        CommonDialog1Open.InitialDirectory = My.Application.Info.DirectoryPath

        'set file type filters
        CommonDialog1Open.DefaultExt = ".xls"
        CommonDialog1Open.Filter = "Excel File (*.xls) | *.xls"

        If msPath = "" Then
            CommonDialog1Open.FileName = ""
        Else
            CommonDialog1Open.FileName = msPath
        End If

        CommonDialog1Open.Title = "Open File"
        CommonDialog1Open.ShowDialog()

        msPath = CommonDialog1Open.FileName

        LoadExcel()

        Exit Sub
ErrorHandler:
MsgBox("An error has occured that does not allow the use of this feature.")
Me.Close()
    End Sub
    Private Sub LoadExcel()
        On Error GoTo ErrLoadExcel


        'changed xlApp, xlWorkbook to class level variables
        mxlWorkbook = mxlApp.Workbooks.Open(msPath)
        mxlApp.Visible = True


        'get data
        LoadList()

        Exit Sub
ErrLoadExcel:
        ' The error is raised again so the Load handler shows its message and closes the form.
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub

    End Sub
    Private Sub LoadList()

        Dim lRow As Integer

        On Error GoTo HandleErrors


        mxlWorksheet = mxlWorkbook.ActiveSheet

        'start in cell a1
        lRow = 1

        'find out where data area is
        'assume first numeric key in column 1 is the first data row
        Do Until IsNumeric(mxlWorksheet.Cells(lRow, 1).Text)

            lRow = lRow + 1

        Loop

        ' This is the first row whose column 1 text is numeric. Blank and header rows above it are
        ' skipped.
        mlFirstRow = lRow

        'load the list with the part # and the contents of the
        'column to the right of the part #
        'move to next row until you run into a blank in column 2
        Do While mxlWorksheet.Cells(lRow, 2).Text <> ""

            ' The key must stay first and be followed by ":", because the double-click handler
            ' splits the list text on that colon to find the row.
            lstItems.Items.Add(mxlWorksheet.Cells(lRow, 1) & ": " & mxlWorksheet.Cells(lRow, 2))
            lRow = lRow + 1

        Loop


        Exit Sub

HandleErrors:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Sub

    End Sub

    Private Sub frmExcelControl_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Passing True saves any changes to the workbook when it is closed.
        If mxlWorkbook IsNot Nothing Then mxlWorkbook.Close(True)
        mxlApp = Nothing


    End Sub

    Private Sub lstItems_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstItems.DoubleClick


        Dim sParts() As String

        On Error GoTo HandleErrors


        'get the selected row -
        'set current active record in xls data source = row
        'that comes back from the text of the list item
        sParts = Split(lstItems.Text, ":")
        ' The number before the colon is taken as a 1-based key counted from the first data row.
        ' With data starting on row 5 and key 3, the row read is 3 + 5 - 1 = 7. Text before the
        ' colon that is not numeric makes CInt fail, and the handler ends the sub without a
        ' message.
        mlCurrentRow = CInt(sParts(0)) + mlFirstRow - 1

        'get data
        PushDataToMain()


        'put this form on the bottom of the z order
        Me.SendToBack()

        Exit Sub

HandleErrors:

    End Sub
    Private Sub PushDataToMain()

        Dim iCount As Integer
        Dim bFound As Boolean
        Dim iInitialFuelSelection As Integer

        On Error GoTo HandleErrors

        ' Blank cells leave the matching field on the main screen unchanged. Columns 2, 9, 12, 13
        ' and 14 are copied as they are.
        With mxlWorksheet

            'get part description from current row & col 2
            If .Cells(mlCurrentRow, 2) <> "" Then frmMain.txtItemDescription.Text = .Cells(mlCurrentRow, 2)


            'find the current fuel type in the xls spreadsheet
            'and then make that reflect
            'the combo in the main window
            bFound = False
            iInitialFuelSelection = frmMain.cboFuelType.SelectedIndex

            For iCount = 0 To frmMain.cboFuelType.Items.Count - 1

                ' The cell's displayed text must equal a combo item exactly for it to be selected.
                If .Cells(mlCurrentRow, 3).Text = VB6.GetItemString(frmMain.cboFuelType, iCount) Then

                    frmMain.cboFuelType.SelectedIndex = iCount
                    bFound = True

                    'if you find a match stop looking
                    Exit For

                End If

            Next iCount


            'if no match, reset the original combo selection index
            If Not bFound Then frmMain.cboFuelType.SelectedIndex = iInitialFuelSelection

            'hours/yr
            If .Cells(mlCurrentRow, 9) <> "" Then frmMain.txtHoursPerYear.Text = .Cells(mlCurrentRow, 9)

            'process temp
            If .Cells(mlCurrentRow, 12) <> "" Then frmMain.txtProcessTemp.Text = .Cells(mlCurrentRow, 12)

            'ambient temp
            If .Cells(mlCurrentRow, 13) <> "" Then frmMain.txtAmbientTemp.Text = .Cells(mlCurrentRow, 13)

            'wind speed
            If .Cells(mlCurrentRow, 14) <> "" Then frmMain.txtWindSpeed.Text = .Cells(mlCurrentRow, 14)

        End With

        Exit Sub

HandleErrors:
        MsgBox("An error has occured while copying the item to the main window.  " & Err.Number & ": " & Err.Description)
    End Sub
End Class
