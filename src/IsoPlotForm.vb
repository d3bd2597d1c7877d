Imports RadiantCommon.FileManagement

''' <summary>
''' Two-dimensional counterpart of Iso3DForm; its IsoPlot2dCtl fills the form.
''' </summary>
Public Class IsoPlotForm
    Public Measurement As RadiantCommon.MeasurementBase
    Private mMeasurementID As Integer

    ''' <summary>
    ''' Named like the Iso3DForm handler, but Handles MyBase binds it to this form.
    ''' </summary>
    Private Sub IsoPlot3dForm_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        IsoPlot1.Measurement = Nothing
    End Sub

    Private Sub IsoPlot3dForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler IsoPlot1.PrintForm, AddressOf IsoPlot2dCtl1_PrintForm
        IsoPlot1.Measurement = Measurement
    End Sub

    Private Sub IsoPlot2dCtl1_PrintForm(ByVal sender As Object, ByVal e As EventArgs)
        PrintForm(Me)
    End Sub
End Class
