Imports System.Text.RegularExpressions

Public Class JobFileTests
    Implements IDisposable

    'Each test's job file lies alone in a folder of its own and goes when the test ends
    Private ReadOnly msPath As String = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "Job.3e+")

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(msPath)
    End Sub

    Private Sub SaveJob(ByVal frm As frmMain)
        AnswerFileDialog(frm.dlgSaveJob, msPath, Sub() frm.mnuFileSave.PerformClick())
    End Sub

    Private Function OpenJob(ByVal frm As frmMain, ByVal Path As String) As String
        Dim sMessages As String = ""
        ' The open dialog is answered with Path, and whatever messages the open raises are
        ' returned; an empty string means the job opened without complaint.
        AnswerFileDialog(frm.dlgOpenJob, Path, Sub() sMessages = Messages(Sub() frm.mnuFileOpen.PerformClick()))
        Return sMessages
    End Function

    <Fact>
    Public Sub SavedJobOpensWithWhatWasEntered()
        Dim frm As frmMain = DefaultJob()

        frm.txtCompanyName.Text = "Acme Steam"
        frm.txtProcessTemp.Text = "450"
        frm.cboSurfaceGeometries.SelectedIndex = 1
        frm.cboFuelType.SelectedIndex = 1
        frm.txtShortInterestRate.Text = "6.5"
        frm.optCold.Checked = True
        frm.cboInsulations.SelectedIndex = 3
        frm.cmdAddLayer.PerformClick()
        ' Column 4 of row 2, the added layer's thickness, is set to 2.
        frm.flxInsulationLayers.Item(4, 2).Value = "2"
        frm.mlCurrentCategory = 2
        ' Category 2, item 1 is the place Navigate(frm, 2, 1) reaches in the other tests, and
        ' reopening the job must show the economics panel again.
        frm.mlCurrentMenuItem = 1
        SaveJob(frm)
        Assert.True(IO.File.Exists(msPath))

        frm = DefaultJob()
        ' Typing into a fresh default job before opening shows that the opened file replaces the
        ' field.
        frm.txtCompanyName.Text = "Other"
        Assert.Equal("", OpenJob(frm, msPath))
        Assert.Equal("Acme Steam", frm.txtCompanyName.Text)
        Assert.Equal("450", frm.txtProcessTemp.Text)
        Assert.Equal(1, frm.cboSurfaceGeometries.SelectedIndex)
        Assert.Equal(1, frm.cboFuelType.SelectedIndex)
        Assert.Equal("6.5", frm.txtShortInterestRate.Text)
        Assert.True(frm.optCold.Checked)
        Assert.Equal(4, frm.flxInsulationLayers.Rows.Count)
        Assert.Equal(frm.cboInsulations.Items(3).ToString(), frm.flxInsulationLayers.Item(2, 2).Value)
        Assert.Equal("Fix", frm.flxInsulationLayers.Item(3, 2).Value)
        Assert.Equal("2", frm.flxInsulationLayers.Item(4, 2).Value)
        ' The date field shows today's date, not a value kept from the save, and WithoutDate drops
        ' the Date element before the files are compared.
        Assert.Equal(CStr(Today), frm.txtDate.Text)
        Assert.True(frm.pnlEconomics.Visible)
        Assert.Equal({"1", "2", ""}, {1, 2, 3}.Select(Function(r) frm.flxInsulationLayers.Item(0, r).Value & ""))
        Assert.Equal("Jacket Material", frm.flxInsulationLayers.Item(1, 3).Value)

        'Saved and opened again, the job gives the same grid and the same file
        Dim Grid = Function() String.Join("|", frm.flxInsulationLayers.Rows.Cast(Of DataGridViewRow)().SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value))))
        Dim WithoutDate = Function() Regex.Replace(IO.File.ReadAllText(msPath), "<Date>[^<]*</Date>", "")
        Dim sGrid = Grid(), sFile = WithoutDate()
        IO.File.Delete(msPath)
        SaveJob(frm)
        ' Saving the reopened job must write the same file, apart from the date.
        Assert.Equal(sFile, WithoutDate())
        Assert.Equal("", OpenJob(frm, msPath))
        Assert.Equal(sGrid, Grid())

        'A job with one layer after one with two leaves one layer
        Assert.Equal("", OpenJob(frm, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default.3e+")))
        ' Opening the one-layer Default.3e+ over the two-layer job removes the extra row, leaving
        ' three rows with the jacket on row 2.
        Assert.Equal(3, frm.flxInsulationLayers.Rows.Count)
        Assert.Equal("Jacket Material", frm.flxInsulationLayers.Item(1, 2).Value)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub JobThatCannotBeBuiltLeavesTheSavedFile()
        Dim frm As frmMain = DefaultJob()

        SaveJob(frm)
        Dim sSaved = IO.File.ReadAllText(msPath)
        ' With no fuel selected, building the job fails.
        frm.cboFuelType.SelectedIndex = -1
        Assert.StartsWith("An error has occured while saving job information.", Messages(Sub() mcApplication.SaveJob()))
        ' The failed save must leave the file saved earlier unchanged.
        Assert.Equal(sSaved, IO.File.ReadAllText(msPath))
        DefaultJob()
    End Sub

    <Fact>
    Public Sub SIJobOpensInSI()
        Dim frm As frmMain = DefaultJob()

        frm.UnitsChange("SI")
        frm.txtProcessTemp.Text = "200"
        SaveJob(frm)
        frm.UnitsChange("English")
        ' Opening the SI job switches the form back to SI, so 200 reads as °C.
        OpenJob(frm, msPath)
        Assert.True(frm.mnuUnitsSI.Checked And mcApplication.SI)
        Assert.Equal("200", frm.txtProcessTemp.Text)
        Assert.Equal("°C", frm.lblProcessTempUnits.Text)
        DefaultJob()
    End Sub

    <Fact>
    Public Sub JobOfAnotherVersionIsRefused()
        Dim frm As frmMain = DefaultJob()

        IO.File.WriteAllText(msPath, "<Job Version=""3""><ProcessTemp>999</ProcessTemp></Job>")
        Assert.Equal("File is of a different version and will not work." & vbLf, OpenJob(frm, msPath))
        ' The refused file's 999 never reaches the form, and the default 300 stays.
        Assert.Equal("300", frm.txtProcessTemp.Text)
    End Sub
End Class
