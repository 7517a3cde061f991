''' <summary>
''' Each test reopens the default job through DefaultJob, so it starts from the start screen
''' whatever earlier tests changed, then checks what the form shows or how switching units between
''' English and SI converts values and back.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartFillsListsFromConfigurationAndScreenFromDefaultJob()
        Dim frm As frmMain = DefaultJob()

        Assert.True(FileIO.FileSystem.FileExists(Ralmetor.My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments & "/3EPlus/RalmetorConfig.xml"))
        Assert.Equal(26, frm.cboPipeSize.Items.Count)
        Assert.Equal(mcApplication.SurfaceGeometries.Count, frm.cboSurfaceGeometries.Items.Count)
        Assert.Equal(mcApplication.Fuels.Cast(Of CFuel)().Count(Function(f) f.Active), frm.cboFuelType.Items.Count)
        Assert.Equal("Natural Gas", frm.cboFuelType.Items(0).ToString())
        ' Navigate opens Items(Category + 1), so category 1, checked next, is this Calculations
        ' menu.
        Assert.Equal("Calculations", frm.MainMenu1.Items(2).Text)
        Assert.Equal(1, frm.mlCurrentCategory)
        Assert.True(frm.pnlCalculation.Visible)
        Assert.Equal("300", frm.txtProcessTemp.Text)
        Assert.Equal("4 in", frm.cboPipeSize.Text)
        Assert.Equal("Carbon Steel", frm.flxInsulationLayers.Item(2, 0).Value)
        Assert.Equal("Vary", frm.flxInsulationLayers.Item(3, 1).Value)
        Assert.Equal(2, Microsoft.VisualBasic.Compatibility.VB6.GetItemData(frm.cboInsulations, frm.cboInsulations.FindStringExact(frm.flxInsulationLayers.Item(2, 1).Value)))
    End Sub

    <Fact>
    Public Sub UnitsChangeConvertsTheShownValuesAndBack()
        Dim frm As frmMain = DefaultJob()

        frm.UnitsChange("SI")
        Assert.True(mcApplication.SI And mcApplication.Report.mbIsSI)
        ' 300 °F gives (300 − 32) × 5 / 9 = 148.889 °C, and the 1 in layer thickness checked below
        ' becomes 25.4 mm.
        Assert.Equal(148.889, CDbl(frm.txtProcessTemp.Text), 3)
        Assert.Equal("°C", frm.lblProcessTempUnits.Text)
        Assert.Equal(25.4, CDbl(frm.flxInsulationLayers.Item(4, 1).Value), 3)
        Assert.EndsWith("mm", frm.cboPipeSize.Text)
        ' Choosing the units already in use must not convert the shown values a second time.
        frm.UnitsChange("SI")
        Assert.Equal(148.889, CDbl(frm.txtProcessTemp.Text), 3)

        frm.UnitsChange("English")
        Assert.Equal("300", frm.txtProcessTemp.Text)
        Assert.Equal("1", frm.flxInsulationLayers.Item(4, 1).Value)
        Assert.Equal("4 in", frm.cboPipeSize.Text)
    End Sub

    <Fact>
    Public Sub ConvertedValuesKeepTheirSignificantDigits()
        Dim frm As frmMain = DefaultJob()

        frm.txtChillerMakeUpWaterCost.Text = "0.005"
        frm.UnitsChange("SI")
        Assert.Equal(0.0013209, CDbl(frm.txtChillerMakeUpWaterCost.Text), 7)
        frm.txtChillerMakeUpWaterCost.Text = "0.00132"
        frm.UnitsChange("English")
        ' The newly typed 0.00132 is what gets converted, not the earlier value: 0.00132 × about
        ' 3.785 = 0.0049967, as 0.005 ÷ 3.785 gave 0.0013209 above.
        Assert.Equal(0.0049967, CDbl(frm.txtChillerMakeUpWaterCost.Text), 7)
        ' Reopening the default job undoes the edited cost and the units for later tests.
        DefaultJob()
    End Sub
End Class
