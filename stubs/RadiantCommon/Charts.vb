' Stand-ins for the chart controls of the maker's common library, which can't be had: plain
' renderers that draw what they compute from a measurement's values (histogram bins, iso levels,
' row and column profiles, chromaticity). Each has a Print item that raises its print event.
Namespace RadiantCommon

    Public Class ChartControl
        Inherits UserControl

        Public Event PrintFormEvent As EventHandler
        Private mMeasurement As MeasurementBase

        Public Property ShowStatusPanel As Boolean

        Public Sub New()
            ContextMenuStrip = New ContextMenuStrip()
            ContextMenuStrip.Items.Add("Print", Nothing, Sub() OnPrintForm())
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Protected Overridable Sub OnPrintForm()
            RaiseEvent PrintFormEvent(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The measurement drawn; setting it computes the chart anew.</summary>
        Public Property Measurement As MeasurementBase
            Get
                Return mMeasurement
            End Get
            Set(ByVal value As MeasurementBase)
                mMeasurement = value
                If value IsNot Nothing Then Compute(value)
                Invalidate()
            End Set
        End Property

        Protected Overridable Sub Compute(ByVal measurement As MeasurementBase)
        End Sub

        ''' <summary>Maps a value from 0 to 1 on each axis to the client area, y upwards.</summary>
        Protected Function ToClient(ByVal x As Double, ByVal y As Double) As PointF
            Return New PointF(CSng(10 + x * (ClientSize.Width - 20)), CSng(ClientSize.Height - 10 - y * (ClientSize.Height - 20)))
        End Function
    End Class

    ''' <summary>Counts of the luminance values in 100 bins from 0 to 100.</summary>
    Public Class Histogram
        Inherits ChartControl

        Public Property Counts As Integer()

        Protected Overrides Sub Compute(ByVal measurement As MeasurementBase)
            Dim bins(99) As Integer
            For Each value As Single In measurement.Luminance()
                bins(Math.Min(99, CInt(Math.Floor(value)))) += 1
            Next
            Counts = bins
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Counts Is Nothing Then Return
            Dim most As Integer = Math.Max(1, Counts.Max())
            For i As Integer = 0 To 99
                Dim top As PointF = ToClient(i / 100, Counts(i) / most), bottom As PointF = ToClient((i + 1) / 100, 0)
                e.Graphics.FillRectangle(Brushes.Navy, top.X, top.Y, Math.Max(1, bottom.X - top.X), bottom.Y - top.Y)
            Next
        End Sub
    End Class

    ''' <summary>Iso plot: each pixel's luminance in one of eight equal levels between the least and the most.</summary>
    Public Class IsoPlot2dCtl
        Inherits ChartControl

        Public Shadows Event PrintForm As EventHandler
        Public Const LevelCount As Integer = 8
        Public Property Levels As Integer(,)

        Protected Overrides Sub OnPrintForm()
            MyBase.OnPrintForm()
            RaiseEvent PrintForm(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Compute(ByVal measurement As MeasurementBase)
            Dim values As Single(,) = measurement.Luminance()
            Dim least As Single = values.Cast(Of Single).Min(), most As Single = values.Cast(Of Single).Max()
            Dim result(values.GetLength(0) - 1, values.GetLength(1) - 1) As Integer
            For x As Integer = 0 To values.GetLength(0) - 1
                For y As Integer = 0 To values.GetLength(1) - 1
                    result(x, y) = If(most = least, 0, Math.Min(LevelCount - 1, CInt(Math.Floor((values(x, y) - least) / (most - least) * LevelCount))))
                Next
            Next
            Levels = result
        End Sub

        Protected Shared Function LevelColor(ByVal level As Integer) As Color
            Return Color.FromArgb(255 * level \ (LevelCount - 1), 64, 255 - 255 * level \ (LevelCount - 1))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Levels Is Nothing Then Return
            Dim w As Integer = Levels.GetLength(0), h As Integer = Levels.GetLength(1)
            For x As Integer = 0 To w - 1
                For y As Integer = 0 To h - 1
                    Dim corner As PointF = ToClient(x / w, 1 - y / h), other As PointF = ToClient((x + 1) / w, 1 - (y + 1) / h)
                    Using brush As New SolidBrush(LevelColor(Levels(x, y)))
                        e.Graphics.FillRectangle(brush, corner.X, corner.Y, other.X - corner.X + 1, other.Y - corner.Y + 1)
                    End Using
                Next
            Next
        End Sub
    End Class

    ''' <summary>The same iso levels drawn in a plain oblique projection, each level raised above the last.</summary>
    Public Class IsoPlot
        Inherits IsoPlot2dCtl

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            If Levels Is Nothing Then Return
            Dim w As Integer = Levels.GetLength(0), h As Integer = Levels.GetLength(1)
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    Dim p As PointF = ToClient(0.6 * x / w + 0.4 * (h - y) / h, 0.5 * (h - y) / h + 0.5 * Levels(x, y) / LevelCount)
                    Using brush As New SolidBrush(LevelColor(Levels(x, y)))
                        e.Graphics.FillRectangle(brush, p.X, p.Y, 3, 3)
                    End Using
                Next
            Next
        End Sub
    End Class

    ''' <summary>Cross-section: the luminance along the centre row and the centre column.</summary>
    Public Class rvsXSection
        Inherits ChartControl

        Public Class VDListInfo
            Public RowProfile As Single()
            Public ColumnProfile As Single()
        End Class

        Public Event VDSizeChanged As EventHandler
        Public Property DrawList As VDListInfo

        Public Function GetVDsForDrawList(ByVal fileName As String) As VDListInfo
            Dim values As Single(,) = New MeasurementBase(fileName).Luminance()
            Dim w As Integer = values.GetLength(0), h As Integer = values.GetLength(1)
            Return New VDListInfo With {
                .RowProfile = Enumerable.Range(0, w).Select(Function(x) values(x, h \ 2)).ToArray(),
                .ColumnProfile = Enumerable.Range(0, h).Select(Function(y) values(w \ 2, y)).ToArray()}
        End Function

        Public Sub RefreshRIXG(ByVal drawList As VDListInfo)
            Me.DrawList = drawList
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            RaiseEvent VDSizeChanged(Me, e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If DrawList Is Nothing Then Return
            DrawProfile(e.Graphics, Pens.Red, DrawList.RowProfile)
            DrawProfile(e.Graphics, Pens.Blue, DrawList.ColumnProfile)
        End Sub

        Private Sub DrawProfile(ByVal g As Graphics, ByVal pen As Pen, ByVal profile As Single())
            If profile.Length < 2 Then Return
            g.DrawLines(pen, profile.Select(Function(v, i) ToClient(i / (profile.Length - 1), v / 100)).ToArray())
        End Sub
    End Class

    ''' <summary>CIE 1931 chart: the sRGB gamut and the chromaticity (x, y) of the measurement.</summary>
    Public Class CIEChart
        Inherits ChartControl

        Public Property Chromaticity As PointF

        Protected Overrides Sub Compute(ByVal measurement As MeasurementBase)
            Chromaticity = measurement.Chromaticity()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawPolygon(Pens.Gray, {ToClient(0.64 / 0.8, 0.33 / 0.9), ToClient(0.3 / 0.8, 0.6 / 0.9), ToClient(0.15 / 0.8, 0.06 / 0.9)})
            If Measurement Is Nothing Then Return
            Dim p As PointF = ToClient(Chromaticity.X / 0.8, Chromaticity.Y / 0.9)
            e.Graphics.FillEllipse(Brushes.Black, p.X - 4, p.Y - 4, 8, 8)
            e.Graphics.DrawString(String.Format("x = {0:0.0000}, y = {1:0.0000}", Chromaticity.X, Chromaticity.Y), Font, Brushes.Black, 10, 10)
        End Sub
    End Class

End Namespace
