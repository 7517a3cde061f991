' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.Support (the VB6 compatibility library,
' not to be had here): only the members the program calls.
Namespace VB6

    Public Module Support
        ' 15 twips to a pixel, the figure at 96 dots per inch.
        Private Const TwipsPerPixel As Single = 15

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            ' VB6 reads "mm" in a date pattern as the month; .NET reads it as minutes.
            If TypeOf Expression Is Date Then Style = Style.Replace("mm", "MM")
            Return Strings.Format(Expression, Style)
        End Function

        Public Function GetItemData(ByVal List As ListControl, ByVal Index As Integer) As Integer
            Dim oItem As Object = ListItems(List)(Index)
            If TypeOf oItem Is ListBoxItem Then Return CType(oItem, ListBoxItem).ItemData
            Return 0
        End Function

        Public Function GetItemString(ByVal List As ListControl, ByVal Index As Integer) As String
            Return ListItems(List)(Index).ToString()
        End Function

        Private Function ListItems(ByVal List As ListControl) As IList
            If TypeOf List Is ComboBox Then Return CType(List, ComboBox).Items
            Return CType(List, ListBox).Items
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Single
            Return X / TwipsPerPixel
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Single
            Return Y / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Single
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Single
            Return Y * TwipsPerPixel
        End Function
    End Module

    ''' <summary>
    ''' A list entry that carries an ID beside its text, as VB6 item data did.
    ''' </summary>
    Public Class ListBoxItem
        Public ItemString As String
        Public ItemData As Integer

        Public Sub New(ByVal ItemString As String, ByVal ItemData As Integer)
            Me.ItemString = ItemString
            Me.ItemData = ItemData
        End Sub

        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

End Namespace
