''' <summary>
''' The program as it starts: the default frmMain instance, loaded once and shared by the tests.
''' </summary>
Module Program
    Public Function Started() As frmMain
        Dim frm As frmMain = Ralmetor.My.MyProject.Forms.frmMain
        If Not frm.Visible Then frm.Show()
        Return frm
    End Function
End Module
