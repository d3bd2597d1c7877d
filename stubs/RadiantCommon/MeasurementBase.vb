' Stand-in for the measurement class of the maker's common library, which can't be had.
' A measurement's values are the pixels of its PNG image: luminance and CIE 1931 chromaticity are
' computed from the sRGB colour of each pixel.
Namespace RadiantCommon

    Public Class MeasurementBase

        Public Class MeasurementHeader
            Private ReadOnly mFileName As String

            Public Sub New(ByVal fileName As String)
                mFileName = fileName
            End Sub

            Public Function FileName() As String
                Return mFileName
            End Function
        End Class

        Public ReadOnly Header As MeasurementHeader
        Private mLuminance As Single(,)

        Public Sub New(ByVal fileName As String)
            Header = New MeasurementHeader(fileName)
        End Sub

        ''' <summary>The measurement's image, read anew so the caller may dispose it.</summary>
        Public Function GetBitmap() As Bitmap
            Return New Bitmap(New MemoryStream(File.ReadAllBytes(Header.FileName())))
        End Function

        ''' <summary>Luminance Y (0 to 100) of each pixel, indexed (x, y).</summary>
        Public Function Luminance() As Single(,)
            If mLuminance Is Nothing Then
                Using bmp As Bitmap = GetBitmap()
                    Dim values(bmp.Width - 1, bmp.Height - 1) As Single
                    For y As Integer = 0 To bmp.Height - 1
                        For x As Integer = 0 To bmp.Width - 1
                            values(x, y) = CSng(100 * ToXYZ(bmp.GetPixel(x, y))(1))
                        Next
                    Next
                    mLuminance = values
                End Using
            End If
            Return mLuminance
        End Function

        ''' <summary>Chromaticity (x, y) of the mean colour of the pixels.</summary>
        Public Function Chromaticity() As PointF
            Dim sum(2) As Double
            Using bmp As Bitmap = GetBitmap()
                For y As Integer = 0 To bmp.Height - 1
                    For x As Integer = 0 To bmp.Width - 1
                        Dim xyz As Double() = ToXYZ(bmp.GetPixel(x, y))
                        For i As Integer = 0 To 2
                            sum(i) += xyz(i)
                        Next
                    Next
                Next
            End Using
            Dim total As Double = sum(0) + sum(1) + sum(2)
            If total = 0 Then Return New PointF(0.3127F, 0.329F)
            Return New PointF(CSng(sum(0) / total), CSng(sum(1) / total))
        End Function

        ''' <summary>CIE XYZ (Y from 0 to 1) of an sRGB colour.</summary>
        Public Shared Function ToXYZ(ByVal c As Color) As Double()
            Dim r As Double = Linear(c.R), g As Double = Linear(c.G), b As Double = Linear(c.B)
            Return {0.4124 * r + 0.3576 * g + 0.1805 * b, 0.2126 * r + 0.7152 * g + 0.0722 * b, 0.0193 * r + 0.1192 * g + 0.9505 * b}
        End Function

        Private Shared Function Linear(ByVal value As Byte) As Double
            Dim v As Double = value / 255.0
            Return If(v <= 0.04045, v / 12.92, ((v + 0.055) / 1.055) ^ 2.4)
        End Function

    End Class

End Namespace
