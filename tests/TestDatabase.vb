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

''' <summary>Reaches the list form's controls and answers the dialogs that its jobs show.</summary>
Friend Module FormDriver

    ''' <summary>A control or component that the form declares, by its name.</summary>
    Friend Function Member(Of T)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(form), T)
    End Function

    Friend Sub Click(ByVal form As Form, ByVal item As String)
        Member(Of ToolStripItem)(form, item).PerformClick()
        Application.DoEvents()
    End Sub

    Friend Sub ChooseType(ByVal list As MeasurementListForm, ByVal type As TrueTestEngine.AnalysisImageTypeEnum)
        Member(Of ComboBox)(list, "MeasurementTypeComboBox").SelectedIndex = type
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the grid rows of these measurements.</summary>
    Friend Sub SelectRows(ByVal list As MeasurementListForm, ByVal ParamArray MeasIDs As Integer())
        Dim grid As DataGridView = Member(Of DataGridView)(list, "MeasurementDataGridView")
        grid.ClearSelection()
        For Each row As DataGridViewRow In grid.Rows
            If Not MeasIDs.Contains(CInt(row.Cells(0).Value)) Then Continue For
            If grid.SelectedRows.Count = 0 Then grid.CurrentCell = row.Cells(0)
            row.Selected = True
        Next
    End Sub

    Friend Function ListedIDs(ByVal list As MeasurementListForm) As Integer()
        Return Member(Of DataGridView)(list, "MeasurementDataGridView").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>Runs the action on the next modal dialog once it shows; returns the texts of its controls then.</summary>
    Friend Function Answer(ByVal action As Action(Of Form)) As Func(Of String)
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                timer.Dispose()
                title = String.Join(" ", dialog.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                action(dialog)
            End Sub
        timer.Start()
        Return Function() title
    End Function

    Friend ReadOnly Yes As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.Yes
    Friend ReadOnly No As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.No
    Friend ReadOnly Dismiss As Action(Of Form) = Sub(d) d.DialogResult = DialogResult.OK
    Friend ReadOnly OpenFile As Action(Of Form) = Sub(d) d.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Open").PerformClick()
    Friend ReadOnly OK As Action(Of Form) = Sub(d) CType(d.Controls.Find("OKButton", True)(0), Button).PerformClick()

End Module
