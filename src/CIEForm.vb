''' <summary>
''' Shows the chromaticity of one measurement on a CIE chart that fills the form.
''' </summary>
Public Class CIEForm
    Public Measurement As RadiantCommon.MeasurementBase

    Private Sub CIEForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CIEChart1.Measurement = Nothing
    End Sub

    Private Sub CIEForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CIEChart1.Measurement = Measurement
    End Sub
End Class
