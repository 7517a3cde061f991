' Holds the application-wide state: reference collections of materials, fuels, pipe and tube
' sizes, nominal thicknesses and header text, plus the unit settings, job path, report and heat
' loss calculator. LoadConfigurationFile fills the collections from an XML configuration file and
' hands the pipe and geometry collections to the report, and SaveConfigurationFile merges
' user-created materials back into that file. OpenJob and SaveJob move one job between an XML file
' at JobPath and the controls of frmMain, copying many values into the report as well. The three
' thickness methods look up rows in a pipe's or tube's insulation thickness table, filtered by
' SystemUnits. The configuration must be loaded before a job is opened, because job files store
' material IDs that OpenJob resolves against the collections and the combo item data.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' This class holds application level parameters.  There should be only one instance of this class and that should be part of the modMain module.
''' </summary>
''' <remarks></remarks>
Friend Class CApplication

    ''' <summary>
    ''' Header strings indexed by category (0 to 5), menu item (0 to 5) and selection (0 to 10).
    ''' LoadConfigurationFile fills a slot from each HeaderText element by splitting its ID into
    ''' hundreds, tens and units digits, and HeaderText reads it back; a slot with no element stays
    ''' Nothing.
    ''' </summary>
    Private msHeaderText(5, 5, 10) As String
    'Collections
    Private mcolInsulations As New Collection
    ''' <summary>
    ''' Within this class these collections are filled only by LoadConfigurationFile. They are
    ''' 1-based and have no keys, so Item(n) means the nth entry added. SaveConfigurationFile looks
    ''' entries up with Item(ID), so an entry's position is expected to equal its ID.
    ''' </summary>
    Private mcolBaseMetals As New Collection
    Private mcolFuels As New Collection
    Private mcolJacketMaterials As New Collection
    Private mcolReportingUnits As New Collection
    Private mcolSurfaceGeometries As New Collection
    ''' <summary>
    ''' Pipe sizes in file order. The report receives this same collection at the end of
    ''' LoadConfigurationFile, and NextNominalThickness falls back to its eighth entry when no pipe
    ''' or tube is supplied.
    ''' </summary>
    Private mcolPipes As New Collection
    Private mcolTubes As New Collection
    ''' <summary>
    ''' Nominal thicknesses in file order. NextNominalThickness walks them in this order, so the
    ''' order in the configuration file decides which thickness counts as the next one.
    ''' </summary>
    Private mcolNominalThicknesses As New Collection
    Private mcolProductivityFactors As New Collection
    ''' <summary>
    ''' Set from the job file's Units element. When True, OpenJob converts several report values
    ''' before storing them in the report. It is separate from mlngSystemUnits, which drives the
    ''' thickness table lookups.
    ''' </summary>
    Private mbSI As Boolean
    Private mcHeatLossCalculator As New CHeatLossCalculator
    ''' <summary>
    ''' Created with this object and never replaced here. OpenJob writes job and economic values
    ''' into its fields, and LoadConfigurationFile assigns its pipe and geometry collections.
    ''' </summary>
    Private mcReport As New CReport
    ''' <summary>
    ''' Only stored and returned through AuditPath in this class.
    ''' </summary>
    Private msAuditPath As String

    ''' <summary>
    ''' Supply a number and pipe or tube and you get the corresponding nominal thickness.
    ''' </summary>
    ''' <param name="Number"></param>
    ''' <param name="Pipe"></param>
    ''' <param name="Tube"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function NextNominalThickness(ByVal Number As Integer, Optional ByVal Pipe As CPipe = Nothing, Optional ByVal Tube As CTube = Nothing) As CNominalThickness
        ' Walks the nominal thicknesses in collection order and, for each one, scans the pipe or
        ' tube insulation table for rows whose InsulationType is SystemUnits plus one and whose
        ' NominalThickness equals the US value. Each matching row advances a counter that starts
        ' at 2, and the method returns the nominal thickness at which the counter equals Number.
        ' Example: Number 3 passes over the first matching row (the counter goes from 2 to 3) and
        ' returns the thickness of the second.
        Dim lngCounter As Integer
        Dim cInsulationThickness As CInsulationThickness
        Dim cNominalThickness As CNominalThickness
        Dim cReturnThickness As CNominalThickness

        ' Starting at 2 means Number 2 selects the first matching row. Any Number below 2 can
        ' never match, so it goes straight to the fallback after the loops.
        lngCounter = 2
        ' When a tube is given, its table is used even if a pipe is also passed.
        If Tube IsNot Nothing Then
            For Each cNominalThickness In mcolNominalThicknesses
                For Each cInsulationThickness In Tube.InsulationThicknesses
                    ' SystemUnits 0 selects rows of InsulationType 1 and SystemUnits 1 selects
                    ' type 2; the same offset of one applies to any other value.
                    If cInsulationThickness.InsulationType = (mlngSystemUnits + 1) Then
                        ' Rows are matched against the US column of the nominal thickness whatever
                        ' the unit setting. A thickness listed twice in the table advances the
                        ' counter twice.
                        If cInsulationThickness.NominalThickness = cNominalThickness.US Then
                            If lngCounter = Number Then
                                cReturnThickness = cNominalThickness
                                ' Exit For leaves only the row loop; the check after that loop
                                ' ends the outer loop too, so the first hit is kept.
                                Exit For
                            Else
                                lngCounter = lngCounter + 1
                            End If
                        End If
                    End If
                Next cInsulationThickness
                ' Without this test the outer loop would move on to the next nominal thickness.
                ' Because the counter still equals Number, a later match would overwrite the
                ' result already found.
                If cReturnThickness IsNot Nothing Then Exit For
            Next cNominalThickness
        ElseIf Pipe IsNot Nothing Then
            For Each cNominalThickness In mcolNominalThicknesses
                For Each cInsulationThickness In Pipe.InsulationThicknesses
                    If cInsulationThickness.InsulationType = (mlngSystemUnits + 1) Then
                        If cInsulationThickness.NominalThickness = cNominalThickness.US Then
                            If lngCounter = Number Then
                                cReturnThickness = cNominalThickness
                                Exit For
                            Else
                                lngCounter = lngCounter + 1
                            End If
                        End If
                    End If
                Next cInsulationThickness
                If cReturnThickness IsNot Nothing Then Exit For
            Next cNominalThickness
        Else
            ' With neither argument, the eighth loaded pipe supplies the table. Collection indexes
            ' start at 1, and fewer than eight pipes raises an error, which this method does not
            ' catch.
            Pipe = mcolPipes.Item(8)
            For Each cNominalThickness In mcolNominalThicknesses
                For Each cInsulationThickness In Pipe.InsulationThicknesses
                    If cInsulationThickness.InsulationType = (mlngSystemUnits + 1) Then
                        If cInsulationThickness.NominalThickness = cNominalThickness.US Then
                            If lngCounter = Number Then
                                cReturnThickness = cNominalThickness
                                Exit For
                            Else
                                lngCounter = lngCounter + 1
                            End If
                        End If
                    End If
                Next cInsulationThickness
                If cReturnThickness IsNot Nothing Then Exit For
            Next cNominalThickness
        End If

        ' Fallback when counting found nothing: the Number-th nominal thickness by position.
        ' Example: Number 5 with only three matching rows returns the fifth entry of the nominal
        ' list. A Number of 0, or one beyond the list, raises an error to the caller.
        If cReturnThickness Is Nothing Then cReturnThickness = mcolNominalThicknesses.Item(Number)
        ' Writes the US value to the debug output only; it does not affect the result.
        Debug.Print(cReturnThickness.US)

        Return cReturnThickness
    End Function

    ''' <summary>
    ''' Translate nominal insulation thickness into actual thickness
    ''' </summary>
    ''' <param name="Geometry"></param>
    ''' <param name="InsulationName"></param>
    ''' <param name="NominalThickness"></param>
    ''' <param name="DimensionalSystem"></param>
    ''' <param name="Pipe">(Optional)</param>
    ''' <param name="Tube">(Optional)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetInsulationThickness(ByRef Geometry As Integer, ByRef InsulationName As String, ByRef NominalThickness As Single, ByVal DimensionalSystem As Integer, Optional ByRef Pipe As CPipe = Nothing, Optional ByRef Tube As CTube = Nothing) As Single
        ' Returns the insulation thickness based on nominal thickness supplied
        Dim cInsulationThickness As CInsulationThickness

        ' Any error jumps to the label with the return value as it stands at that moment: either
        ' the nominal input or a thickness already found.
        On Error GoTo ExitSub

        ' The nominal value is the default result. An unmatched thickness, a missing pipe or tube,
        ' or a geometry outside 1 to 4 returns the input unchanged. Example: Geometry 5 with
        ' NominalThickness 2 returns 2.
        GetInsulationThickness = NominalThickness
        ' Geometries 1 and 2 read the Pipe table and 3 and 4 read the Tube table; the argument for
        ' the other shape is ignored.
        Select Case Geometry
            Case 1, 2 'Surface is a pipe
                If Not IsNothing(Pipe) Then
                    For Each cInsulationThickness In Pipe.InsulationThicknesses
                        ' Only SystemUnits 0 (rows of InsulationType 1) and 1 (type 2) can match
                        ' for pipes, so other settings leave the nominal value. The comparison
                        ' uses the function's own value, which still holds the nominal input until
                        ' the first match.
                        If mlngSystemUnits = 0 And cInsulationThickness.InsulationType = 1 Then
                            If cInsulationThickness.NominalThickness = GetInsulationThickness Then
                                GetInsulationThickness = cInsulationThickness.ActualThickness
                                ' Stopping here keeps the first matching row. Without it, later
                                ' rows would be compared against the actual thickness just
                                ' assigned instead of the nominal input.
                                Exit For
                            End If
                        ElseIf mlngSystemUnits = 1 And cInsulationThickness.InsulationType = 2 Then
                            If cInsulationThickness.NominalThickness = GetInsulationThickness Then
                                GetInsulationThickness = cInsulationThickness.ActualThickness
                                Exit For
                            End If
                        End If
                    Next cInsulationThickness
                End If
            Case 3, 4 'Surface is a duct
                If Not IsNothing(Tube) Then
                    For Each cInsulationThickness In Tube.InsulationThicknesses
                        ' Tube rows use the same pairing of unit setting to InsulationType as pipe
                        ' rows.
                        If mlngSystemUnits = 0 And cInsulationThickness.InsulationType = 1 Then
                            If cInsulationThickness.NominalThickness = GetInsulationThickness Then
                                GetInsulationThickness = cInsulationThickness.ActualThickness
                                Exit For
                            End If
                        ElseIf mlngSystemUnits = 1 And cInsulationThickness.InsulationType = 2 Then
                            If cInsulationThickness.NominalThickness = GetInsulationThickness Then
                                GetInsulationThickness = cInsulationThickness.ActualThickness
                                Exit For
                            End If
                        ElseIf mlngSystemUnits = 2 Then
                            MsgBox("Straight thicknesses")
                        End If
                    Next cInsulationThickness
                End If
        End Select

        ' Exit Function ends the normal path before the error label, whose body is empty.
        Exit Function
ExitSub:
    End Function

    ''' <summary>
    ''' Translate nominal insulation thickness into insulation outer diameter.  This is only used for pipes and tubes.
    ''' </summary>
    ''' <param name="Geometry">Surface Geometry</param>
    ''' <param name="InsulationName"></param>
    ''' <param name="NominalThickness"></param>
    ''' <param name="Pipe"></param>
    ''' <param name="Tube"></param>
    ''' <returns>Insulation Outer Diameter</returns>
    ''' <remarks></remarks>
    Public Function GetInsulationOD(ByRef Geometry As Integer, ByRef InsulationName As String, ByRef NominalThickness As Single, Optional ByRef Pipe As CPipe = Nothing, Optional ByRef Tube As CTube = Nothing) As Single
        ' Looks up the outer diameter stored on the pipe or tube insulation row whose nominal
        ' thickness equals NominalThickness and whose InsulationType pairs with SystemUnits. It
        ' returns -1 when nothing matches. Unlike GetInsulationThickness, it compares against the
        ' argument itself, so one row's result cannot affect the test on the next row.
        Dim cInsulationThickness As CInsulationThickness

        ' An error sends control to the label, which returns -1, the same as the no-match case.
        On Error GoTo ExitSub

        ' -1 marks no result: a geometry outside 1 to 4, a missing pipe or tube, SystemUnits other
        ' than 0 or 1, or a nominal thickness absent from the table. Callers must test for it
        ' before using the value as a diameter.
        GetInsulationOD = -1
        Select Case Geometry
            Case 1, 2 'Surface is a pipe
                If Not IsNothing(Pipe) Then
                    For Each cInsulationThickness In Pipe.InsulationThicknesses
                        If mlngSystemUnits = 0 And cInsulationThickness.InsulationType = 1 Then
                            If cInsulationThickness.NominalThickness = NominalThickness Then
                                GetInsulationOD = cInsulationThickness.OD
                                ' The first matching row wins; Exit For stops the scan there.
                                Exit For
                            End If
                        ElseIf mlngSystemUnits = 1 And cInsulationThickness.InsulationType = 2 Then
                            If cInsulationThickness.NominalThickness = NominalThickness Then
                                GetInsulationOD = cInsulationThickness.OD
                                Exit For
                            End If
                        End If
                    Next cInsulationThickness
                End If
            Case 3, 4 'Surface is a duct
                If Not IsNothing(Tube) Then
                    For Each cInsulationThickness In Tube.InsulationThicknesses
                        If mlngSystemUnits = 0 And cInsulationThickness.InsulationType = 1 Then
                            If cInsulationThickness.NominalThickness = NominalThickness Then
                                GetInsulationOD = cInsulationThickness.OD
                                Exit For
                            End If
                        ElseIf mlngSystemUnits = 1 And cInsulationThickness.InsulationType = 2 Then
                            If cInsulationThickness.NominalThickness = NominalThickness Then
                                GetInsulationOD = cInsulationThickness.OD
                                Exit For
                            End If
                        End If
                    Next cInsulationThickness
                End If
        End Select

        Exit Function
ExitSub:
        ' Resets to -1 even if a diameter had been found before the error.
        GetInsulationOD = -1
    End Function

    ''' <summary>
    ''' Unit setting read by all three thickness lookups, which look for table rows whose
    ''' InsulationType equals this value plus one. It defaults to 0, and OpenJob does not change it.
    ''' </summary>
    Private mlngSystemUnits As Integer
    ''' <summary>
    ''' File path read by OpenJob and written by SaveJob; it must be set through JobPath before
    ''' either runs.
    ''' </summary>
    Private msJobPath As String

    Private mxlApp As Object
    Public bExcelInstalled As Boolean

    ''' <summary>
    '''
    ''' <remarks>0=SI, 1=USUnits, 2=Straight Metric</remarks>
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SystemUnits() As Integer
        Get
            SystemUnits = mlngSystemUnits
        End Get
        Set(ByVal value As Integer)
            ' No range check: any value is stored. NextNominalThickness compares rows against the
            ' value plus one, while the other two lookups only match for 0 and 1.
            mlngSystemUnits = value
        End Set
    End Property


    ''' <summary>
    ''' Returns and Sets the file path for the open job.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JobPath() As String
        Get
            JobPath = msJobPath
        End Get
        Set(ByVal value As String)
            ' Set this before OpenJob or SaveJob. OpenJob checks that the file exists, and SaveJob
            ' replaces any file already there.
            msJobPath = value
        End Set
    End Property

    ''' <summary>
    ''' Retursn or sets the Excel application object.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ExcelApp() As Object
        Get
            ExcelApp = mxlApp
        End Get
        Set(ByVal value As Object)
            ' Held as Object and called late bound, which Option Strict Off allows.
            ' Class_Terminate calls Quit on whatever object is stored here.
            mxlApp = value
        End Set
    End Property


    ''' <summary>
    ''' Returns and sets the path in which audit files are to be stored.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AuditPath() As String
        Get
            AuditPath = msAuditPath
        End Get
        Set(ByVal value As String)
            msAuditPath = value
        End Set
    End Property

    ''' <summary>
    ''' Contains the Report object.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Report() As CReport
        Get
            ' Returns the report created with this object; OpenJob and LoadConfigurationFile write
            ' into that same object.
            Report = mcReport
        End Get
    End Property

    ''' <summary>
    ''' Contains the HeatLossCalculator object.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HeatLossCalculator() As CHeatLossCalculator
        Get
            HeatLossCalculator = mcHeatLossCalculator
        End Get
    End Property


    ''' <summary>
    ''' SI Unit indicator
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SI() As Boolean
        Get
            SI = mbSI
        End Get
        Set(ByVal Value As Boolean)
            ' OpenJob also sets the backing field directly from the job's Units element, without
            ' going through this setter.
            mbSI = Value
        End Set
    End Property

    ''' <summary>
    ''' These collection properties return the live collections held by the class, so entries a
    ''' caller adds or removes change what the lookups and saves see.
    ''' </summary>
    Public ReadOnly Property ProductivityFactors() As Collection
        Get
            ProductivityFactors = mcolProductivityFactors
        End Get
    End Property

    Public ReadOnly Property Pipes() As Collection
        Get
            Pipes = mcolPipes
        End Get
    End Property
    Public ReadOnly Property Tubes() As Collection
        Get
            Return mcolTubes
        End Get
    End Property

    Public ReadOnly Property SurfaceGeometries() As Collection
        Get
            SurfaceGeometries = mcolSurfaceGeometries
        End Get
    End Property

    Public ReadOnly Property ReportingUnits() As Collection
        Get
            ReportingUnits = mcolReportingUnits
        End Get
    End Property

    Public ReadOnly Property Fuels() As Collection
        Get
            Fuels = mcolFuels
        End Get
    End Property

    Public ReadOnly Property JacketMaterials() As Collection
        Get
            JacketMaterials = mcolJacketMaterials
        End Get
    End Property

    ''' <summary>
    ''' Adding entries to this collection or reordering it changes which thickness
    ''' NextNominalThickness returns.
    ''' </summary>
    Public ReadOnly Property NominalThicknesses() As Collection
        Get
            Return mcolNominalThicknesses
        End Get
    End Property

    Public ReadOnly Property Insulations() As Collection
        Get
            Insulations = mcolInsulations
        End Get
    End Property

    Public ReadOnly Property BaseMetals() As Collection
        Get
            BaseMetals = mcolBaseMetals
        End Get
    End Property

    ''' <summary>
    ''' Returns header text for a category, menu item and selection, as loaded from the HeaderText
    ''' section. The indexes must stay within 0 to 5, 0 to 5 and 0 to 10, or the array access raises
    ''' an error. Example: Category 2, MenuItem 1, Selection 3 reads the text of the element with ID
    ''' 213.
    ''' </summary>
    Public Function HeaderText(ByRef Category As Short, ByRef MenuItem As Short, Optional ByRef Selection As Short = Nothing) As String
        ' Selection is a Short, so an omitted argument arrives as 0; either branch then reads slot
        ' 0.
        If IsNothing(Selection) Then
            HeaderText = msHeaderText(Category, MenuItem, 0)
        Else
            HeaderText = msHeaderText(Category, MenuItem, Selection)
        End If
    End Function

    ''' <summary>
    ''' Loads the job file at the job path into frmMain and the report. After checking the Version
    ''' attribute, it visits each child of the root once, in file order, and dispatches on the
    ''' element name; names without a Case are skipped. Base metal, insulation, jacket and fuel IDs
    ''' are resolved against the loaded collections and the combo item data, so
    ''' LoadConfigurationFile and the combo setup must run first.
    ''' </summary>
    Public Sub OpenJob()
        Dim lngRow As Integer
        Dim cBaseMetal As CBaseMetal
        Dim cInsulation As CInsulation
        Dim cJacketMaterial As CJacketMaterial
        Dim cAttribute As XmlAttribute
        Dim cElement As XmlElement
        Dim cDoc As New XmlDocument

        ' Error 91 resumes at the next statement, so an element with no text, whose FirstChild is
        ' Nothing, only skips that assignment. Any other error shows a message and stops the load,
        ' leaving the elements already read applied.
        On Error GoTo Err

        ' A missing file gives a message and an early return, with the form and report unchanged.
        If Not FileIO.FileSystem.FileExists(msJobPath) Then
            MsgBox("File not found.")
            Exit Sub
        End If

        cDoc.Load(msJobPath)

        ' The root is taken as the document's first child, so the Job element must come before any
        ' other node in the file.
        Dim cJob As XmlNode = cDoc.FirstChild

        ' The Version attribute is compared as text with 4. SaveJob writes the assembly's major
        ' version, so only files saved by a build with major version 4 open. Example: a file with
        ' Version 5 is refused with a message.
        cAttribute = cJob.Attributes.GetNamedItem("Version")
        'First check version
        If Not cAttribute.Value = "4" Then
            MsgBox("File is of a different version and will not work.")
            Exit Sub
        End If

        ' Each child is cast to XmlElement. A comment or text node among them raises a cast error,
        ' which the handler reports and which ends the load.
        For Each cElement In cJob.ChildNodes
            'Screen variables
            With frmMain
                Select Case cElement.Name

                    Case "CurrentCategory"
                        ' Option Strict Off converts the text to a number. The PipeSize case reads
                        ' this value and CurrentMenuItem, so both must come earlier in the file;
                        ' SaveJob writes them first.
                        .mlCurrentCategory = cElement.FirstChild.Value

                    Case "CurrentMenuItem"
                        .mlCurrentMenuItem = cElement.FirstChild.Value

                    Case "Units"
                        ' Units must come before the chiller and report temperature elements,
                        ' whose conversions test mbSI; SaveJob writes it third. Any text other
                        ' than SI selects English.
                        If cElement.InnerText = "SI" Then
                            mbSI = True
                            .UnitsChange("SI")
                        Else
                            mbSI = False
                            .UnitsChange("English")
                        End If

                    Case "UserName"
                        ' Values read through FirstChild.Value keep the control's previous text
                        ' when the element is empty, because reading through Nothing raises error
                        ' 91 and the assignment is skipped.
                        .txtUserName.Text = cElement.FirstChild.Value

                    Case "CompanyName"
                        .txtCompanyName.Text = cElement.FirstChild.Value

                    Case "Address"
                        .txtAddress.Text = cElement.FirstChild.Value

                    Case "CityStateZip"
                        .txtCityStateZip.Text = cElement.FirstChild.Value

                    Case "PhoneNumber"
                        .txtPhoneNumber.Text = cElement.FirstChild.Value

                    Case "ItemDescription"
                        ' InnerText returns an empty string for an empty element, so this field is
                        ' cleared rather than left as it was.
                        .txtItemDescription.Text = cElement.InnerText

                    Case "InsulationThicknessCalculationType"
                        ' The number becomes the combo's SelectedIndex. An index outside the list
                        ' raises an error other than 91, which ends the load.
                        .cboInsulationThicknessCalculationType.SelectedIndex = cElement.FirstChild.Value

                    Case "EvenIncrement"
                        .txtEvenIncrement.Text = cElement.FirstChild.Value

                    Case "ProcessTemp"
                        .txtProcessTemp.Text = cElement.FirstChild.Value

                    Case "AmbientTemp"
                        .txtAmbientTemp.Text = cElement.FirstChild.Value

                    Case "WindSpeed"
                        .txtWindSpeed.Text = cElement.FirstChild.Value

                    Case "PipeSize"
                        ' On category 2, menu item 2 the number is a surface index handed to the
                        ' report through SetSelectedSurfaces, and an empty value selects surface
                        ' 0. Elsewhere it is the pipe size combo index. SaveJob writes only the
                        ' last selected surface, or 1, so only one surface is restored.
                        If .mlCurrentCategory = 2 And .mlCurrentMenuItem = 2 Then
                            If cElement.FirstChild.Value = "" Then
                                mcReport.SetSelectedSurfaces(0, True)
                            Else
                                mcReport.SetSelectedSurfaces(cElement.FirstChild.Value, True)
                            End If
                        Else
                            .cboPipeSize.SelectedIndex = cElement.FirstChild.Value
                        End If

                    Case "DuctWidth"
                        .txtDuctWidth.Text = cElement.FirstChild.Value

                    Case "DuctDepth"
                        .txtDuctDepth.Text = cElement.FirstChild.Value


                    Case "MaxSurfaceTemp"
                        .txtMaxSurfaceTemp.Text = cElement.FirstChild.Value

                    Case "SurfaceGeometry"
                        .cboSurfaceGeometries.SelectedIndex = cElement.FirstChild.Value

                    Case "HeatFlowLimit"
                        .txtHeatFlowLimit.Text = cElement.FirstChild.Value

                    Case "DryBulbTemperature"

                    Case "WetBulbTemperature"
                        .txtWetBulbTemperature.Text = cElement.FirstChild.Value
                        cAttribute = cElement.Attributes.GetNamedItem("Selected")
                        ' Only a Selected value of True checks the option; False changes nothing
                        ' here, so the options saved as True decide the choice.
                        If cAttribute.Value = "True" Then
                            .optWetBulbTemperature.Checked = True
                        End If

                    Case "RelativeHumidity"
                        .txtRelativeHumidity.Text = cElement.FirstChild.Value
                        cAttribute = cElement.Attributes.GetNamedItem("Selected")
                        If cAttribute.Value = "True" Then
                            .optRelativeHumidity.Checked = True
                        End If


                    Case "DewPoint"
                        .txtDewPoint.Text = cElement.FirstChild.Value
                        cAttribute = cElement.Attributes.GetNamedItem("Selected")
                        If cAttribute.Value = "True" Then
                            .optDewPoint.Checked = True
                        End If

                    Case "HoursPerYear"
                        .txtHoursPerYear.Text = cElement.FirstChild.Value

                    Case "BaseMetal"
                        For Each cBaseMetal In mcolBaseMetals
                            ' The saved ID is compared with each loaded base metal. A match writes
                            ' its name into grid row 0 and selects the combo item whose item data
                            ' equals the ID; an unknown ID changes neither.
                            If cBaseMetal.ID = cElement.FirstChild.Value Then
                                .flxInsulationLayers.Item(2, 0).Value = cBaseMetal.Name
                                For lngRow = 0 To .cboBaseMetals.Items.Count - 1
                                    If VB6.GetItemData(.cboBaseMetals, lngRow) = cBaseMetal.ID Then
                                        .cboBaseMetals.SelectedIndex = lngRow
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next cBaseMetal

                    Case "Insulation"
                        cAttribute = cElement.Attributes.GetNamedItem("Layer")
                        ' The Layer attribute is the grid row for this layer; row 0 holds the base
                        ' metal and the last row holds the jacket.
                        lngRow = cAttribute.Value
                        'Before the first layer, remove the rows of any earlier layers
                        Do While lngRow = 1 And .flxInsulationLayers.Rows.Count > 3
                            .flxInsulationLayers.Rows.RemoveAt(2)
                        Loop
                        'Add this row
                        For Each cInsulation In mcolInsulations
                            ' An insulation ID missing from the collection adds no row and writes
                            ' nothing, so the jacket row stays where it is.
                            If cInsulation.ID = cElement.FirstChild.Value Then
                                ' Layer is compared as a number. A layer above Rows.Count - 2 adds
                                ' a row at the end, which the Jacket element fills; the layer takes
                                ' row lngRow, the jacket's row until then.
                                If cAttribute.Value > .flxInsulationLayers.Rows.Count - 2 Then
                                    .flxInsulationLayers.Rows.Add()
                                    Debug.Print(.flxInsulationLayers.Rows.Count)
                                End If
                                ' Example: with 3 rows, layer 1 is not above 1 and overwrites row
                                ' 1. Layer 2 is above 1, so a fourth row is added and layer 2
                                ' fills row 2, leaving row 3 for the jacket.
                                .flxInsulationLayers.Item(0, lngRow).Value = cAttribute.Value
                                .flxInsulationLayers.Item(1, lngRow).Value = "Insulation"
                                .flxInsulationLayers.Item(2, lngRow).Value = cInsulation.Name
                                cAttribute = cElement.Attributes.GetNamedItem("Locked")
                                ' Locked and Thickness are copied as stored. A missing attribute
                                ' raises error 91, which skips only that cell.
                                .flxInsulationLayers.Item(3, lngRow).Value = cAttribute.Value
                                cAttribute = cElement.Attributes.GetNamedItem("Thickness")
                                .flxInsulationLayers.Item(4, lngRow).Value = cAttribute.Value
                                Exit For
                            End If
                        Next cInsulation

                    Case "Jacket"
                        For Each cJacketMaterial In mcolJacketMaterials
                            ' The jacket always fills the last grid row, so Jacket must come after
                            ' the Insulation elements. Its display text is the emittance, a space
                            ' and the name; SaveJob rebuilds that text to find the ID again, so
                            ' both places must keep the same format.
                            If cJacketMaterial.ID = cElement.InnerText Then
                                .flxInsulationLayers.Item(1, .flxInsulationLayers.Rows.Count - 1).Value = "Jacket Material"
                                .flxInsulationLayers.Item(2, .flxInsulationLayers.Rows.Count - 1).Value = cJacketMaterial.Emittance & " " & cJacketMaterial.Name
                                For lngRow = 0 To .cboJacketMaterials.Items.Count - 1
                                    If VB6.GetItemData(.cboJacketMaterials, lngRow) = cJacketMaterial.ID Then
                                        .cboJacketMaterials.SelectedIndex = lngRow
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        Next cJacketMaterial

                    Case "Fuel"
                        For lngRow = 0 To .cboFuelType.Items.Count - 1
                            ' Selects the fuel combo item whose item data equals the saved fuel
                            ' ID; with no such item the selection is unchanged.
                            If VB6.GetItemData(.cboFuelType, lngRow) = cElement.FirstChild.Value Then
                                .cboFuelType.SelectedIndex = lngRow
                                Exit For
                            End If
                        Next lngRow

                    Case "HeatContent"
                        .txtHeatContent.Text = cElement.FirstChild.Value

                    Case "FuelCost"
                        .txtFuelCost.Text = cElement.FirstChild.Value

                    Case "ConversionEfficiency"
                        .txtConversionEfficiency.Text = cElement.FirstChild.Value

                    Case "JobName"
                        .txtJobName.Text = cElement.FirstChild.Value
                        ' Job name and path go to both the form and the report fields.
                        mcReport.msJobName = cElement.FirstChild.Value

                    Case "Path"
                        .txtPath.Text = cElement.FirstChild.Value
                        mcReport.msPath = cElement.FirstChild.Value

                    Case "ReportName"
                        ' ChildNodes.Count is used as the condition, so an empty element skips
                        ' both the control and the report field instead of going through error 91.
                        If cElement.ChildNodes.Count Then
                            .txtReportName.Text = cElement.FirstChild.Value
                            mcReport.msProjectName = cElement.FirstChild.Value
                        End If

                    Case "ProjectNumber"
                        If cElement.ChildNodes.Count Then
                            .txtProjectNumber.Text = cElement.FirstChild.Value
                            mcReport.msProjectNumber = cElement.FirstChild.Value
                        End If

                    Case "System"
                        If cElement.ChildNodes.Count Then
                            .txtSystem.Text = cElement.FirstChild.Value
                            mcReport.msSystem = cElement.FirstChild.Value
                        End If

                    Case "Date"
                        ' The saved date is ignored: the form and the report both get today's
                        ' date.
                        .txtDate.Text = Today
                        mcReport.msDate = Today

                    Case "Location"
                        If cElement.ChildNodes.Count Then
                            .txtLocation.Text = cElement.FirstChild.Value
                            mcReport.msLocation = cElement.FirstChild.Value
                        End If

                    Case "Engineer"
                        If cElement.ChildNodes.Count Then
                            .txtEngineer.Text = cElement.FirstChild.Value
                            mcReport.msEngineer = cElement.FirstChild.Value
                        End If

                    Case "Contact"
                        If cElement.ChildNodes.Count Then
                            .txtContact.Text = cElement.FirstChild.Value
                            mcReport.msContact = cElement.FirstChild.Value
                        End If

                    Case "Phone"
                        If cElement.ChildNodes.Count Then
                            .txtPhone.Text = cElement.FirstChild.Value
                            mcReport.msPhone = cElement.FirstChild.Value
                        End If

                    Case "HotSurface"
                        ' Any text other than True, including an empty element, selects the cold
                        ' option, and the report flag follows the buttons.
                        If cElement.InnerText = "True" Then
                            .optHot.Checked = True
                            .optCold.Checked = False
                            mcReport.mbIsHotSurface = True
                        Else
                            .optHot.Checked = False
                            .optCold.Checked = True
                            mcReport.mbIsHotSurface = False
                        End If

                    Case "NewApplication"
                        If cElement.InnerText = "True" Then
                            .optNew.Checked = True
                            .optRetrofit.Checked = False
                            mcReport.mbIsNew = True
                        Else
                            .optNew.Checked = False
                            .optRetrofit.Checked = True
                            mcReport.mbIsNew = False
                        End If

                    Case "ChillerCondensorFactor"
                        .txtChillerCondensorFactor.Text = cElement.FirstChild.Value
                        mcReport.msngChillerCondensorFactor = cElement.FirstChild.Value

                    Case "ChillerCoefficientOfPerformance"
                        .txtChillerCoefficientOfPerformance.Text = cElement.FirstChild.Value
                        mcReport.msngChillerCoefficientOfPerformance = cElement.FirstChild.Value

                    Case "ChillerWetBulbTemperature"
                        .txtChillerWetBulbTemperature.Text = cElement.FirstChild.Value
                        ' With SI units the control shows the file's value while the report gets
                        ' that value passed through CToF. Report fields therefore keep one unit
                        ' system whichever system the job uses.
                        If mbSI Then
                            mcReport.msngChillerWetBulbTemperature = CToF(cElement.FirstChild.Value)
                        Else
                            mcReport.msngChillerWetBulbTemperature = cElement.FirstChild.Value
                        End If

                    Case "ChillerRelativeHumidity"
                        .txtChillerRelativeHumidity.Text = cElement.FirstChild.Value
                        mcReport.msngChillerRelativeHumidity = cElement.FirstChild.Value

                    Case "ChillerMakeUpWaterCost"
                        .txtChillerMakeUpWaterCost.Text = cElement.FirstChild.Value
                        ' The water cost is split the same way: the control keeps the file text
                        ' and, with SI units, the report gets the value through LitersToGallons.
                        If mbSI Then
                            mcReport.msngChillerMakeUpWaterCost = LitersToGallons(cElement.FirstChild.Value)
                        Else
                            mcReport.msngChillerMakeUpWaterCost = cElement.FirstChild.Value
                        End If

                    Case "ChillerMakeUpWaterInflationRate"
                        .txtChillerMakeUpWaterInflationRate.Text = cElement.FirstChild.Value
                        mcReport.msngChillerMakeUpWaterInflationRate = cElement.FirstChild.Value

                    Case "AnnualInflationRate"
                        .txtAnnualInflationRate.Text = cElement.FirstChild.Value

                    Case "ShortInterestRate"
                        .txtShortInterestRate.Text = cElement.FirstChild.Value

                    Case "ShortTaxRate"
                        .txtShortTaxRate.Text = cElement.FirstChild.Value

                    Case "PlantDepreciationPeriod"
                        .txtPlantDepreciationPeriod.Text = cElement.FirstChild.Value
                        mcReport.msngPlantDepreciationPeriod = cElement.FirstChild.Value

                    Case "ShortInsulationDepreciationPeriod"
                        .txtShortInsulationDepreciationPeriod.Text = cElement.FirstChild.Value

                    Case "InvestmentRate"
                        .txtInvestmentRate.Text = cElement.FirstChild.Value
                        mcReport.msngInvestmentRate = cElement.FirstChild.Value

                    Case "InsulationMaintenancePercent"
                        .txtInsulationMaintenancePercent.Text = cElement.FirstChild.Value
                        mcReport.msngInsulationMaintenancePercent = cElement.FirstChild.Value

                    Case "FuelMaintenancePercent"
                        .txtFuelMaintenancePercent.Text = cElement.FirstChild.Value
                        mcReport.msngFuelMaintenancePercent = cElement.FirstChild.Value

                    Case "PaybackReferenceThickness"
                        .txtPaybackReferenceThickness.Text = cElement.FirstChild.Value
                        mcReport.msngReferenceThickness = cElement.FirstChild.Value

                    Case "ReportAllSurfaces"
                        ' Any text other than True selects the select-surfaces option and clears
                        ' the report's flag.
                        If cElement.FirstChild.Value = "True" Then
                            .optReportAllSurfaces.Checked = True
                            .optReportSelectSurfaces.Checked = False
                            mcReport.mbReportAllSurfaces = True
                        Else
                            .optReportAllSurfaces.Checked = False
                            .optReportSelectSurfaces.Checked = True
                            mcReport.mbReportAllSurfaces = False
                        End If

                    Case "EngineeringReport"
                        If cElement.FirstChild.Value = "True" Then
                            .optEngineeringReport.Checked = True
                            .optTablesReport.Checked = False
                            mcReport.mbIsEngineeringReport = True
                        Else
                            .optEngineeringReport.Checked = False
                            .optTablesReport.Checked = True
                            mcReport.mbIsEngineeringReport = False
                        End If

                    Case "ReportStartingTemperature"
                        .txtReportStartingTemperature.Text = cElement.FirstChild.Value
                        If mbSI Then
                            ' The starting temperature is an absolute value and goes through CToF,
                            ' while the increment below is a difference and is only scaled by 1.8.
                            mcReport.msngStartingTemp = CToF(cElement.FirstChild.Value)
                        Else
                            mcReport.msngStartingTemp = cElement.FirstChild.Value
                        End If

                    Case "ReportTemperatureIncrement"
                        .txtReportTemperatureIncrement.Text = cElement.FirstChild.Value
                        If mbSI Then
                            ' Example: an increment of 10 in the file is stored in the report as
                            ' 18. No offset is added because a step size has none.
                            mcReport.msngTempIncrement = CSng(cElement.FirstChild.Value) * 1.8
                        Else
                            mcReport.msngTempIncrement = cElement.FirstChild.Value
                        End If

                    Case "ReportInstallationComplexity"
                        ' Complexity is stored as a combo index. The price and labor values after
                        ' it only fill controls and are not copied to the report here.
                        .cboReportInstallationComplexity.SelectedIndex = cElement.FirstChild.Value

                    Case "PipeInsulationPrice"
                        .txtPipeInsulationPrice.Text = cElement.FirstChild.Value

                    Case "BoardInsulationPrice"
                        .txtBoardInsulationPrice.Text = cElement.FirstChild.Value

                    Case "LaborRate"
                        .txtLaborRate.Text = cElement.FirstChild.Value

                    Case "LaborProductivity"
                        .txtLaborProductivityFactor.Text = cElement.FirstChild.Value

                End Select
            End With
        Next cElement

        'Run the FEA method if it is selected
        If mcReport.mbFEAMethod And Not (Right(msJobPath, 11) = "Default.3e+") Then
            ' GetFEA runs only when the report's FEA flag is already set and the job path does not
            ' end with the default job file name. It is reached only if the element loop finished
            ' without an error other than 91.
            mcReport.GetFEA()
        End If
        Exit Sub

Err:
        ' Error 91 comes from reading through Nothing, such as FirstChild of an empty element or a
        ' missing attribute. Resuming keeps one bad field from stopping the whole load.
        If Err.Number = 91 Then Resume Next
        ' Other errors are reported with their number and description and are not raised to the
        ' caller.
        MsgBox("An error has occured while opening job information.  " & Err.Number & ": " & Err.Description)
    End Sub


    ''' <summary>
    ''' Builds a new job document from frmMain and the report's surface selection and writes it to
    ''' the job path. Elements are appended in a fixed order that OpenJob relies on:
    ''' CurrentCategory, CurrentMenuItem and Units first, then the insulation layers from grid row 1
    ''' down, with the jacket after them. Material choices are saved as IDs, found by matching the
    ''' displayed names against the collections.
    ''' </summary>
    Public Sub SaveJob()
        Dim lngRow As Integer
        Dim cBaseMetal As CBaseMetal
        Dim cInsulation As CInsulation
        Dim cJacketMaterial As CJacketMaterial
        Dim cAttribute As XmlAttribute
        Dim cNodeItem As XmlElement
        Dim cDoc As New XmlDocument

        ' Errors show a message and stop. Because Save is the last step, no partial document is
        ' written, and a job file already at msJobPath is kept when building the document fails.
        On Error GoTo Err

        ' Job becomes the document's only top-level node, which OpenJob reads as FirstChild.
        Dim cJob As XmlNode = cDoc.CreateElement("Job")
        cDoc.AppendChild(cJob)

        cAttribute = cDoc.CreateAttribute("Version")
        ' The assembly's major version is written as text, and OpenJob only accepts 4.
        cAttribute.Value = My.Application.Info.Version.Major
        cJob.Attributes.SetNamedItem(cAttribute)

        With frmMain
            'Screen variables
            cNodeItem = cDoc.CreateElement("CurrentCategory")
            ' Numbers become text implicitly under Option Strict Off, and OpenJob converts them
            ' back the same way.
            cNodeItem.InnerText = .mlCurrentCategory
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("CurrentMenuItem")
            cNodeItem.InnerText = .mlCurrentMenuItem
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Units")
            If mbSI Then
                cNodeItem.InnerText = "SI"
            Else
                cNodeItem.InnerText = "English"
            End If
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("UserName")
            cNodeItem.InnerText = .txtUserName.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("CompanyName")
            cNodeItem.InnerText = .txtCompanyName.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Address")
            cNodeItem.InnerText = .txtAddress.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("CityStateZip")
            cNodeItem.InnerText = .txtCityStateZip.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("PhoneNumber")
            cNodeItem.InnerText = .txtPhoneNumber.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ItemDescription")
            cNodeItem.InnerText = .txtItemDescription.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("InsulationThicknessCalculationType")
            cNodeItem.InnerText = .cboInsulationThicknessCalculationType.SelectedIndex
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("EvenIncrement")
            cNodeItem.InnerText = .txtEvenIncrement.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ProcessTemp")
            cNodeItem.InnerText = .txtProcessTemp.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("AmbientTemp")
            cNodeItem.InnerText = .txtAmbientTemp.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("WindSpeed")
            cNodeItem.InnerText = .txtWindSpeed.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("PipeSize")
            ' On category 2, menu item 2 the pipe size slot stores a report surface index instead.
            ' Positions 0 to 28 are checked, and the last selected one is kept, or 1 when none is
            ' selected. Example: with surfaces 3 and 7 selected, 7 is saved.
            If .mlCurrentCategory = 2 And .mlCurrentMenuItem = 2 Then
                For lngRow = 0 To 28
                    If mcReport.GetSelectedSurfaces(lngRow) Then cNodeItem.InnerText = lngRow
                Next lngRow
                If cNodeItem.InnerText = "" Then
                    cNodeItem.InnerText = 1
                End If
            Else
                cNodeItem.InnerText = .cboPipeSize.SelectedIndex
            End If
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("DuctWidth")
            cNodeItem.InnerText = .txtDuctWidth.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("DuctDepth")
            cNodeItem.InnerText = .txtDuctDepth.Text
            cJob.AppendChild(cNodeItem)
            cNodeItem = cDoc.CreateElement("MaxSurfaceTemp")
            cNodeItem.InnerText = .txtMaxSurfaceTemp.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("SurfaceGeometry")
            cNodeItem.InnerText = .cboSurfaceGeometries.SelectedIndex
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("HeatFlowLimit")
            cNodeItem.InnerText = .txtHeatFlowLimit.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("WetBulbTemperature")
            cNodeItem.InnerText = .txtWetBulbTemperature.Text
            cAttribute = cDoc.CreateAttribute("Selected")
            ' The Selected attribute records which of wet bulb, relative humidity and dew point is
            ' active; OpenJob checks only the options saved as True.
            If .optWetBulbTemperature.Checked Then
                cAttribute.Value = "True"
            Else
                cAttribute.Value = "False"
            End If
            cNodeItem.Attributes.SetNamedItem(cAttribute)
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("RelativeHumidity")
            cNodeItem.InnerText = .txtRelativeHumidity.Text
            cAttribute = cDoc.CreateAttribute("Selected")
            If .optRelativeHumidity.Checked Then
                cAttribute.Value = "True"
            Else
                cAttribute.Value = "False"
            End If
            cNodeItem.Attributes.SetNamedItem(cAttribute)
            cJob.AppendChild(cNodeItem)


            cNodeItem = cDoc.CreateElement("DewPoint")
            cNodeItem.InnerText = .txtDewPoint.Text
            cAttribute = cDoc.CreateAttribute("Selected")
            If .optDewPoint.Checked Then
                cAttribute.Value = "True"
            Else
                cAttribute.Value = "False"
            End If
            cNodeItem.Attributes.SetNamedItem(cAttribute)
            cJob.AppendChild(cNodeItem)


            cNodeItem = cDoc.CreateElement("HoursPerYear")
            cNodeItem.InnerText = .txtHoursPerYear.Text
            cJob.AppendChild(cNodeItem)

            'First the base metal
            For lngRow = 0 To .flxInsulationLayers.Rows.Count - 1
                ' Rows labelled Base Metal are turned back into an ID by matching the name in
                ' column 2 against the loaded base metals. A name with no match writes no element.
                If .flxInsulationLayers.Item(1, lngRow).Value = "Base Metal" Then
                    For Each cBaseMetal In mcolBaseMetals
                        If cBaseMetal.Name = .flxInsulationLayers.Item(2, lngRow).Value Then
                            cNodeItem = cDoc.CreateElement("BaseMetal")
                            cNodeItem.InnerText = cBaseMetal.ID
                            cJob.AppendChild(cNodeItem)
                            Exit For
                        End If
                    Next cBaseMetal
                End If
            Next lngRow

            'Insulations
            For lngRow = 1 To .flxInsulationLayers.Rows.Count - 1
                ' Insulation rows are scanned from row 1 in grid order. Layer 1 is therefore
                ' written before the others, which OpenJob needs so it can trim the grid first.
                If .flxInsulationLayers.Item(1, lngRow).Value = "Insulation" Then
                    For Each cInsulation In mcolInsulations
                        If cInsulation.Name = .flxInsulationLayers.Item(2, lngRow).Value Then
                            cNodeItem = cDoc.CreateElement("Insulation")
                            cNodeItem.InnerText = cInsulation.ID
                            cAttribute = cDoc.CreateAttribute("Layer")
                            ' Column 0 holds the layer number, which OpenJob uses as the row
                            ' index.
                            cAttribute.Value = .flxInsulationLayers.Item(0, lngRow).Value
                            cNodeItem.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("Locked")
                            ' Only the exact text Fix is kept; any other value in the locked
                            ' column is saved as Vary.
                            If .flxInsulationLayers.Item(3, lngRow).Value = "Fix" Then
                                cAttribute.Value = "Fix"
                            Else
                                cAttribute.Value = "Vary"
                            End If
                            cNodeItem.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("Thickness")
                            cAttribute.Value = .flxInsulationLayers.Item(4, lngRow).Value
                            cNodeItem.Attributes.SetNamedItem(cAttribute)
                            cJob.AppendChild(cNodeItem)
                            Exit For
                        End If
                    Next cInsulation
                End If
            Next lngRow

            'Jacket Materials
            For lngRow = 1 To .flxInsulationLayers.Rows.Count - 1
                If .flxInsulationLayers.Item(1, lngRow).Value = "Jacket Material" Then
                    For Each cJacketMaterial In mcolJacketMaterials
                        ' The display text is rebuilt from emittance and name, the same form
                        ' OpenJob writes, and the first jacket material with that text supplies
                        ' the ID.
                        If cJacketMaterial.Emittance & " " & cJacketMaterial.Name = .flxInsulationLayers.Item(2, lngRow).Value Then
                            cNodeItem = cDoc.CreateElement("Jacket")
                            cNodeItem.InnerText = cJacketMaterial.ID
                            cJob.AppendChild(cNodeItem)
                            Exit For
                        End If
                    Next cJacketMaterial
                End If
            Next lngRow

            cNodeItem = cDoc.CreateElement("Fuel")
            ' The item data of the selected fuel is saved as the ID, which OpenJob matches against
            ' the combo's item data.
            cNodeItem.InnerText = VB6.GetItemData(.cboFuelType, .cboFuelType.SelectedIndex)
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("HeatContent")
            cNodeItem.InnerText = .txtHeatContent.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("FuelCost")
            cNodeItem.InnerText = .txtFuelCost.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ConversionEfficiency")
            cNodeItem.InnerText = .txtConversionEfficiency.Text
            cJob.AppendChild(cNodeItem)

            'Report variables
            'Job data
            cNodeItem = cDoc.CreateElement("JobName")
            cNodeItem.InnerText = .txtJobName.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Path")
            cNodeItem.InnerText = .txtPath.Text
            cJob.AppendChild(cNodeItem)


            cNodeItem = cDoc.CreateElement("ReportUnits")
            cNodeItem.InnerText = .cboReportingUnits.SelectedIndex
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ReportName")
            cNodeItem.InnerText = .txtReportName.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ProjectNumber")
            cNodeItem.InnerText = .txtProjectNumber.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("System")
            cNodeItem.InnerText = .txtSystem.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Date")
            ' The date text is written, but OpenJob replaces it with today's date when reading.
            cNodeItem.InnerText = .txtDate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Location")
            cNodeItem.InnerText = .txtLocation.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Engineer")
            cNodeItem.InnerText = .txtEngineer.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Contact")
            cNodeItem.InnerText = .txtContact.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("Phone")
            cNodeItem.InnerText = .txtPhone.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("HotSurface")
            If .optHot.Checked Then
                cNodeItem.InnerText = "True"
            Else
                cNodeItem.InnerText = "False"
            End If
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("NewApplication")
            If .optNew.Checked Then
                cNodeItem.InnerText = "True"
            Else
                cNodeItem.InnerText = "False"
            End If
            cJob.AppendChild(cNodeItem)


            cNodeItem = cDoc.CreateElement("ChillerCondensorFactor")
            cNodeItem.InnerText = .txtChillerCondensorFactor.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ChillerCoefficientOfPerformance")
            cNodeItem.InnerText = .txtChillerCoefficientOfPerformance.Text
            cJob.AppendChild(cNodeItem)


            cNodeItem = cDoc.CreateElement("ChillerWetBulbTemperature")
            ' Values are saved as the text shown, in the job's own units; OpenJob does the
            ' conversions for the report when reading.
            cNodeItem.InnerText = .txtChillerWetBulbTemperature.Text
            cJob.AppendChild(cNodeItem)


            cNodeItem = cDoc.CreateElement("ChillerRelativeHumidity")
            cNodeItem.InnerText = .txtChillerRelativeHumidity.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ChillerMakeUpWaterCost")
            cNodeItem.InnerText = .txtChillerMakeUpWaterCost.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ChillerMakeUpWaterInflationRate")
            cNodeItem.InnerText = .txtChillerMakeUpWaterInflationRate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("AnnualInflationRate")
            cNodeItem.InnerText = .txtAnnualInflationRate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ShortInterestRate")
            cNodeItem.InnerText = .txtShortInterestRate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ShortTaxRate")
            cNodeItem.InnerText = .txtShortTaxRate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("PlantDepreciationPeriod")
            cNodeItem.InnerText = .txtPlantDepreciationPeriod.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ShortInsulationDepreciationPeriod")
            cNodeItem.InnerText = .txtShortInsulationDepreciationPeriod.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("InvestmentRate")
            cNodeItem.InnerText = .txtInvestmentRate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("InsulationMaintenancePercent")
            cNodeItem.InnerText = .txtInsulationMaintenancePercent.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("FuelMaintenancePercent")
            cNodeItem.InnerText = .txtFuelMaintenancePercent.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("PaybackReferenceThickness")
            cNodeItem.InnerText = .txtPaybackReferenceThickness.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ReportAllSurfaces")
            If .optReportAllSurfaces.Checked Then
                cNodeItem.InnerText = "True"
            Else
                cNodeItem.InnerText = "False"
            End If
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("EngineeringReport")
            If .optEngineeringReport.Checked Then
                cNodeItem.InnerText = "True"
            Else
                cNodeItem.InnerText = "False"
            End If
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ReportStartingTemperature")
            cNodeItem.InnerText = .txtReportStartingTemperature.Text
            cJob.AppendChild(cNodeItem)
            cNodeItem = cDoc.CreateElement("ReportTemperatureIncrement")
            cNodeItem.InnerText = .txtReportTemperatureIncrement.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("ReportInstallationComplexity")
            cNodeItem.InnerText = .cboReportInstallationComplexity.SelectedIndex
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("PipeInsulationPrice")
            cNodeItem.InnerText = .txtPipeInsulationPrice.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("BoardInsulationPrice")
            cNodeItem.InnerText = .txtBoardInsulationPrice.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("LaborRate")
            cNodeItem.InnerText = .txtLaborRate.Text
            cJob.AppendChild(cNodeItem)

            cNodeItem = cDoc.CreateElement("LaborProductivity")
            cNodeItem.InnerText = .txtLaborProductivityFactor.Text
            cJob.AppendChild(cNodeItem)

        End With

        'If the file exists, delete it
        If FileIO.FileSystem.FileExists(msJobPath) Then FileIO.FileSystem.DeleteFile(msJobPath)

        cDoc.Save(msJobPath)
        Exit Sub
