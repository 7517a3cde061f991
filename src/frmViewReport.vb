' Shows an HTML report file in an embedded browser and lets the user print it or save a copy.
' LoadReport navigates to the file, then pumps the message loop until the DocumentCompleted
' handler sets the shared load flag or about two seconds pass. Saving fills a dialog from the
' current path, and the dialog's FileOk handler copies the text to the chosen file and repoints
' msPath there.
#Region "Imports statements"
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
#End Region

Friend Class frmViewReport
	Inherits System.Windows.Forms.Form

    Private msPath As String
    ''' <summary>
    ''' Reset by LoadReport before navigating and set to True by DocumentCompleted; LoadReport polls
    ''' it while waiting.
    ''' </summary>
    Dim bWebPageLoaded As Boolean
	
#Region "OK/Cancel Buttons"
	''' <summary>
	''' Returns True only if the page finished loading before the deadline, and False for a missing
	''' file or a timeout. Runtime errors are re-raised to the caller.
	''' </summary>
	Public Function LoadReport(ByRef sPath As String) As Boolean
		On Error GoTo LoadReport_Error
		Dim Timeout As Date
        Dim iTry As Integer
		
        LoadReport = False
        bWebPageLoaded = False
        If FileIO.FileSystem.FileExists(sPath) Then
			'read html content and navigate
			msPath = sPath
            For iTry = 1 To 1
                Debug.Print("Start Try " & iTry)
                WebBrowser1.Stop()
                WebBrowser1.Navigate(msPath)
                ' Deadline is two seconds after the current time of day.
                Timeout = Microsoft.VisualBasic.DateAndTime.TimeOfDay.AddSeconds(2) ' Seconds you are willing to wait
                Do While Not (bWebPageLoaded)
                    If Date.Compare(Timeout, Microsoft.VisualBasic.DateAndTime.TimeOfDay) < 0 Then
                        LoadReport = False
                        Exit Do
                    Else
                        LoadReport = True
                        ' DoEvents lets DocumentCompleted run; without it the flag never changes
                        ' and the loop ends only on timeout.
                        Application.DoEvents()
                    End If
                Loop
                If LoadReport Then
                    Exit For
                End If
            Next iTry
        End If
        Exit Function

LoadReport_Error:

        VB.Information.Err.Raise(VB.Information.Err.Number, VB.Information.Err.Source, VB.Information.Err.Description)
		
	End Function
	Private Sub OKButton_Click()
		Me.Close()
	End Sub
#End Region


    Private Sub frmViewReport_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

    End Sub
	Private Sub frmViewReport_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
			' Converts to twips, subtracts margins and converts back; at 15 twips per pixel, 210
			' twips is 14 pixels and 900 is 60.
			WebBrowser1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 210)
			WebBrowser1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 900)
		End If
		
	End Sub

	Public Sub mnuFileClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileClose.Click
		Me.Close()
	End Sub
	
	Public Sub mnuFileprint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileprint.Click
		On Error GoTo mnuFilePrint_Error
		
		Call Print()
		Exit Sub
		
mnuFilePrint_Error: 
		MsgBox("An error has occured while printing report.")
		
	End Sub
	
	Sub Print()
        WebBrowser1.ShowPrintDialog()
	End Sub
	
	Public Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click
		On Error GoTo mnuFileSave_Error
		Dim aPath() As String
		
		aPath = Split(msPath, "\")
        SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\3EPlus"
		SaveFileDialog1.DefaultExt = ".htm"
		SaveFileDialog1.Filter = "All Files|*.*"
		SaveFileDialog1.Title = "Save As"
		' Last segment after splitting on backslashes, so "C:\r\a.htm" gives "a.htm".
		SaveFileDialog1.FileName = aPath(UBound(aPath))
		SaveFileDialog1.ShowDialog()
		' FileOk runs inside ShowDialog, so this is the new path after a save and the old one
		' after a cancel.
		frmMain.txtPath.Text = msPath
		Exit Sub
		
mnuFileSave_Error: 
		MsgBox("A problem occured while saving report.")
		
	End Sub
	
	Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
		On Error GoTo SaveFileDialog1_FileOk_Error
		Dim fReader As StreamReader
		Dim fWriter As StreamWriter
		Dim sTemp As String
		
		' Copies the whole report as text.
		fReader = New StreamReader(msPath)
		sTemp = fReader.ReadToEnd()
		fReader.Close()
		
		fWriter = New StreamWriter(SaveFileDialog1.FileName)
		fWriter.Write(sTemp)
		fWriter.Close()
		' Later saves copy from this new file.
		msPath = SaveFileDialog1.FileName
		Exit Sub
		
SaveFileDialog1_FileOk_Error: 
		MsgBox(VB.Information.Err.Number & ": " & VB.Information.Err.Description)
		
	End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        bWebPageLoaded = True
        Debug.Print("DocumentComplete")
    End Sub
End Class
