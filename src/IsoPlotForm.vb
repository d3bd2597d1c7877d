Imports RadiantCommon.FileManagement

''' <summary>
''' Two-dimensional counterpart of Iso3DForm; its IsoPlot2dCtl fills the form.
''' </summary>
Public Class IsoPlotForm
    ''' <summary>
    ''' Set this before the form loads, because Load hands it to IsoPlot1 once and later assignments
    ''' never reach the plot.
    ''' </summary>
    Public Measurement As RadiantCommon.MeasurementBase
    Private mMeasurementID As Integer

    Private Sub IsoPlotForm_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing detaches the measurement so the plot control no longer holds it.
        IsoPlot1.Measurement = Nothing
    End Sub

    Private Sub IsoPlotForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The control's print request prints this whole form.
        AddHandler IsoPlot1.PrintForm, AddressOf IsoPlot1_PrintForm
        IsoPlot1.Measurement = Measurement
    End Sub

    Private Sub IsoPlot1_PrintForm(ByVal sender As Object, ByVal e As EventArgs)
        PrintForm(Me)
    End Sub
End Class