Err:
        ' The message shows the error number and description; nothing is raised to the caller.
        MsgBox("An error has occured while saving job information.  " & Err.Number & ": " & Err.Description)
    End Sub

    ''' <summary>
    ''' Rewrites the material sections of an existing configuration file from the in-memory
    ''' collections. For Insulations, BaseMetals, JacketMaterials and Fuels, it drops every entry
    ''' not created by System, updates Active on the System entries, then appends every non-System
    ''' entry from the collection. Other sections are saved back unchanged. With an empty path, the
    ''' default file under the user's Documents folder is used.
    ''' </summary>
    Public Sub SaveConfigurationFile(Optional ByRef sPath As String = "")
        Dim lngCounter As Integer
        Dim cBaseMetal As CBaseMetal
        Dim cFuel As CFuel
        Dim cInsulation As CInsulation
        Dim cJacketMaterial As CJacketMaterial
        Dim cPollutant As CPollutant
        Dim cTemperaturePoint As CTemperaturePoint
        Dim cAttribute As XmlAttribute
        Dim cElement As XmlElement
        Dim cNodeItem As XmlElement
        Dim cElements As XmlElement
        Dim cPointElement As XmlElement

        Dim cDoc As New XmlDocument

        ' Every error, including a missing file, ends the method with a message. Because Save is
        ' the last step, the file on disk is left unchanged in that case.
        On Error GoTo ExitProc

        ' sPath is ByRef, so a caller that passes an empty variable gets the default path back in
        ' it.
        If sPath = "" Then
            sPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\3EPlus\RalmetorConfig.xml"
        End If

        cDoc.Load(sPath)

        Dim cConfiguration As XmlNode = cDoc.FirstChild

        ' Each root child is cast to XmlElement, so a comment node among them ends the method
        ' through the handler.
        For Each cNodeItem In cConfiguration.ChildNodes
            If cNodeItem.Name = "Insulations" Then
                'First clear the system defined insulation configuration
                For lngCounter = cNodeItem.ChildNodes.Count - 1 To 0 Step -1
                    ' Children are visited from the last index down, so removing one does not
                    ' shift the indexes still to be visited. Example: with three children,
                    ' removing index 2 leaves 1 and 0 in place. Each child needs a CreatedBy
                    ' attribute; without one, GetNamedItem returns Nothing and the handler ends
                    ' the save before anything is written.
                    If Not cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("CreatedBy").Value = "System" Then
                        cNodeItem.RemoveChild(cNodeItem.ChildNodes.Item(lngCounter))
                    Else 'Just update the active field
                        ' A System entry takes its Active value from the collection item at the
                        ' position given by its ID, read late-bound, so the loaded order must
                        ' match the IDs. The Boolean is written as True or False.
                        cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("Active").Value = mcolInsulations.Item(CInt(cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("ID").Value)).active
                    End If
                Next lngCounter
                'Now Put in the ones from the collection
                For Each cInsulation In mcolInsulations
                    ' Only entries not created by System are rebuilt, so user additions, edits and
                    ' deletions in the collection all reach the file.
                    If Not cInsulation.CreatedBy = "System" Then
                        cElements = cDoc.CreateElement("Insulation")
                        cAttribute = cDoc.CreateAttribute("ID")
                        cAttribute.Value = cInsulation.ID
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Active")
                        If cInsulation.Active Then
                            cAttribute.Value = "True"
                        Else
                            cAttribute.Value = "False"
                        End If
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Name")
                        cAttribute.Value = cInsulation.Name
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("CreatedBy")
                        cAttribute.Value = cInsulation.CreatedBy
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("InsulationType")
                        cAttribute.Value = cInsulation.InsulationType
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("MaxTemp")
                        cAttribute.Value = cInsulation.MaxTemp
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("MinTemp")
                        cAttribute.Value = cInsulation.MinTemp
                        cElements.Attributes.SetNamedItem(cAttribute)
                        ' When any of A, B or C is non-zero, the coefficients are written and the
                        ' temperature points are not; otherwise the points are written as child
                        ' elements. Example: A 0, B 0 and C 0.5 save only the coefficients.
                        If Not (cInsulation.A = 0) Or Not (cInsulation.B = 0) Or Not (cInsulation.C = 0) Then
                            cAttribute = cDoc.CreateAttribute("A")
                            cAttribute.Value = cInsulation.A
                            cElements.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("B")
                            cAttribute.Value = cInsulation.B
                            cElements.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("C")
                            cAttribute.Value = cInsulation.C
                            cElements.Attributes.SetNamedItem(cAttribute)
                        Else
                            For Each cTemperaturePoint In cInsulation.TemperaturePoints
                                cPointElement = cDoc.CreateElement("TemperaturePoint")

                                cAttribute = cDoc.CreateAttribute("Row")
                                cAttribute.Value = cTemperaturePoint.Row
                                cPointElement.Attributes.SetNamedItem(cAttribute)
                                cAttribute = cDoc.CreateAttribute("Temperature")
                                cAttribute.Value = cTemperaturePoint.Temperature
                                cPointElement.Attributes.SetNamedItem(cAttribute)
                                cAttribute = cDoc.CreateAttribute("Conductivity")
                                cAttribute.Value = cTemperaturePoint.Conductivity
                                cPointElement.Attributes.SetNamedItem(cAttribute)
                                cElements.AppendChild(cPointElement)
                            Next cTemperaturePoint
                        End If
                        ' New entries go after the System entries kept in the section.
                        cNodeItem.AppendChild(cElements)
                    End If
                Next cInsulation
            End If

            If cNodeItem.Name = "BaseMetals" Then
                For lngCounter = cNodeItem.ChildNodes.Count - 1 To 0 Step -1
                    ' The same remove-and-rebuild pass for base metals, running backwards for the
                    ' same reason.
                    If Not cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("CreatedBy").Value = "System" Then
                        cNodeItem.RemoveChild(cNodeItem.ChildNodes.Item(lngCounter))
                    Else 'Just update the active field
                        ' Relies on the same rule that a base metal's position equals its ID.
                        cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("Active").Value = mcolBaseMetals.Item(CInt(cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("ID").Value)).active
                    End If
                Next lngCounter
                For Each cBaseMetal In mcolBaseMetals
                    If Not cBaseMetal.CreatedBy = "System" Then
                        cElement = cDoc.CreateElement("BaseMetal")
                        cAttribute = cDoc.CreateAttribute("ID")
                        cAttribute.Value = cBaseMetal.ID
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Active")
                        If cBaseMetal.Active Then
                            cAttribute.Value = "True"
                        Else
                            cAttribute.Value = "False"
                        End If
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Name")
                        cAttribute.Value = cBaseMetal.Name
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("CreatedBy")
                        cAttribute.Value = cBaseMetal.CreatedBy
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Emittance")
                        cAttribute.Value = cBaseMetal.Emittance
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Conductivity")
                        cAttribute.Value = cBaseMetal.Conductivity
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cNodeItem.AppendChild(cElement)
                    End If
                Next cBaseMetal
            End If

            If cNodeItem.Name = "JacketMaterials" Then
                For lngCounter = cNodeItem.ChildNodes.Count - 1 To 0 Step -1
                    ' Jacket materials follow the same pattern; only the emittance is stored
                    ' besides the common fields.
                    If Not cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("CreatedBy").Value = "System" Then
                        cNodeItem.RemoveChild(cNodeItem.ChildNodes.Item(lngCounter))
                    Else 'Just update the active field
                        cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("Active").Value = mcolJacketMaterials.Item(CInt(cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("ID").Value)).active
                    End If
                Next lngCounter
                For Each cJacketMaterial In mcolJacketMaterials
                    If Not cJacketMaterial.CreatedBy = "System" Then
                        cElements = cDoc.CreateElement("JacketMaterial")
                        cAttribute = cDoc.CreateAttribute("ID")
                        cAttribute.Value = cJacketMaterial.ID
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Active")
                        If cJacketMaterial.Active Then
                            cAttribute.Value = "True"
                        Else
                            cAttribute.Value = "False"
                        End If
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Name")
                        cAttribute.Value = cJacketMaterial.Name
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("CreatedBy")
                        cAttribute.Value = cJacketMaterial.CreatedBy
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Emittance")
                        cAttribute.Value = cJacketMaterial.Emittance
                        cElements.Attributes.SetNamedItem(cAttribute)
                        cNodeItem.AppendChild(cElements)
                    End If
                Next cJacketMaterial
            End If

            If cNodeItem.Name = "Fuels" Then
                For lngCounter = cNodeItem.ChildNodes.Count - 1 To 0 Step -1
                    ' Fuels use the same pass, and each user fuel also carries its pollutants as
                    ' child elements.
                    If Not cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("CreatedBy").Value = "System" Then
                        cNodeItem.RemoveChild(cNodeItem.ChildNodes.Item(lngCounter))
                    Else
                        cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("Active").Value = mcolFuels.Item(CInt(cNodeItem.ChildNodes.Item(lngCounter).Attributes.GetNamedItem("ID").Value)).active
                    End If
                Next lngCounter
                For Each cFuel In mcolFuels
                    If Not cFuel.CreatedBy = "System" Then
                        cElement = cDoc.CreateElement("Fuel")
                        cAttribute = cDoc.CreateAttribute("ID")
                        cAttribute.Value = cFuel.ID
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Active")
                        If cFuel.Active Then
                            cAttribute.Value = "True"
                        Else
                            cAttribute.Value = "False"
                        End If
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Name")
                        cAttribute.Value = cFuel.Name
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("CreatedBy")
                        cAttribute.Value = cFuel.CreatedBy
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("Cost")
                        cAttribute.Value = cFuel.Cost
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("CostUnits")
                        cAttribute.Value = cFuel.CostUnits
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("BTU")
                        cAttribute.Value = cFuel.BTU
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("BTUUnits")
                        cAttribute.Value = cFuel.BTUUnits
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("ConversionEfficiency")
                        cAttribute.Value = cFuel.ConversionEfficiency
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("ConversionEfficiencyChange")
                        ' The Boolean is saved as True or False, which LoadConfigurationFile
                        ' compares with True.
                        cAttribute.Value = cFuel.ConversionEfficiencyChange
                        cElement.Attributes.SetNamedItem(cAttribute)
                        cAttribute = cDoc.CreateAttribute("UnitCostFactor")
                        cAttribute.Value = cFuel.UnitCostFactor
                        cElement.Attributes.SetNamedItem(cAttribute)
                        ' Each pollutant is written as a Pollutant child with ID, name, creator
                        ' and amount.
                        For Each cPollutant In cFuel.Pollutants
                            cElements = cDoc.CreateElement("Pollutant")
                            cAttribute = cDoc.CreateAttribute("ID")
                            cAttribute.Value = cPollutant.ID
                            cElements.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("Name")
                            cAttribute.Value = cPollutant.Name
                            cElements.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("CreatedBy")
                            cAttribute.Value = cPollutant.CreatedBy
                            cElements.Attributes.SetNamedItem(cAttribute)
                            cAttribute = cDoc.CreateAttribute("Amount")
                            cAttribute.Value = cPollutant.Amount
                            cElements.Attributes.SetNamedItem(cAttribute)
                            cElement.AppendChild(cElements)
                        Next cPollutant
                        cNodeItem.AppendChild(cElement)
                    End If
                Next cFuel
            End If

        Next cNodeItem
        ' The merged document replaces the file it was read from.
        cDoc.Save(sPath)

        Exit Sub

ExitProc:
        ' Errors end the method with a message and are not raised further.
        MsgBox("An error has occured while saving material data.  " & Err.Number & ": " & Err.Description)
    End Sub


    ''' <summary>
    ''' Reads a configuration file and adds its contents to the collections, which are appended to
    ''' and never cleared here. With no path, the default file is read and every section is loaded.
    ''' With a path, only header text and user-created insulations, base metals, jacket materials
    ''' and fuels are kept; the size, geometry, unit and factor sections are read but discarded.
    ''' Elements are matched by attribute name, and unknown attributes are ignored.
    ''' </summary>
    Public Sub LoadConfigurationFile(Optional ByRef sPath As String = "")
        Dim lngID As Integer
        Dim lngCat As Integer
        Dim lngMI As Integer
        Dim lngSE As Integer
        Dim bSystemData As Boolean
        Dim cBaseMetal As CBaseMetal
        Dim cFuel As CFuel
        Dim cInsulation As CInsulation
        Dim cInsulationThickness As CInsulationThickness
        Dim cJacketMaterial As CJacketMaterial
        Dim cNominalThickness As CNominalThickness
        Dim cPipe As CPipe
        Dim cPollutant As CPollutant
        Dim cProductivityFactor As CProductivityFactor
        Dim cReportingUnit As CReportingUnit
        Dim cSurfaceGeometry As CSurfaceGeometry
        Dim cTemperaturePoint As CTemperaturePoint
        Dim cTube As CTube
        Dim cAttribute As XmlAttribute
        Dim cNodeItem As XmlElement
        Dim cElement As XmlElement
        Dim cElements As XmlElement
        Dim cDoc As New XmlDocument

        On Error GoTo Err
        ' sPath is ByRef, so the default path is passed back to a caller that sent an empty
        ' variable. bSystemData is True only when a path was given.
        If sPath = "" Then
            sPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\3EPlus\RalmetorConfig.xml"
            bSystemData = False
        Else
            bSystemData = True
        End If

        cDoc.Load(sPath)

        Dim cConfiguration As XmlNode = cDoc.FirstChild

        ' Every child of the root is cast to XmlElement, so a comment node there raises an error
        ' and ends the load through the handler.
        For Each cNodeItem In cConfiguration.ChildNodes

            'Get the Header text
            If cNodeItem.Name = "HeaderText" Then
                For Each cElement In cNodeItem.ChildNodes
                    For Each cAttribute In cElement.Attributes
                        If cAttribute.Name = "ID" Then lngID = cAttribute.Value
                    Next cAttribute
                    ' The ID splits into digits: 213 gives category 2, menu item 1 and selection
                    ' 3. A category or menu item above 5 falls outside the array and ends the load
                    ' with the error message.
                    lngCat = lngID \ 100
                    lngMI = (lngID - (lngCat * 100)) \ 10
                    lngSE = (lngID - (lngCat * 100) - (lngMI * 10))
                    ' Header text is stored for any file, so a second load overwrites the slots it
                    ' names.
                    msHeaderText(lngCat, lngMI, lngSE) = cElement.InnerText
                Next cElement
            End If

            'Surface Geometries
            If cNodeItem.Name = "SurfaceGeometries" Then
                For Each cElement In cNodeItem.ChildNodes
                    ' A fresh object is built for each element; attributes not named in the Select
                    ' are skipped.
                    cSurfaceGeometry = New CSurfaceGeometry
                    For Each cAttribute In cElement.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cSurfaceGeometry.ID = cAttribute.Value
                            Case "Name"
                                cSurfaceGeometry.Name = cAttribute.Value
                        End Select
                    Next cAttribute
                    ' Geometries come only from the default file.
                    If Not bSystemData Then mcolSurfaceGeometries.Add(cSurfaceGeometry)
                Next cElement
            End If

            'Reporting Units
            If cNodeItem.Name = "ReportingUnits" Then
                For Each cElement In cNodeItem.ChildNodes
                    cReportingUnit = New CReportingUnit
                    For Each cAttribute In cElement.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cReportingUnit.ID = cAttribute.Value
                            Case "Name"
                                cReportingUnit.Name = cAttribute.Value
                            Case "DefaultBaseMetalID"
                                cReportingUnit.DefaultBaseMetalID = cAttribute.Value
                            Case "DefaultInsulationThickness"
                                cReportingUnit.DefaultInsulationThickness = cAttribute.Value
                            Case "DefaultInsulationThicknessSI"
                                cReportingUnit.DefaultInsulationThicknessSI = cAttribute.Value
                            Case "Pipe"
                                ' Only the exact text True marks a pipe unit; anything else gives
                                ' False.
                                If cAttribute.Value = "True" Then
                                    cReportingUnit.IsPipe = True
                                Else
                                    cReportingUnit.IsPipe = False
                                End If
                            Case "PipeLabel"
                                cReportingUnit.PipeLabel = cAttribute.Value
                            Case "DefaultSize"
                                cReportingUnit.DefaultSize = cAttribute.Value
                            Case "DefaultSizeSI"
                                cReportingUnit.DefaultSizeSI = cAttribute.Value
                        End Select
                    Next cAttribute
                    If Not bSystemData Then mcolReportingUnits.Add(cReportingUnit)
                Next cElement
            End If

            'Insulations
            If cNodeItem.Name = "Insulations" Then
                For Each cElements In cNodeItem.ChildNodes
                    cInsulation = New CInsulation
                    For Each cAttribute In cElements.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cInsulation.ID = cAttribute.Value
                            Case "Active"
                                cInsulation.Active = cAttribute.Value
                            Case "Name"
                                cInsulation.Name = cAttribute.Value
                            Case "CreatedBy"
                                cInsulation.CreatedBy = cAttribute.Value
                            Case "InsulationType"
                                cInsulation.InsulationType = cAttribute.Value
                            Case "MaxTemp"
                                cInsulation.MaxTemp = cAttribute.Value
                            Case "MinTemp"
                                cInsulation.MinTemp = cAttribute.Value
                            Case "A"
                                cInsulation.A = cAttribute.Value
                            Case "B"
                                cInsulation.B = cAttribute.Value
                            Case "C"
                                cInsulation.C = cAttribute.Value
                        End Select
                    Next cAttribute

                    ' Every child element becomes a temperature point, whether or not A, B and C
                    ' were given.
                    For Each cElement In cElements.ChildNodes
                        cTemperaturePoint = New CTemperaturePoint
                        For Each cAttribute In cElement.Attributes
                            Select Case cAttribute.Name
                                Case "Row"
                                    cTemperaturePoint.Row = cAttribute.Value
                                Case "Temperature"
                                    cTemperaturePoint.Temperature = cAttribute.Value
                                Case "Conductivity"
                                    cTemperaturePoint.Conductivity = cAttribute.Value
                            End Select
                        Next cAttribute
                        cInsulation.TemperaturePoints.Add(cTemperaturePoint)
                    Next cElement
                    ' User-created insulations are added from any file, others only from the
                    ' default file. Example: a file given by path with one System entry and one
                    ' User entry adds just the User one.
                    If Not bSystemData Or cInsulation.CreatedBy = "User" Then mcolInsulations.Add(cInsulation)
                Next cElements
            End If

            'Base Metals
            If cNodeItem.Name = "BaseMetals" Then
                For Each cElement In cNodeItem.ChildNodes
                    cBaseMetal = New CBaseMetal
                    For Each cAttribute In cElement.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cBaseMetal.ID = cAttribute.Value
                            Case "Active"
                                cBaseMetal.Active = cAttribute.Value
                            Case "Name"
                                cBaseMetal.Name = cAttribute.Value
                            Case "CreatedBy"
                                cBaseMetal.CreatedBy = cAttribute.Value
                            Case "Emittance"
                                cBaseMetal.Emittance = cAttribute.Value
                            Case "Conductivity"
                                cBaseMetal.Conductivity = cAttribute.Value
                        End Select
                    Next cAttribute
                    ' The same rule applies to base metals: the default file adds all of them, any
                    ' other file only those with CreatedBy User.
                    If Not bSystemData Or cBaseMetal.CreatedBy = "User" Then mcolBaseMetals.Add(cBaseMetal)
                Next cElement
            End If

            'Jacket Materials
            If cNodeItem.Name = "JacketMaterials" Then
                For Each cElement In cNodeItem.ChildNodes
                    cJacketMaterial = New CJacketMaterial
                    For Each cAttribute In cElement.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cJacketMaterial.ID = cAttribute.Value
                            Case "Active"
                                cJacketMaterial.Active = cAttribute.Value
                            Case "Name"
                                cJacketMaterial.Name = cAttribute.Value
                            Case "CreatedBy"
                                cJacketMaterial.CreatedBy = cAttribute.Value
                            Case "Emittance"
                                cJacketMaterial.Emittance = cAttribute.Value
                        End Select
                    Next cAttribute
                    If Not bSystemData Or cJacketMaterial.CreatedBy = "User" Then mcolJacketMaterials.Add(cJacketMaterial)
                Next cElement
            End If

            If cNodeItem.Name = "Fuels" Then
                For Each cElements In cNodeItem.ChildNodes
                    cFuel = New CFuel
                    For Each cAttribute In cElements.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cFuel.ID = cAttribute.Value
                            Case "Active"
                                cFuel.Active = cAttribute.Value
                            Case "Name"
                                cFuel.Name = cAttribute.Value
                            Case "CreatedBy"
                                cFuel.CreatedBy = cAttribute.Value
                            Case "Cost"
                                cFuel.Cost = cAttribute.Value
                            Case "CostUnits"
                                cFuel.CostUnits = cAttribute.Value
                            Case "BTU"
                                cFuel.BTU = cAttribute.Value
                            Case "BTUUnits"
                                cFuel.BTUUnits = cAttribute.Value
                            Case "ConversionEfficiency"
                                cFuel.ConversionEfficiency = cAttribute.Value
                            Case "ConversionEfficiencyChange"
                                ' Only the exact text True sets the flag; SaveConfigurationFile
                                ' writes True or False.
                                If cAttribute.Value = "True" Then
                                    cFuel.ConversionEfficiencyChange = True
                                Else
                                    cFuel.ConversionEfficiencyChange = False
                                End If
                            Case "UnitCostFactor"
                                cFuel.UnitCostFactor = cAttribute.Value
                        End Select
                    Next cAttribute

                    For Each cElement In cElements.ChildNodes
                        cPollutant = New CPollutant
                        For Each cAttribute In cElement.Attributes
                            Select Case cAttribute.Name
                                Case "ID"
                                    cPollutant.ID = cAttribute.Value
                                Case "Name"
                                    cPollutant.Name = cAttribute.Value
                                Case "Amount"
                                    cPollutant.Amount = cAttribute.Value
                            End Select
                        Next cAttribute
                        ' Pollutants read here get ID, name and amount; other attributes are
                        ' ignored.
                        cFuel.Pollutants.Add(cPollutant)
                    Next cElement
                    ' The same keep rule as for the other materials.
                    If Not bSystemData Or cFuel.CreatedBy = "User" Then mcolFuels.Add(cFuel)
                Next cElements
            End If

            'Pipes
            If cNodeItem.Name = "PipeSizes" Then
                For Each cElements In cNodeItem.ChildNodes
                    cPipe = New CPipe
                    For Each cAttribute In cElements.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cPipe.ID = cAttribute.Value
                            Case "US-NPS"
                                cPipe.USNPS = cAttribute.Value
                            Case "US-Metric"
                                cPipe.USMetric = cAttribute.Value
                            Case "European"
                                cPipe.European = cAttribute.Value
                            Case "ActualPipeSizeInches"
                                cPipe.ActualPipeSizeInches = cAttribute.Value
                            Case "ActualPipeSizemm"
                                cPipe.ActualPipeSizemm = cAttribute.Value
                            Case "WallThicknessInches"
                                cPipe.WallThicknessInches = cAttribute.Value
                            Case "WallThicknessmm"
                                cPipe.WallThicknessmm = cAttribute.Value
                        End Select
                    Next cAttribute
                    For Each cElement In cElements.ChildNodes
                        cInsulationThickness = New CInsulationThickness
                        For Each cAttribute In cElement.Attributes
                            Select Case cAttribute.Name
                                Case "NominalThickness"
                                    cInsulationThickness.NominalThickness = cAttribute.Value
                                Case "ActualThickness"
                                    cInsulationThickness.ActualThickness = cAttribute.Value
                                Case "OD"
                                    cInsulationThickness.OD = cAttribute.Value
                                Case "InsulationType"
                                    ' Going through CSng first lets text such as 1.0 become the
                                    ' integer 1. CInt then rounds to the nearest integer, with
                                    ' halves going to the even number, so 1.5 becomes 2.
                                    cInsulationThickness.InsulationType = CInt(CSng(cAttribute.Value))
                            End Select
                        Next cAttribute
                        cPipe.InsulationThicknesses.Add(cInsulationThickness)
                    Next cElement
                    ' Pipes are kept only from the default file, and their rows feed the thickness
                    ' lookups.
                    If Not bSystemData Then mcolPipes.Add(cPipe)
                Next cElements
            End If

            'Tube
            If cNodeItem.Name = "TubeSizes" Then
                For Each cElement In cNodeItem.ChildNodes
                    cTube = New CTube
                    For Each cAttribute In cElement.Attributes
                        Select Case cAttribute.Name
                            Case "ID"
                                cTube.ID = cAttribute.Value
                            Case "US-NTS"
                                cTube.USNTS = cAttribute.Value
                            Case "ActualTubeSizeInches"
                                cTube.ActualTubeSizeInches = cAttribute.Value
                            Case "WallThicknessInches"
                                cTube.WallThicknessInches = cAttribute.Value
                        End Select
                    Next cAttribute
                    ' Each child of a tube is one insulation thickness row, read the same way as
                    ' for pipes.
                    For Each cElements In cElement.ChildNodes
                        cInsulationThickness = New CInsulationThickness
                        For Each cAttribute In cElements.Attributes
                            Select Case cAttribute.Name
                                Case "NominalThickness"
                                    cInsulationThickness.NominalThickness = cAttribute.Value
                                Case "ActualThickness"
                                    cInsulationThickness.ActualThickness = cAttribute.Value
                                Case "OD"
                                    cInsulationThickness.OD = cAttribute.Value
                                Case "InsulationType"
                                    cInsulationThickness.InsulationType = CInt(CSng(cAttribute.Value))
                            End Select
                        Next cAttribute
                        cTube.InsulationThicknesses.Add(cInsulationThickness)
                    Next cElements
                    ' Tubes are kept only from the default file.
                    If Not bSystemData Then mcolTubes.Add(cTube)
                Next cElement
            End If

            If cNodeItem.Name = "NominalInsulationThicknesses" Then
                ' Entries keep file order, which is the order NextNominalThickness counts in.
                For Each cElements In cNodeItem.ChildNodes
                    cNominalThickness = New CNominalThickness
                    For Each cAttribute In cElements.Attributes
                        Select Case cAttribute.Name
                            Case "US"
                                cNominalThickness.US = cAttribute.Value
                            Case "USMetric"
                                cNominalThickness.USMetric = cAttribute.Value
                            Case "European"
                                cNominalThickness.European = cAttribute.Value
                            Case "EuropeanFlat"
                                cNominalThickness.EuropeanFlat = cAttribute.Value
                        End Select
                    Next cAttribute
                    If Not bSystemData Then mcolNominalThicknesses.Add(cNominalThickness)
                Next cElements
            End If

            'Productivity factors
            If cNodeItem.Name = "ProductivityFactors" Then
                For Each cElements In cNodeItem.ChildNodes
                    cProductivityFactor = New CProductivityFactor
                    For Each cAttribute In cElements.Attributes
                        Select Case cAttribute.Name
                            Case "Region"
                                cProductivityFactor.Region = cAttribute.Value
                            Case "Factor"
                                cProductivityFactor.Factor = cAttribute.Value
                        End Select
                    Next cAttribute
                    ' Productivity factors are kept only from the default file.
                    If Not bSystemData Then mcolProductivityFactors.Add(cProductivityFactor)
                Next cElements
            End If


        Next cNodeItem
        'Assign collection to report object
        mcReport.mcolPipes = mcolPipes
        ' After every section is read, the report is given these same collections. This also
        ' happens when a path was given, in which case this call added no pipes or geometries.
        mcReport.mcolSurfaceGeometries = mcolSurfaceGeometries

        Exit Sub
Err:
        ' The message carries no error details. Entries added before the error stay in the
        ' collections, and the report assignment above is skipped.
        MsgBox("An error occured while loading material data.")

    End Sub

    Public Sub BuildCostData()
        Dim cPipe As CPipe
        Dim cCost As CThicknessCost

        On Error GoTo Err

        For Each cPipe In mcolPipes
            cCost = New CThicknessCost

        Next cPipe

        Exit Sub
Err:
    End Sub

    ''' <summary>
    ''' Calls Quit late-bound on the stored application object and drops the reference. Any error
    ''' from Quit jumps to the label, which simply exits.
    ''' </summary>
    Private Sub Class_Terminate()

        On Error GoTo Err
        If mxlApp IsNot Nothing Then
            mxlApp.Quit()
            mxlApp = Nothing
        End If

Err:
        Exit Sub
    End Sub

End Class
