''' <summary>
''' Shows the fields of one measurement and lets its description be edited.
''' </summary>
Public Class MeasurementInformationForm
    Public Measurement As RiPMEngine.PMMeasurementF

    Private Sub MeasurementInformationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every column of the row's table except Description becomes one "name: value" line for
        ' reading only; Description gets its own box because it is the one field that OK writes
        ' back.
        InfoTextBox.Lines = (From column As DataColumn In Measurement.Row.Table.Columns
                             Where column.ColumnName <> "Description"
                             Select column.ColumnName & ": " & Measurement.Row(column).ToString()).ToArray()
        DescriptionTextBox.Text = Measurement.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' This changes only the measurement's DataRow and saves nothing here; closing the dialog
        ' any other way leaves the old description in place.
        Measurement.Description = DescriptionTextBox.Text
        DialogResult = DialogResult.OK
    End Sub
End Class
