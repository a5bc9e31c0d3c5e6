' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6): the fixed
' length string, Format and the pixel and twip conversions, at the screen's 96 dots per inch.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>A string of fixed length: nulls at first, padded or cut to its length when set.</summary>
    Public Class FixedLengthString
        Private ReadOnly Length As Integer
        Private Text As String

        Public Sub New(ByVal MaxChars As Integer)
            Length = MaxChars
            Text = New String(Chr(0), MaxChars)
        End Sub

        Public Property Value As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = Left(value & Space(Length), Length)
            End Set
        End Property
    End Class

    Public Module Support
        Private Const TwipsPerPixel As Single = 15

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function
    End Module
End Namespace
