''' <summary>
''' Imports job items from test workbooks in the test output folder and checks what reaches the main
''' form. Import answers the open-file dialog with Items.xlsx, selects the wanted item in the
''' zero-based list, and raises the list's OnDoubleClick so the pick runs as a user's double click
''' would. The tests cover the listed items and the fields filled from one of them, an unknown fuel
''' that leaves the fuel box unchanged, and a workbook without numeric keys that ends with an error
''' and an empty, hidden import window.
''' </summary>
Public Class ExcelImportTests
    ''' <summary>
    ''' File > Import from Excel with the test workbook, then a double click on item Item.
    ''' </summary>
    Private Function Import(ByVal frm As frmMain, ByVal Item As Integer) As frmExcelControl
        Dim frmExcel As frmExcelControl = Ralmetor.My.MyProject.Forms.frmExcelControl
        AnswerFileDialog(frmExcel.CommonDialog1Open, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Items.xlsx"), Sub() frm.mnuFileImport.PerformClick())
        frmExcel.lstItems.SelectedIndex = Item - 1
        ' OnDoubleClick is protected on Control, so this test reaches it only through reflection.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmExcel.lstItems, {EventArgs.Empty})
        Return frmExcel
    End Function

    <Fact>
    Public Sub PickedItemFillsTheMainWindow()
        Dim frm As frmMain = DefaultJob()

        Assert.True(frm.mnuFileImport.Enabled)
        Dim frmExcel = Import(frm, 2)
        Assert.Equal({"1: 6 in. steam header", "2: Hot water tank wall", "3: Flue gas duct"}, frmExcel.lstItems.Items.Cast(Of String)())
        Assert.Equal("Hot water tank wall", frm.txtItemDescription.Text)
        Assert.Equal("No. 2 Fuel Oil", frm.cboFuelType.Text)
        Assert.Equal("4000", frm.txtHoursPerYear.Text)
        Assert.Equal("180", frm.txtProcessTemp.Text)
        Assert.Equal("60", frm.txtAmbientTemp.Text)
        Assert.Equal("7.5", frm.txtWindSpeed.Text)
        frmExcel.Close()
    End Sub

    <Fact>
    Public Sub AFuelNamedInNoFuelKeepsThePreviousFuel()
        Dim frm As frmMain = DefaultJob()

        Dim sFuel = frm.cboFuelType.Text
        Dim frmExcel = Import(frm, 3)
        Assert.Equal("Flue gas duct", frm.txtItemDescription.Text)
        Assert.Equal(sFuel, frm.cboFuelType.Text)
        Assert.Equal("600", frm.txtProcessTemp.Text)
        frmExcel.Close()
    End Sub

    <Fact>
    Public Sub AWorkbookWithNoNumericKeyEndsWithAnError()
        Dim frm As frmMain = DefaultJob()
        Dim frmExcel As frmExcelControl = Ralmetor.My.MyProject.Forms.frmExcelControl
        Dim sMessages As String = ""
        Dim dtStart = Now

        AnswerFileDialog(frmExcel.CommonDialog1Open, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NoKeys.xlsx"), Sub() sMessages = Messages(Sub() frm.mnuFileImport.PerformClick()))
        Assert.Equal("An error has occured that does not allow the use of this feature." & vbLf, sMessages)
        ' The failed import must end within two minutes rather than hang.
        Assert.InRange((Now - dtStart).TotalSeconds, 0, 120)
        Assert.Empty(frmExcel.lstItems.Items)
        Assert.False(frmExcel.Visible)
        Assert.True(frm.Visible)
    End Sub
End Class
