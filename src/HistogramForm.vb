''' <summary>
''' Shows a Measurement in Histogram1, copying it into the control on load and clearing it on close;
''' the close and print handlers are attached in Load rather than by Handles clauses.
''' </summary>
Public Class HistogramForm
    ''' <summary>
    ''' Set this before showing the form, because Load copies it into Histogram1 only once.
    ''' </summary>
    Public Measurement As RadiantCommon.MeasurementBase



    Private Sub HistogramForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Histogram1.Measurement = Nothing
    End Sub

    Private Sub HistogramForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Me.FormClosed, AddressOf HistogramForm_FormClosed
        AddHandler Histogram1.PrintFormEvent, AddressOf Histogram1_PrintFormEvent
        Histogram1.Measurement = Measurement
    End Sub

    Private Sub Histogram1_PrintFormEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        PrintForm(Me)
    End Sub

End Class
