Imports RiPMEngine
Imports AnalysisImageTypeEnum = TrueTestEngine.AnalysisImageTypeEnum

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Writes a measurement database with 4 x 4 images in a new temporary folder, and starts the
''' program's main window on it.
''' </summary>
Friend Module TestDatabase

    ''' <summary>Column x of each image has the grey level 85 * x.</summary>
    Friend ReadOnly Ramp As Func(Of Integer, Integer, Color) = Function(x, y) Color.FromArgb(85 * x, 85 * x, 85 * x)

    ''' <summary>
    ''' Measurements 1 and 2 are camera measurements of pattern setup White (a ramp and white),
    ''' 3 is a camera measurement of Red (pure red), 4 a synthetic one of White (grey 64);
    ''' analysis 1 is an FFT image, analysis 2 a local contrast image.
    ''' </summary>
    Friend Function Create() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim data As New MeasurementDataSet()
        Dim measurements = {(AnalysisImageTypeEnum.CameraMeasurement, "White", Ramp),
                            (AnalysisImageTypeEnum.CameraMeasurement, "White", Solid(Color.White)),
                            (AnalysisImageTypeEnum.CameraMeasurement, "Red", Solid(Color.Red)),
                            (AnalysisImageTypeEnum.SyntheticMeasurement, "White", Solid(Color.FromArgb(64, 64, 64)))}
        For i As Integer = 1 To measurements.Length
            Dim m = measurements(i - 1)
            WriteImage(Path.Combine(folder, "m" & i & ".png"), m.Item3)
            data.Tables("Measurement").Rows.Add(i, m.Item1, Date.Today, "SN" & i, m.Item2, m.Item2 & " Field", "Sequence", "Analysis", "Measurement " & i, "m" & i & ".png")
        Next
        For Each a In {(1, AnalysisImageTypeEnum.FFTImage), (2, AnalysisImageTypeEnum.LocalContrast)}
            WriteImage(Path.Combine(folder, "a" & a.Item1 & ".png"), Solid(Color.Blue))
            data.Tables("Analysis").Rows.Add(a.Item1, a.Item2, "SN1", "White Field", "Analysis " & a.Item1, "Sequence", "a" & a.Item1 & ".png")
        Next
        Dim file As String = Path.Combine(folder, "measurements.xml")
        data.WriteXml(file)
        Return file
    End Function

    Friend Function Solid(ByVal colour As Color) As Func(Of Integer, Integer, Color)
        Return Function(x, y) colour
    End Function

    Private Sub WriteImage(ByVal file As String, ByVal pixel As Func(Of Integer, Integer, Color))
        Using bmp As New Bitmap(4, 4)
            For x As Integer = 0 To 3
                For y As Integer = 0 To 3
                    bmp.SetPixel(x, y, pixel(x, y))
                Next
            Next
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>The main window, shown as the program shows it, on a new test database.</summary>
    Friend Function StartMainWindow() As TrueTestMDIForm
        Dim main As New TrueTestMDIForm With {.DatabaseFileName = Create()}
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Friend Function ListForm(ByVal main As TrueTestMDIForm) As MeasurementListForm
        Return main.MdiChildren.OfType(Of MeasurementListForm)().Single()
    End Function

End Module
