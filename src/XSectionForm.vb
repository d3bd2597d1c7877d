' Draws one measurement in a cross-section view: Load wires the view's events and draws once, each
' size change rebuilds the draw list from the measurement's header file name, and closing clears
' the view and the measurement.
Imports RadiantCommon
Public Class XSectionForm

    ''' <summary>
    ''' Must be set before Load, because the first draw reads its header.
    ''' </summary>
    Public Measurement As RadiantCommon.MeasurementBase
    Public MeasurementImageScaling As String

    Private Sub XSectionForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RvsXSection1.RefreshRIXG(Nothing)
        Measurement = Nothing
    End Sub


    Private Sub XSectionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler RvsXSection1.VDSizeChanged, AddressOf RvsXSection1_VDSizeChanged
        AddHandler RvsXSection1.PrintFormEvent, AddressOf RvsXSection1_PrintFormEvent
        ' Forces the first draw without waiting for a resize.
        RvsXSection1_VDSizeChanged(RvsXSection1, e)
    End Sub

    Private Sub RvsXSection1_VDSizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim DrawList As RadiantCommon.rvsXSection.VDListInfo = RvsXSection1.GetVDsForDrawList(Measurement.Header.FileName())
        RvsXSection1.RefreshRIXG(DrawList)
    End Sub

    Private Sub RvsXSection1_PrintFormEvent(ByVal sender As Object, ByVal e As EventArgs)
        PrintForm(Me)
    End Sub
End Class
