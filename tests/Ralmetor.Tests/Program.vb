''' <summary>
''' The program as it starts: the default frmMain instance, loaded once and shared by the tests.
''' </summary>
Module Program
    Public Function Started() As frmMain
        Dim frm As frmMain = Ralmetor.My.MyProject.Forms.frmMain
        If Not frm.Visible Then frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Opens the default job again, so that each test starts from the screen the program starts with.
    ''' </summary>
    Public Function DefaultJob() As frmMain
        Dim frm As frmMain = Started()
        mcApplication.JobPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default.3e+")
        mcApplication.OpenJob()
        Navigate(frm, frm.mlCurrentCategory, frm.mlCurrentMenuItem)
        Return frm
    End Function

    ''' <summary>
    ''' Chooses menu item Item of category Category's navigation menu, as a user would.
    ''' </summary>
    Public Sub Navigate(ByVal frm As frmMain, ByVal Category As Integer, ByVal Item As Integer)
        CType(frm.MainMenu1.Items(Category + 1), ToolStripMenuItem).DropDownItems(Item - 1).PerformClick()
    End Sub

    ''' <summary>
    ''' Column Column of flxResults, as numbers.
    ''' </summary>
    Public Function ResultColumn(ByVal frm As frmMain, ByVal Column As Integer) As Double()
        Return Enumerable.Range(0, frm.flxResults.RowCount).Select(Function(r) CDbl(frm.flxResults.Item(Column, r).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Runs Action, answering the file dialog it shows with Path, as a user who types the name and
    ''' presses Open or Save.
    ''' </summary>
    Public Sub AnswerFileDialog(ByVal dlgFile As FileDialog, ByVal Path As String, ByVal Action As Action)
        Dim tmrAnswer As New Timer With {.Interval = 100}
        Dim Field = Function(Name As String) GetType(FileDialog).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dlgFile)

        AddHandler tmrAnswer.Tick, Sub()
                                       If Field("form") IsNot Nothing AndAlso CType(Field("form"), Form).Visible Then
                                           tmrAnswer.Stop()
                                           CType(Field("fileNameComboBox"), ComboBox).Text = Path
                                           CType(Field("openSaveButton"), Button).PerformClick()
                                       End If
                                   End Sub
        tmrAnswer.Start()
        Action()
        tmrAnswer.Dispose()
    End Sub

    ''' <summary>
    ''' Runs Action, handing the TForm dialog it shows to Answer once the dialog is up.
    ''' </summary>
    Public Sub AnswerDialog(Of TForm As Form)(ByVal Answer As Action(Of TForm), ByVal Action As Action)
        Dim tmrAnswer As New Timer With {.Interval = 100}
        Dim exFailed As Exception = Nothing

        AddHandler tmrAnswer.Tick, Sub()
                                       For Each frmOpen As Form In Application.OpenForms
                                           If TypeOf frmOpen Is TForm AndAlso frmOpen.Visible Then
                                               tmrAnswer.Stop()
                                               Try
                                                   Answer(frmOpen)
                                               Catch ex As Exception
                                                   'A failed check closes the dialog and fails the test
                                                   exFailed = ex
                                                   frmOpen.Close()
                                               End Try
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        tmrAnswer.Start()
        Action()
        tmrAnswer.Dispose()
        If exFailed IsNot Nothing Then Throw exFailed
    End Sub

    ''' <summary>
    ''' Runs Action, closing each message box it shows; returns the boxes' texts, one a line.
    ''' </summary>
    Public Function Messages(ByVal Action As Action) As String
        Dim sTexts As String = ""
        Dim tmrClose As New Timer With {.Interval = 100}

        AddHandler tmrClose.Tick, Sub()
                                      For Each frmOpen As Form In Application.OpenForms
                                          Dim fText = frmOpen.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                          If fText IsNot Nothing AndAlso frmOpen.Visible Then
                                              sTexts &= fText.GetValue(frmOpen) & vbLf
                                              frmOpen.Close()
                                              Exit For
                                          End If
                                      Next
                                  End Sub
        tmrClose.Start()
        Action()
        tmrClose.Dispose()
        Return sTexts
    End Function
End Module
