''' <summary>
''' The main window: opens the measurement database named by the first command-line argument and
''' shows the measurement list as its child.
''' </summary>
Public Class TrueTestMDIForm

    Public DatabaseFileName As String = My.Application.CommandLineArgs.FirstOrDefault()

    Private Sub TrueTestMDIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RiPMEngine.MeasurementDataSet.DatabaseFile = DatabaseFileName
        Text &= " - " & DatabaseFileName
        Dim list As New MeasurementListForm With {.MdiParent = Me}
        list.Show()
        list.WindowState = FormWindowState.Maximized
        My.MyApplication.MainFormLoadingComplete = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Using about As New SplashScreen1
            about.AboutBox = True
            about.ShowDialog(Me)
        End Using
    End Sub

End Class
