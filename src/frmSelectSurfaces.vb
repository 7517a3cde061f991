' Lets the user choose surfaces with a set of radio buttons and a check box array, and records
' each choice in the application's report through SetSelectedSurfaces. LoadSurfaces runs first: it
' labels each radio button with its pipe's size and checks the starting one. Any radio button
' change, and closing the form, runs UpdateSurface, which rewrites the flag for every radio
' button, keyed by its Tag. The check boxes write their flags by array index.
Option Strict Off
Option Explicit On

Friend Class frmSelectSurfaces
	Inherits System.Windows.Forms.Form


	Private Sub chkSurface_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSurface.CheckStateChanged
        ' Every box from index 0 to 28 is rewritten on any single change, so the report matches
        ' all 29 boxes together.
        For SIndex As Integer = 0 To 28
            If chkSurface(SIndex).CheckState = System.Windows.Forms.CheckState.Checked Then
                mcApplication.Report.SetSelectedSurfaces(SIndex, True)
            Else
                mcApplication.Report.SetSelectedSurfaces(SIndex, False)
            End If
        Next SIndex

	End Sub

    Public Sub LoadSurfaces(ByVal Pipes As Collection, ByVal SurfaceNumber As Integer, ByVal IsSI As Boolean)
        ' The Name of the radio button is RadioButtonO where O is replaced with the pipe ID
        Dim PipeIndex As Integer = 0

        ' PipeIndex is the pipe's zero-based position in Pipes, so with SurfaceNumber 1 the second
        ' pipe's button is checked.
        For Each Pipe As CPipe In Pipes
            For Each oItem As Control In Me.Controls
                If oItem.Name = "RadioButton" & Pipe.ID Then
                    If IsSI Then
                        oItem.Text = Pipe.USMetric & " mm"
                    Else
                        ' The doubled quote inside the string literal produces an inch mark after
                        ' the size.
                        oItem.Text = Pipe.USNPS & " """
                    End If
                    If PipeIndex = SurfaceNumber Then
                        If TypeOf oItem Is RadioButton Then
                            Dim opt As RadioButton = oItem
                            opt.Checked = True
                        End If
                    End If
                End If
            Next
            PipeIndex += 1
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' Saving before hiding records the final state even if no CheckedChanged event fired, and
        ' Hide keeps the form instance for reuse.
        UpdateSurface()


        Me.Hide()
	End Sub

    Public Sub UpdateSurface() Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged, RadioButton8.CheckedChanged, RadioButton9.CheckedChanged, RadioButton10.CheckedChanged, RadioButton11.CheckedChanged, RadioButton12.CheckedChanged, RadioButton13.CheckedChanged, RadioButton14.CheckedChanged, RadioButton15.CheckedChanged, RadioButton16.CheckedChanged, RadioButton17.CheckedChanged, RadioButton18.CheckedChanged, RadioButton20.CheckedChanged, _
    RadioButton21.CheckedChanged, RadioButton22.CheckedChanged, RadioButton23.CheckedChanged, RadioButton24.CheckedChanged, RadioButton25.CheckedChanged, RadioButton26.CheckedChanged, RadioButton27.CheckedChanged, RadioButton19.CheckedChanged, RadioButton28.CheckedChanged, RadioButton29.CheckedChanged
        For Each oItem As Control In Me.Controls
            If TypeOf oItem Is RadioButton Then
                Dim opt As RadioButton = oItem
                mcApplication.Report.SetSelectedSurfaces(CInt(opt.Tag), opt.Checked)
            End If
        Next
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub
End Class
