Imports RiPMEngine
Imports AnalysisImageTypeEnum = TrueTestEngine.AnalysisImageTypeEnum

Public Class ViewerTests
    Implements IDisposable

    ''' <summary>
    ''' Pumps pending messages so a form shown by the last click has loaded, then returns the most
    ''' recently opened form of that type.
    ''' </summary>
    Private Shared Function Opened(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Runs after each test: clears the print controller that the print test sets, and closes every
    ''' open form from a copied list, because closing changes OpenForms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        FormPrinter.PrintController = Nothing
        Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(f) f.Close())
    End Sub

    <Fact>
    Public Sub EachViewerOpensForTheCurrentMeasurement()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            SelectRows(list, 2)
            Click(list, "BitmapToolStripMenuItem")
            ' Measurement 2 is solid white, so its bitmap viewer shows white at pixel (0, 0).
            Assert.Equal(Color.White.ToArgb(), CType(Opened(Of ImageForm)().AnalysisPictureBox.Image, Bitmap).GetPixel(0, 0).ToArgb())
            Click(list, "CrossSectionToolStripButton")
            Assert.Equal(2, CType(Opened(Of XSectionForm)().Measurement, PMMeasurementF).MeasID)
            Click(list, "HistogramToolStripButton")
            Assert.Equal(2, CType(Opened(Of HistogramForm)().Measurement, PMMeasurementF).MeasID)
            Click(list, "Iso2DToolStripButton")
            Assert.Equal(2, CType(Opened(Of IsoPlotForm)().Measurement, PMMeasurementF).MeasID)
            Click(list, "Iso3dToolStripButton")
            Assert.NotNull(Opened(Of Iso3DForm)().IsoPlot1.Levels)
            Click(list, "CIEColorChartToolStripButton")
            Assert.Equal(2, CType(Opened(Of CIEForm)().Measurement, PMMeasurementF).MeasID)

            ' With no row selected, the histogram button shows a modal dialog instead; a non-null
            ' asked() proves it appeared, and no second histogram window opens.
            Member(Of DataGridView)(list, "MeasurementDataGridView").ClearSelection()
            Dim asked As Func(Of String) = Answer(Dismiss)
            Click(list, "HistogramToolStripButton")
            Assert.NotNull(asked())
            Assert.Single(Application.OpenForms.OfType(Of HistogramForm)())
        End Using
    End Sub

    <Fact>
    Public Sub AnalysisRowOpensItsImage()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            ' Listing the FFT analyses puts analysis 1, a solid blue image, in the grid.
            ChooseType(list, AnalysisImageTypeEnum.FFTImage)
            Click(list, "ToolStripMenuItem10")
            Dim image As ImageForm = Opened(Of ImageForm)()
            Assert.Equal("Analysis 1", image.Text)
            Assert.Equal(Color.Blue.ToArgb(), CType(image.AnalysisPictureBox.Image, Bitmap).GetPixel(3, 3).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ChartsAreComputedFromTheMeasurementsValues()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            SelectRows(list, 1)
            Dim ramp As PMMeasurementF = list.SetCurrentMeasurement()
            ' Grey levels 0, 85, 170 and 255 have the luminance 0, 9.08, 40.2 and 100.
            list.OpenXSection(ramp, "Default")
            ' In the ramp, column x has grey 85 * x.
            Dim profiles As RadiantCommon.rvsXSection.VDListInfo = Opened(Of XSectionForm)().RvsXSection1.DrawList
            Assert.Equal({0, 9.08, 40.2, 100}, profiles.RowProfile.Select(Function(v) Math.Round(v, 2)))
            ' The column profile runs down a single column whose pixels all have grey 170, so all
            ' four values are 40.2.
            Assert.Equal({40.2, 40.2, 40.2, 40.2}, profiles.ColumnProfile.Select(Function(v) Math.Round(v, 2)))
            list.OpenIsoForm(ramp)
            Dim levels As Integer(,) = Opened(Of IsoPlotForm)().IsoPlot1.Levels
            ' Row 1 levels rise across the columns with the ramp's luminance, from 0 at black to 7
            ' at white.
            Assert.Equal({0, 0, 3, 7}, Enumerable.Range(0, 4).Select(Function(x) levels(x, 1)))

            SelectRows(list, 1, 2)
            Dim white As PMMeasurementF = list.GetSelectedMeasurements()(1)
            list.OpenHistogram(white)
            Dim counts As Integer() = Opened(Of HistogramForm)().Histogram1.Counts
            ' All 16 pixels of the 4 x 4 image land in bin 99, so the chosen measurement is
            ' uniform, not the ramp.
            Assert.Equal(16, counts(99))
            Assert.Equal(16, counts.Sum())

            SelectRows(list, 3)
            list.OpenCIE(list.SetCurrentMeasurement())
            Dim red As PointF = Opened(Of CIEForm)().CIEChart1.Chromaticity
            ' Pure red is expected at the sRGB red primary, about (0.64, 0.33).
            Assert.Equal(0.64, red.X, 2)
            Assert.Equal(0.33, red.Y, 2)
        End Using
    End Sub

    <Fact>
    Public Sub PrintItemPrintsTheChartWindow()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Dim pages As New PageCounter()
            ' Pages drawn through PageCounter go to a bitmap, so no printer is needed.
            FormPrinter.PrintController = pages
            SelectRows(list, 1)
            list.OpenIsoForm(list.SetCurrentMeasurement())
            ' The plot's first context menu item prints it, which should produce exactly one page.
            Opened(Of IsoPlotForm)().IsoPlot1.ContextMenuStrip.Items(0).PerformClick()
            Assert.Equal(1, pages.Pages)
        End Using
    End Sub

    ''' <summary>Counts the pages printed, drawn on a bitmap instead of a printer.</summary>
    Private Class PageCounter
        Inherits Printing.PrintController

        ''' <summary>
        ''' Number of pages started so far.
        ''' </summary>
        Public Pages As Integer

        ''' <summary>
        ''' Each page gets a new 850 x 1100 bitmap to draw on, and the count rises by one.
        ''' </summary>
        Public Overrides Function OnStartPage(ByVal document As Printing.PrintDocument, ByVal e As Printing.PrintPageEventArgs) As Graphics
            Pages += 1
            Return Graphics.FromImage(New Bitmap(850, 1100))
        End Function
    End Class

End Class
