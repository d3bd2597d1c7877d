' Stand-ins for the set-up dialogs of the analysis engine (POI, moire, features of interest) and
' its measurement operations, which can't be had: small dialogs that keep what is entered in the
' measurement database and compute an operation's result pixel by pixel.
Namespace TrueTestEngine

    Public Class EngineDialog
        Inherits Form

        Public Sub New()
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 35}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            Dim ok As New Button With {.Name = "OKButton", .Text = "OK"}
            AddHandler ok.Click, Sub() OnOK()
            buttons.Controls.AddRange({cancel, ok})
            Controls.Add(buttons)
            CancelButton = cancel
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(360, 240)
        End Sub

        Protected Overridable Sub OnOK()
            DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>Shows and edits one set-up of a pattern setup as lines of text, kept in the database.</summary>
    Public Class SetupForm
        Inherits EngineDialog

        Public Event OptionsUpdated As EventHandler
        Private ReadOnly mDataSet As RiPMEngine.MeasurementDataSet
        Private ReadOnly mSetupName, mPatternSetupName As String
        Private ReadOnly mValues As New TextBox With {.Name = "ValuesTextBox", .Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical}

        Public Sub New(ByVal setupName As String, ByVal patternSetupName As String, ByVal dataSet As RiPMEngine.MeasurementDataSet)
            mDataSet = dataSet
            mSetupName = setupName
            mPatternSetupName = patternSetupName
            Text = setupName & " - " & patternSetupName
            Controls.Add(mValues)
            mValues.BringToFront()
            Dim row As DataRow = FindRow()
            If row IsNot Nothing Then mValues.Text = row("Values").ToString()
        End Sub

        Private Function FindRow() As DataRow
            Return mDataSet.Tables("Setup").Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) r("PatternSetupName").ToString() = mPatternSetupName AndAlso r("SetupName").ToString() = mSetupName)
        End Function

        Protected Overrides Sub OnOK()
            Dim row As DataRow = FindRow()
            If row Is Nothing Then row = mDataSet.Tables("Setup").Rows.Add(mPatternSetupName, mSetupName)
            row("Values") = mValues.Text
            mDataSet.Save()
            RaiseEvent OptionsUpdated(Me, EventArgs.Empty)
            MyBase.OnOK()
        End Sub
    End Class

    ''' <summary>Picks an operation on measurements and computes its image pixel by pixel.</summary>
    Public Class MeasurementOperationsForm
        Inherits EngineDialog

        Private ReadOnly mMeasurements As List(Of RiPMEngine.PMMeasurementF)
        Private ReadOnly mOperation As New ComboBox With {.Name = "OperationComboBox", .DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Top}

        Public Property Result As Bitmap

        Public Sub New(ByVal measurements As List(Of RiPMEngine.PMMeasurementF))
            mMeasurements = measurements
            Text = "Measurement Operations"
            mOperation.Items.AddRange({"Sum", "Difference", "Average"})
            mOperation.SelectedIndex = 0
            Controls.Add(mOperation)
        End Sub

        ''' <summary>The operation and the measurements it was computed from.</summary>
        Public ReadOnly Property Description As String
            Get
                Return mOperation.Text & " of " & String.Join(", ", mMeasurements.Select(Function(m) m.MeasID))
            End Get
        End Property

        Protected Overrides Sub OnOK()
            Dim images As List(Of Bitmap) = mMeasurements.Select(Function(m) m.GetBitmap()).ToList()
            Dim width As Integer = images.Min(Function(b) b.Width), height As Integer = images.Min(Function(b) b.Height)
            Result = New Bitmap(width, height)
            For y As Integer = 0 To height - 1
                For x As Integer = 0 To width - 1
                    Dim px As List(Of Color) = images.Select(Function(b) b.GetPixel(x, y)).ToList()
                    Result.SetPixel(x, y, Color.FromArgb(Combine(px.Select(Function(c) CInt(c.R))), Combine(px.Select(Function(c) CInt(c.G))), Combine(px.Select(Function(c) CInt(c.B)))))
                Next
            Next
            images.ForEach(Sub(b) b.Dispose())
            MyBase.OnOK()
        End Sub

        Private Function Combine(ByVal values As IEnumerable(Of Integer)) As Integer
            Select Case mOperation.Text
                Case "Sum"
                    Return Math.Min(255, values.Sum())
                Case "Difference"
                    Return Math.Max(0, 2 * values.First() - values.Sum())
                Case Else
                    Return CInt(values.Average())
            End Select
        End Function
    End Class

End Namespace
