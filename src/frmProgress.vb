''' <summary>
''' Shows the progress of CReport.CreateReport through ProgressBar1 and Label1.
''' </summary>
Friend Class frmProgress
	Inherits System.Windows.Forms.Form
End Class
