' Stand-in for Excel automation (Excel.Application), which cannot be had here: there is no COM
' and no Excel. This is one cell (a Range of one cell): its Text, and its use as a plain value.
Imports System.Globalization

Namespace Excel

    ''' <summary>One cell. <c>Text</c> is what the cell shows ("" when it is empty). Late-bound code
    ''' also uses the cell itself as a value (<c>cell &amp; ": "</c>, <c>cell &lt;&gt; ""</c>, assigning
    ''' it to a String): concatenation and conversions go through IConvertible as the cell's text,
    ''' comparison through the conversion operator to String.</summary>
    <System.Runtime.InteropServices.ComVisible(True)>
    Public NotInheritable Class Range
        Implements IConvertible

        Private ReadOnly mText As String

        Friend Sub New(text As String)
            mText = If(text, "")
        End Sub

        ''' <summary>The cell's text as shown ("" for an empty cell).</summary>
        Public ReadOnly Property Text As String
            Get
                Return mText
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return mText
        End Function

        ''' <summary>The cell's text. The late binder compares a cell with a string
        ''' (<c>cell &lt;&gt; ""</c>) through String's operator, and needs this conversion for it:
        ''' comparison does not go through IConvertible.</summary>
        Public Shared Widening Operator CType(cell As Range) As String
            If cell Is Nothing Then Return Nothing
            Return cell.mText
        End Operator

        ''' <summary>The text a cell value read by ExcelDataReader shows: numbers as Excel's General
        ''' format shows them, TRUE/FALSE for logical values, "" for an empty cell.</summary>
        Friend Shared Function TextOf(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Boolean Then Return If(DirectCast(value, Boolean), "TRUE", "FALSE")
            If TypeOf value Is DateTime Then
                Dim d As DateTime = DirectCast(value, DateTime)
                If d.TimeOfDay = TimeSpan.Zero Then Return d.ToString("d", CultureInfo.CurrentCulture)
                Return d.ToString(CultureInfo.CurrentCulture)
            End If
            If TypeOf value Is Double Then Return DirectCast(value, Double).ToString("G15", CultureInfo.CurrentCulture)
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ' IConvertible: the cell is its text; other types are converted from that text.

        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return TypeCode.String
        End Function

        Public Overloads Function ToString(provider As IFormatProvider) As String Implements IConvertible.ToString
            Return mText
        End Function

        Public Function ToBoolean(provider As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Return Convert.ToBoolean(mText, provider)
        End Function

        Public Function ToChar(provider As IFormatProvider) As Char Implements IConvertible.ToChar
            Return Convert.ToChar(mText, provider)
        End Function

        Public Function ToSByte(provider As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Return Convert.ToSByte(mText, provider)
        End Function

        Public Function ToByte(provider As IFormatProvider) As Byte Implements IConvertible.ToByte
            Return Convert.ToByte(mText, provider)
        End Function

        Public Function ToInt16(provider As IFormatProvider) As Short Implements IConvertible.ToInt16
            Return Convert.ToInt16(mText, provider)
        End Function

        Public Function ToUInt16(provider As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Return Convert.ToUInt16(mText, provider)
        End Function

        Public Function ToInt32(provider As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Return Convert.ToInt32(mText, provider)
        End Function

        Public Function ToUInt32(provider As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Return Convert.ToUInt32(mText, provider)
        End Function

        Public Function ToInt64(provider As IFormatProvider) As Long Implements IConvertible.ToInt64
            Return Convert.ToInt64(mText, provider)
        End Function

        Public Function ToUInt64(provider As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Return Convert.ToUInt64(mText, provider)
        End Function

        Public Function ToSingle(provider As IFormatProvider) As Single Implements IConvertible.ToSingle
            Return Convert.ToSingle(mText, provider)
        End Function

        Public Function ToDouble(provider As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return Convert.ToDouble(mText, provider)
        End Function

        Public Function ToDecimal(provider As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Return Convert.ToDecimal(mText, provider)
        End Function

        Public Function ToDateTime(provider As IFormatProvider) As DateTime Implements IConvertible.ToDateTime
            Return Convert.ToDateTime(mText, provider)
        End Function

        Public Function ToType(conversionType As Type, provider As IFormatProvider) As Object Implements IConvertible.ToType
            If conversionType Is GetType(Object) OrElse conversionType Is GetType(Range) Then Return Me
            Return Convert.ChangeType(mText, conversionType, provider)
        End Function

    End Class

End Namespace
