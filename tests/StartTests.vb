''' <summary>
''' Checks how the program starts: the main window opens the measurement list as a maximized child
''' on the test database, the splash screen closes itself, and the About box shows the version. The
''' main-window tests build a fresh database through StartMainWindow, and their Using block disposes
''' the window afterwards. Both the splash and About paths leave one registration form open, which
''' each of those tests closes itself so it cannot disturb later tests.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsTheMeasurementListAsItsChild()
        Using main As TrueTestMDIForm = StartMainWindow()
            Dim list As MeasurementListForm = ListForm(main)
            Assert.True(list.Visible)
            Assert.Equal(FormWindowState.Maximized, list.WindowState)
            Assert.Equal(main.DatabaseFileName, RiPMEngine.MeasurementDataSet.DatabaseFile)
            Assert.True(Global.TrueTestUI.My.MyApplication.MainFormLoadingComplete)
            main.Close()
            ' Closing the main window must also dispose its child list form.
            Assert.True(list.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub SplashScreenClosesByItsTimer()
        Dim splash As New SplashScreen1()
        splash.Show()
        Assert.False(splash.Controls("OKButton").Visible)
        Dim shown As Date = Now
        ' Polls for up to ten seconds, pumping messages so the splash screen's own timer can tick
        ' and close it.
        While Not splash.IsDisposed AndAlso Now < shown.AddSeconds(10)
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.True(splash.IsDisposed)
        Application.OpenForms.OfType(Of FormReg1)().Single().Close()
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheProgramAndClosesOnOK()
        Using main As TrueTestMDIForm = StartMainWindow()
            ' Answer is armed before the click because the modal About box blocks PerformClick
            ' until it closes.
            Dim shown As Func(Of String) = Answer(OK)
            main.AboutToolStripMenuItem.PerformClick()
            Assert.Contains("TrueTestUI Version 1.0.0.0", shown())
            Assert.Empty(Application.OpenForms.OfType(Of SplashScreen1)())
            ' With the main window open, closing the About box still shows the registration form.
            Application.OpenForms.OfType(Of FormReg1)().Single().Close()
        End Using
    End Sub

End Class
