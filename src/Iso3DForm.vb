''' <summary>
''' Hands the caller-set Measurement to IsoPlot1 when the form loads, and sets the plot's
''' Measurement back to Nothing when the form closes.
''' </summary>
Public Class Iso3DForm
    Public Measurement As RadiantCommon.MeasurementBase
    Private mMeasurementID As Integer

    Private Sub Iso3DForm_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        IsoPlot1.Measurement = Nothing
    End Sub

    Private Sub Iso3DForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IsoPlot1.Measurement = Measurement
    End Sub
End Class
