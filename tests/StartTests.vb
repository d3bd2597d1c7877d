Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsTheMeasurementListAsItsChild()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Assert.True(list.Visible)
            Assert.Equal(FormWindowState.Maximized, list.WindowState)
            Assert.Equal(main.DatabaseFileName, RiPMEngine.MeasurementDataSet.DatabaseFile)
            Assert.True(Global.TrueTestUI.My.MyApplication.MainFormLoadingComplete)
        End Using
    End Sub

End Class
