Imports AnalysisImageTypeEnum = TrueTestEngine.AnalysisImageTypeEnum

Public Class SetupAndExportTests

    ''' <summary>
    ''' Builds a dialog answer: it finds the named control anywhere in the dialog, sets its text and
    ''' presses OK. For a DropDownList combo box, setting Text selects the item with that exact
    ''' text.
    ''' </summary>
    Private Shared Function Typing(ByVal control As String, ByVal text As String) As Action(Of Form)
        Return Sub(d)
                   d.Controls.Find(control, True)(0).Text = text
                   OK(d)
               End Sub
    End Function

    <Fact>
    Public Sub EditedDescriptionIsSavedAndShownInTheList()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            SelectRows(list, 2)
            Answer(Typing("DescriptionTextBox", "Edited"))
            Click(list, "MeasInfoToolStripButton")
            list.UpdateTable()
            Dim grid As DataGridView = Member(Of DataGridView)(list, "MeasurementDataGridView")
            ' Row index 1 is the second listed measurement, ID 2, and the edited description is
            ' expected in that column.
            Assert.Equal("Edited", grid.Rows(1).Cells("DataGridViewTextBoxColumn1").Value)
            ' After the change is reported for measurement 2, that measurement must be the current
            ' one.
            list.MeasInfoChanged(2)
            Assert.Equal(2, list.SetCurrentMeasurement().MeasID)
        End Using
    End Sub

    <Fact>
    Public Sub SetupShowsAgainWhatWasEnteredForItsPatternSetup()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            SelectRows(list, 1)
            Answer(Typing("ValuesTextBox", "Spacing=4"))
            Click(list, "DefineMoireParametersToolStripMenuItem")
            ' Setup rows are found by pattern setup name together with setup name, so measurement
            ' 2, also White, sees what was entered for 1, while measurement 3, Red, does not.
            SelectRows(list, 2)
            ' Closing the dialog without OK stores nothing, so only the first entry is ever saved.
            Dim shown As Func(Of String) = Answer(Sub(d) d.Close())
            Click(list, "DefineMoireParametersToolStripMenuItem")
            Assert.Contains("Spacing=4", shown())
            SelectRows(list, 3)
            shown = Answer(Sub(d) d.Close())
            Click(list, "DefineMoireParametersToolStripMenuItem")
            Assert.DoesNotContain("Spacing=4", shown())
        End Using
    End Sub

    <Fact>
    Public Sub OperationAddsASyntheticMeasurementComputedPixelByPixel()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            SelectRows(list, 1, 2)
            ' Average rounds each channel with CInt, which takes halves to the even number; for
            ' instance, red values 255 and 0 average to 127.5 and give 128.
            Answer(Typing("OperationComboBox", "Average"))
            Click(list, "MeasurementOperationsToolStripMenuItem")
            ChooseType(list, AnalysisImageTypeEnum.SyntheticMeasurement)
            ' The new synthetic measurement takes the next auto-increment ID after 4.
            Assert.Equal({4, 5}, ListedIDs(list))
            SelectRows(list, 5)
            Using result As Bitmap = list.SetCurrentMeasurement().GetBitmap()
                Assert.Equal({128, 170, 212, 255}, Enumerable.Range(0, 4).Select(Function(x) CInt(result.GetPixel(x, 0).R)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesTheSelectedMeasurementsValues()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Dim file As String = Path.Combine(Path.GetDirectoryName(main.DatabaseFileName), "export.txt")
            Member(Of OpenFileDialog)(list, "ExportFileDialog").FileName = file
            SelectRows(list, 1, 3)
            Answer(OpenFile)
            Click(list, "ExportMeasurementDataToolStripMenuItem")
            Dim lines As String() = IO.File.ReadAllLines(file)
            ' Only the two selected measurements may appear, each starting with its own
            ' tab-separated MeasID line.
            Assert.Equal({"MeasID" & vbTab & "1", "MeasID" & vbTab & "3"}, lines.Where(Function(l) l.StartsWith("MeasID")))
            ' One exported line must hold exactly these four values, separated by tabs and written
            ' with three decimals.
            Assert.Contains("0.000" & vbTab & "9.084" & vbTab & "40.198" & vbTab & "100.000", lines)
        End Using
    End Sub

    <Fact>
    Public Sub ExportToDatabaseCopiesTheSelectedMeasurements()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Dim target As String = Path.Combine(Path.GetDirectoryName(main.DatabaseFileName), "other.xml")
            Member(Of OpenFileDialog)(list, "OpenFileDialog1").FileName = target
            SelectRows(list, 2, 3)
            Answer(OpenFile)
            Click(list, "ExportMeasurementsToDatabaseToolStripMenuItem")
            ' DatabaseFile is shared across the engine, so the first window is closed before a
            ' second one is opened, whose Load points it at the exported file.
            main.Close()
            ' The With initializer replaces the command-line file name before Show runs Load.
            Using other As TrueTestMDIForm = New TrueTestMDIForm With {.DatabaseFileName = target}
                other.Show()
                Dim exported As MeasurementListForm = ListForm(other)
                ' The copies are renumbered by the target table's own auto-increment, which starts
                ' at 1, so measurements 2 and 3 come back as 1 and 2.
                Assert.Equal({1, 2}, ListedIDs(exported))
                SelectRows(exported, 2)
                ' Exported ID 2 is the copy of measurement 3, with its description and its copied
                ' image, whose first pixel must be red.
                Assert.Equal("Measurement 3", exported.SetCurrentMeasurement().Description)
                Assert.Equal(Color.Red.ToArgb(), exported.SetCurrentMeasurement().GetBitmap().GetPixel(0, 0).ToArgb())
            End Using
        End Using
    End Sub

End Class
