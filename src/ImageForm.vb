''' <summary>
''' Frees the image in AnalysisPictureBox when the form closes; loading does nothing.
''' </summary>
Public Class ImageForm


    Private Sub ImageForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Skips disposal when no image was assigned.
        If AnalysisPictureBox.Image IsNot Nothing Then AnalysisPictureBox.Image.Dispose()
    End Sub

    Private Sub ImageForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
