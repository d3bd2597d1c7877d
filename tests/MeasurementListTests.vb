Imports AnalysisImageTypeEnum = TrueTestEngine.AnalysisImageTypeEnum

Public Class MeasurementListTests

    <Fact>
    Public Sub EachTypeListsItsKind()
        ' Going by the assertions, the database this starts on holds camera measurements 1 to 3,
        ' synthetic measurement 4 and one analysis row.
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Assert.Equal({1, 2, 3}, ListedIDs(list))
            ChooseType(list, AnalysisImageTypeEnum.SyntheticMeasurement)
            Assert.Equal(AnalysisImageTypeEnum.SyntheticMeasurement, list.GetMeasurementDataType())
            Assert.Equal({4}, ListedIDs(list))
            ChooseType(list, AnalysisImageTypeEnum.LocalContrast)
            ' An analysis image type is expected to swap the grids, showing the analysis grid and
            ' hiding the measurement grid.
            Dim analysis As DataGridView = Member(Of DataGridView)(list, "AnalysisDataGridView")
            Assert.True(analysis.Visible)
            Assert.False(Member(Of DataGridView)(list, "MeasurementDataGridView").Visible)
            Assert.Equal({"Analysis 2"}, analysis.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(3).Value.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedRowsOnYesOnly()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Member(Of DataGridView)(list, "MeasurementDataGridView").ClearSelection()
            ' With no row selected, deleting must not bring up the Yes/No confirmation, so the
            ' text of the prompt must not contain Yes.
            Dim asked As Func(Of String) = Answer(Dismiss)
            Click(list, "DeleteToolStripButton")
            Assert.DoesNotContain("Yes", asked())
            SelectRows(list, 1, 3)
            ' Answering No must leave all three rows listed.
            asked = Answer(No)
            Click(list, "DeleteMeasurementsToolStripMenuItem")
            Assert.Contains("Yes", asked())
            Assert.Equal({1, 2, 3}, ListedIDs(list))
            Answer(Yes)
            Click(list, "DeleteToolStripButton")
            Assert.Equal({2}, ListedIDs(list))
            ' Reloading the list from the database shows that the deletion was saved and not only
            ' taken out of the grid; the image file of measurement 1 must be gone as well.
            list.UpdateTable()
            Assert.Equal({2}, ListedIDs(list))
            Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(main.DatabaseFileName), "m1.png")))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteByPatternSetupNameTakesOnlyThatSetupAndType()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            ' Measurements 1 and 2 have the pattern setup White, so only 3 stays in the camera
            ' list; synthetic measurement 4 is of another type and must survive.
            list.DeleteMeasurementByPatternSetupName("White", AnalysisImageTypeEnum.CameraMeasurement)
            Assert.Equal({3}, ListedIDs(list))
            ChooseType(list, AnalysisImageTypeEnum.SyntheticMeasurement)
            Assert.Equal({4}, ListedIDs(list))
        End Using
    End Sub

    <Fact>
    Public Sub SelectionCallsReturnTheSelectedMeasurements()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            SelectRows(list, 2, 3)
            Assert.Equal({2, 3}, list.GetSelectedRows())
            Assert.Equal({"White", "Red"}, list.GetSelectedMeasurements().Select(Function(m) m.PatternSetupName))
            Assert.Contains(list.SetCurrentMeasurement().MeasID, {2, 3})
            Assert.True(list.ConfirmedThereAreMeasurements())
            list.DeleteMeasurementByPatternSetupName("White", AnalysisImageTypeEnum.CameraMeasurement)
            list.DeleteMeasurementByPatternSetupName("Red", AnalysisImageTypeEnum.CameraMeasurement)
            ' The answer is set up before the call because the check is expected to show a message
            ' once no measurements remain.
            Dim asked As Func(Of String) = Answer(Dismiss)
            Assert.False(list.ConfirmedThereAreMeasurements())
            Assert.NotNull(asked())
        End Using
    End Sub

End Class
