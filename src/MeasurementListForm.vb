Imports RiPMEngine
Imports TrueTestEngine
Imports BrilevioBaseSetup = BrilevioProductionSetupF
Imports RadiantCommon
Imports RadiantCommonCS.FileAndFolderDialogs
Imports RadiantCommon.WinUtil
Imports Taldetor

''' <summary>
''' Lists measurements and analysis images of the type picked in the combo box, and opens viewers,
''' set-up dialogs, deletion and export for the current or selected rows. The combo box selection
''' drives the rest. SetGrid picks which grid is shown and what it is bound to, and UpdateTable
''' refills both data sets and filters the analysis rows. Most actions go through
''' SetCurrentMeasurement or GetSelectedRows. Edits are committed through SaveChanges when the grid
''' loses focus or validates, when the form closes, and after the information dialog returns OK.
''' </summary>
Public Class MeasurementListForm
    ''' <summary>
    ''' Set True whenever the window handle is created (in the CreateParams getter) and cleared as
    ''' the last step of the Load handler.
    ''' </summary>
    Private mLoading As Boolean
    ''' <summary>
    ''' Shared by SetCurrentMeasurement, DeleteMeasurements and the measurement-operations action,
    ''' so every "nothing selected" path shows the same text.
    ''' </summary>
    Private Const NoMeasurementSelectedMessage As String = "No measurement is selected."
    ''' <summary>
    ''' With revert False this returns the form's own copy of the window menu, which can then be
    ''' changed. With revert True the menu is reset to the default and no usable handle comes back.
    ''' </summary>
    Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As IntPtr, ByVal revert As Boolean) As IntPtr
    ''' <summary>
    ''' The item is named by command ID or by position, depending on the flags in enab. The return
    ''' value is the item's previous state, not a success flag.
    ''' </summary>
    Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As IntPtr, ByVal item As Integer, ByVal enab As Integer) As Boolean

    ''' <summary>
    ''' Pairs an AnalysisImageTypeEnum value with its display text. Both are set only in the
    ''' constructor and exposed read-only, so an instance never changes after creation.
    ''' </summary>
    Private Class MeasurementType
        ''' <summary>
        ''' Stores the values only; the instance is used as a combo box item, and
        ''' GetMeasurementDataType reads Number back from it.
        ''' </summary>
        Public Sub New(ByVal number As AnalysisImageTypeEnum, ByVal description As String)
            mDescription = description
            mNumber = number
        End Sub

        Private mDescription As String
        ReadOnly Property Description() As String
            Get
                Return mDescription
            End Get
        End Property

        Private mNumber As AnalysisImageTypeEnum
        ReadOnly Property Number() As AnalysisImageTypeEnum
            Get
                Return mNumber
            End Get
        End Property

    End Class
    ''' <summary>
    ''' DisplayMember makes the combo box show each item's Description text, while SelectedItem
    ''' stays the MeasurementType object that GetMeasurementDataType casts back.
    ''' </summary>
    Private Sub LoadMeasurementTypeComboBox()
        MeasurementTypeComboBox.DisplayMember = "Description"
        MeasurementTypeComboBox.Items.AddRange({
            New MeasurementType(AnalysisImageTypeEnum.CameraMeasurement, My.Resources.CameraMeasurementsString),
            New MeasurementType(AnalysisImageTypeEnum.SyntheticMeasurement, My.Resources.SyntheticMeasurementString),
            New MeasurementType(AnalysisImageTypeEnum.FFTImage, My.Resources.FFTImageString),
            New MeasurementType(AnalysisImageTypeEnum.FinalAnalysisImage, My.Resources.FinalAnalysisImageString),
            New MeasurementType(AnalysisImageTypeEnum.LocalContrast, My.Resources.LocalContrastString),
            New MeasurementType(AnalysisImageTypeEnum.RADAImage, My.Resources.RADAImageString)})
        ' Index 0 is set before Load attaches the SelectedIndexChanged handler, so this first
        ' selection does not run SetGrid or UpdateTable; Load calls them itself. It also ensures
        ' that GetMeasurementDataType has an item to read from then on.
        MeasurementTypeComboBox.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' CreateParams is read each time the window handle is created or recreated, so the flag below
    ''' is set at each of those points, not only on first load.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
        Get
            ' The getter sets this as a side effect, so reading CreateParams marks the form as
            ' loading.
            mLoading = True
            '*****************************************************************************
            ' Disable Close for Form
            ' http://www.codeproject.com/Tips/89037/Disable-Close-for-Form
            '*****************************************************************************
            Const CS_NOCLOSE As Integer = &H200

            ' Starting from the base parameters keeps the caption, border and other styles the
            ' Form already sets. The Or below only adds one class-style bit.
            Dim parms As CreateParams = MyBase.CreateParams
            ' CS_NOCLOSE greys out the title-bar close button and removes Close from the window
            ' menu. The style is applied only when the handle is created, so changing it later
            ' needs a handle recreation.
            parms.ClassStyle = parms.ClassStyle Or CS_NOCLOSE

            Return parms
        End Get
    End Property

    ''' <summary>
    ''' The order matters. The combo box is filled first, because SetGrid and UpdateTable both read
    ''' its selection. The handlers are attached after the initial selection, and SetGrid chooses
    ''' the grid's data source before UpdateTable fills the data and sets the filter.
    ''' </summary>
    Private Sub MeasurementListForm_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadMeasurementTypeComboBox()
        ContentLabels()
        AddHandler MeasurementTypeComboBox.SelectedIndexChanged, AddressOf MeasurementTypeComboBox_SelectedIndexChanged
        AddHandler AnalysisDataGridView.DataError, AddressOf AnalysisDataGridView_DataError
        AddHandler MeasurementDataGridView.Leave, AddressOf MeasurementDataGridView_Leave
        AddHandler MeasurementDataGridView.CellLeave, AddressOf MeasurementDataGridView_CellLeave
        AddHandler MeasurementDataGridView.Validated, AddressOf MeasurementDataGridView_Validated
        AddHandler MeasurementDataGridView.RowsAdded, AddressOf MeasurementDataGridView_RowsAdded
        AddHandler MeasurementDataGridView.ColumnWidthChanged, AddressOf MeasurementDataGridView_ColumnWidthChanged
        AddHandler AnalysisDataGridView.DoubleClick, AddressOf AnalysisDataGridView_DoubleClick
        ' This context-menu item shares the double-click handler, so both open the current
        ' analysis image.
        AddHandler ToolStripMenuItem10.Click, AddressOf AnalysisDataGridView_DoubleClick
        AddHandler MeasInfoToolStripButton.Click, AddressOf MeasInfoToolStripButton_Click
        SetGrid()
        UpdateTable()
        mLoading = False
    End Sub
    Private Sub MeasurementDataGridView_CellContextMenuStripNeeded(sender As Object, e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles MeasurementDataGridView.CellContextMenuStripNeeded
        ' Header cells report row index -1, so the context menu only appears over data rows.
        If e.RowIndex >= 0 Then e.ContextMenuStrip = ContextMenuStrip1
    End Sub

    Private Sub MeasurementDataGridView_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MeasurementDataGridView.CellMouseDown
        ' A right-click on a row outside the selection makes it the current, selected row.
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso Not MeasurementDataGridView.Rows(e.RowIndex).Selected Then
            ' A click on the row header gives column index -1, which is not a valid cell index;
            ' Math.Max falls back to the first cell of that row.
            MeasurementDataGridView.CurrentCell = MeasurementDataGridView.Rows(e.RowIndex).Cells(Math.Max(0, e.ColumnIndex))
        End If
    End Sub

    ''' <summary>
    ''' A new type can need the other binding source and the other grid, so the grid is reset before
    ''' the data is refreshed and the filter is reapplied.
    ''' </summary>
    Private Sub MeasurementTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetGrid()
        UpdateTable()
    End Sub

    ''' <summary>
    ''' Both data sets are refilled on each call. The analysis rows are then narrowed to those whose
    ''' DataType equals the integer value of the selected enum, so the filter string reads "DataType
    ''' = n".
    ''' </summary>
    Public Sub UpdateTable()
        MeasurementDataSet.Fill()
        TrueTestMeasurementDataSet.Fill()
        AnalysisBindingSource.Filter = "DataType = " & CInt(GetMeasurementDataType())
    End Sub

    ''' <summary>
    ''' Moves the measurement grid's current row to the row with this MeasID. The cast assumes
    ''' DataSource is a BindingSource, which SetGrid always assigns.
    ''' </summary>
    Private Sub SetTableMeasIDPosition(ByVal MeasID As Integer)
        Dim source As BindingSource = CType(MeasurementDataGridView.DataSource, BindingSource)
        source.Position = source.Find("MeasID", MeasID)
    End Sub
    ''' <summary>
    ''' Sets nothing. It builds a PMMeasurementF from the DataRow behind the current grid row, or
    ''' shows a message and returns Nothing. Every caller checks for Nothing before using the
    ''' result.
    ''' </summary>
    Friend Function SetCurrentMeasurement() As PMMeasurementF
        Dim row As DataGridViewRow = MeasurementDataGridView.CurrentRow
        ' All three conditions guard against a stale row. The current row may not be selected. The
        ' grid may also be hidden because an analysis type is chosen, while a current row from the
        ' earlier type is still there.
        If row Is Nothing OrElse Not row.Selected OrElse Not MeasurementDataGridView.Visible Then
            MsgBox(NoMeasurementSelectedMessage, MsgBoxStyle.Exclamation)
            Return Nothing
        End If
        Return New PMMeasurementF(CType(row.DataBoundItem, DataRowView).Row)
    End Function

    Private Sub DataGridView1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub MeasurementDataGridView_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles MeasurementDataGridView.RowPostPaint
        ' The row number in the row header.
        Dim grid As DataGridView = CType(sender, DataGridView)
        ' Adding one to the zero-based index makes the first row show 1. The text is right-aligned
        ' in a rectangle 4 pixels narrower than the header, which leaves a margin. The sender's
        ' own font and header width are used, so the method also serves AnalysisDataGridView.
        TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), grid.Font, New Rectangle(e.RowBounds.Left, e.RowBounds.Top, grid.RowHeadersWidth - 4, e.RowBounds.Height), grid.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
    End Sub

    ''' <summary>
    ''' Deletes every row in the whole Measurement table, not only the visible ones, that has this
    ''' pattern setup name and type. No confirmation is asked, and the refresh is skipped when
    ''' nothing matches.
    ''' </summary>
    Friend Sub DeleteMeasurementByPatternSetupName(ByVal PatternSetupName As String, ByVal DataType As AnalysisImageTypeEnum)
        Dim MeasurementIDs As List(Of Integer) = Nothing, NbrSelectedRows As Integer
        GetRowsByPatternSetupName(MeasurementIDs, NbrSelectedRows, PatternSetupName, DataType)
        If NbrSelectedRows = 0 Then Return
        MeasurementDataSet.DeleteMeasurements(MeasurementIDs)
        UpdateTable()
    End Sub

    ''' <summary>
    ''' The user-driven delete, reached from the toolbar, the menu and the Delete key. It takes the
    ''' grid selection and asks for a yes/no confirmation before deleting and refreshing.
    ''' </summary>
    Private Sub DeleteMeasurements()
        Dim MeasurementIDs As List(Of Integer) = Nothing, NbrSelectedRows As Integer
        GetSelectedRows(MeasurementIDs, NbrSelectedRows, GetMeasurementDataType())
        If NbrSelectedRows = 0 Then
            MsgBox(NoMeasurementSelectedMessage, MsgBoxStyle.Exclamation)
        ElseIf MsgBox(My.Resources.AreYouWantDeleteMeasurementMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            MeasurementDataSet.DeleteMeasurements(MeasurementIDs)
            UpdateTable()
        End If
    End Sub

    ''' <summary>
    ''' The toolbar button shares DeleteMeasurements with any other caller, so deletion rules live
    ''' in one place.
    ''' </summary>
    Private Sub DeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripButton.Click, DeleteMeasurementsToolStripMenuItem.Click
        DeleteMeasurements()
    End Sub

    ''' <summary>
    ''' Both results come back through ByRef, so the callee may replace the caller's list object as
    ''' well as fill it. NbrSelectedRows is returned separately from the list's count.
    ''' </summary>
    Private Sub GetRowsByPatternSetupName(ByRef MeasurementIDs As List(Of Integer), ByRef NbrSelectedRows As Integer, ByVal PatternSetupName As String, ByVal DataType As AnalysisImageTypeEnum)
        ' The name is compared as text and the type as an integer. For example, two rows with the
        ' name "A" and the matching type give both of their MeasIDs, in table order.
        MeasurementIDs = (From row As DataRow In MeasurementDataSet.Tables("Measurement").Rows
                          Where row("PatternSetupName").ToString() = PatternSetupName AndAlso CInt(row("DataType")) = DataType
                          Select CInt(row("MeasID"))).ToList()
        ' Here the count always equals the list's count, because every match is added.
        NbrSelectedRows = MeasurementIDs.Count
    End Sub

    ''' <summary>
    ''' Same ByRef contract as GetRowsByPatternSetupName, with rows taken from the current selection
    ''' and filtered by DataType.
    ''' </summary>
    Private Sub GetSelectedRows(ByRef MeasurementIDs As List(Of Integer), ByRef NbrSelectedRows As Integer, ByVal DataType As AnalysisImageTypeEnum)
        ' A fresh list replaces whatever object the caller passed in.
        MeasurementIDs = New List(Of Integer)
        For Each row As DataGridViewRow In MeasurementDataGridView.SelectedRows
            Dim data As DataRow = CType(row.DataBoundItem, DataRowView).Row
            ' Selected rows whose DataType differs from the requested type are left out of the
            ' list.
            If CInt(data("DataType")) = DataType Then MeasurementIDs.Add(CInt(data("MeasID")))
        Next
        ' SelectedRows does not follow grid order. Sorting gives ascending IDs, so a selection of
        ' 7, 3 and 5 becomes 3, 5, 7. Callers that use the first element therefore get the lowest
        ' ID.
        MeasurementIDs.Sort()
        ' This counts every selected row, including any that the type test above skipped.
        NbrSelectedRows = MeasurementDataGridView.SelectedRows.Count
    End Sub


    ''' <summary>
    ''' The toolbar button and the menu item share this handler. The scaling name passed is the
    ''' default resource string.
    ''' </summary>
    Private Sub BitmapToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BitmapToolStripButton.Click, BitmapToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenBitmap(PMMeas, My.Resources.DefaultString)
    End Sub

    ''' <summary>
    ''' The window title is the bitmap resource text, a dash, the measurement's file name, and the
    ''' scaling name in parentheses.
    ''' </summary>
    Public Sub OpenBitmap(ByVal PMMeas As MeasurementBase, ByVal IScalName As String)
        ShowImage(PMMeas, My.Resources.BitmapString & " - " & PMMeas.Header.FileName() & " (" & IScalName & ")")
    End Sub

    Private Sub MeasInfoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasurementInformationToolStripMenuItem.Click
        OpenMeasurementInformationForm()
    End Sub

    ''' <summary>
    ''' The dialog is modal and disposed by Using. Only an OK result saves, refreshes and reselects
    ''' the measurement; any other result leaves the table as it was.
    ''' </summary>
    Public Sub OpenMeasurementInformationForm()
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas Is Nothing Then Return
        Using frm As New MeasurementInformationForm With {.Measurement = PMMeas}
            If frm.ShowDialog(Me) = DialogResult.OK Then MeasInfoChanged(PMMeas.MeasID)
        End Using
    End Sub

    ''' <summary>
    ''' Changes are saved before the tables are refilled. The measurement is then found again by its
    ''' ID and made current.
    ''' </summary>
    Public Sub MeasInfoChanged(ByVal DatabaseID As Integer)
        SaveChanges()
        UpdateTable()
        SetTableMeasIDPosition(DatabaseID)
    End Sub

    ''' <summary>Shows the measurement's image in an ImageForm.</summary>
    Private Sub ShowImage(ByVal PMMeas As MeasurementBase, ByVal title As String)
        ' The image form is shown modeless, so several image windows can be open at once next to
        ' the list.
        Dim frm As New ImageForm With {.Text = title}
        frm.AnalysisPictureBox.Image = PMMeas.GetBitmap()
        frm.Show()
    End Sub

    Private Sub CrossSectionToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrossSectionToolStripButton.Click, CrossSectionChartToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenXSection(PMMeas, My.Resources.DefaultString)
    End Sub

    Public Sub OpenXSection(ByVal PMMeas As MeasurementBase, ByVal IScalName As String)
        ' Like the other chart viewers below, this form is modeless and gets the measurement
        ' through a property; this one also receives the scaling name.
        Dim frm As New XSectionForm With {.Measurement = PMMeas, .MeasurementImageScaling = IScalName}
        frm.Show()
    End Sub

    Private Sub HistogramToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistogramToolStripButton.Click, HistogramToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenHistogram(PMMeas)
    End Sub

    Public Sub OpenHistogram(ByVal PMMeas As MeasurementBase)
        Dim frm As New HistogramForm With {.Measurement = PMMeas}
        frm.Show()
    End Sub



    Private Sub Iso2dToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Iso2DToolStripButton.Click, IsoPlotChartToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenIsoForm(PMMeas)
    End Sub

    Public Sub OpenIsoForm(ByVal PMMeas As MeasurementBase)
        Dim frm As New IsoPlotForm With {.Measurement = PMMeas}
        frm.Show()
    End Sub

    Private Sub Iso3dToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Iso3dToolStripButton.Click, DIsoPlotChartToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenIso3dForm(PMMeas)
    End Sub
    Public Sub OpenIso3dForm(ByVal PMMeas As MeasurementBase)
        Dim frm As New Iso3DForm With {.Measurement = PMMeas}
        frm.Show()
    End Sub

    Private Sub CIEColorChartToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CIEColorChartToolStripButton.Click, CIEColorChartToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenCIE(PMMeas)
    End Sub

    Public Sub OpenCIE(ByVal PMMeas As MeasurementBase)
        Dim frm As New CIEForm With {.Measurement = PMMeas}
        frm.Show()
    End Sub

    Private Sub MeasurementDataGridView_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Close does not stop SaveChanges. A user close is cancelled but pending edits are still
    ''' saved. Other close reasons, such as the owner or the application shutting down, save and
    ''' then let the form close.
    ''' </summary>
    Private Sub MeasurementListForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The list stays open for as long as the main window does.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
        SaveChanges()
    End Sub

    ''' <summary>
    ''' Saving on Leave and on Validated commits edits as soon as focus moves away from the grid.
    ''' </summary>
    Private Sub MeasurementDataGridView_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveChanges()
    End Sub

    ''' <summary>
    ''' EndEdit pushes any row still being edited into its table first. Without it, HasChanges would
    ''' not see an edit in progress. Save then runs only when something changed.
    ''' </summary>
    Private Sub SaveChanges()
        MeasurementBindingSource.EndEdit()
        SyntheticMeasurementBindingSource.EndEdit()
        If MeasurementDataSet.HasChanges() Then MeasurementDataSet.Save()
    End Sub

    Private Sub AnalysisDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub MeasurementDataGridView_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        SaveChanges()
    End Sub


    ''' <summary>
    ''' The header is sized to the digit count of RowCount plus 24 pixels of padding; for 1000 rows,
    ''' that is the width of "1000" plus 24. Math.Max lets the width only grow, never shrink.
    ''' </summary>
    Private Sub MeasurementDataGridView_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs)
        ' Room for the row numbers that RowPostPaint draws.
        MeasurementDataGridView.RowHeadersWidth = Math.Max(MeasurementDataGridView.RowHeadersWidth, TextRenderer.MeasureText(MeasurementDataGridView.RowCount.ToString(), MeasurementDataGridView.Font).Width + 24)
    End Sub

    Private Sub MeasurementDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles MeasurementDataGridView.DataError
    End Sub

    ''' <summary>
    ''' Sets display text from resources. Each toolbar button and its matching menu item get the
    ''' same string.
    ''' </summary>
    Private Sub ContentLabels()
        For Each item As ToolStripItem In {BitmapToolStripButton, BitmapToolStripMenuItem, ToolStripMenuItem10}
            item.Text = My.Resources.BitmapString
        Next
        CrossSectionToolStripButton.Text = My.Resources.CrossSectionChartString
        CrossSectionChartToolStripMenuItem.Text = My.Resources.CrossSectionChartString
        HistogramToolStripButton.Text = My.Resources.HistogramChartString
        HistogramToolStripMenuItem.Text = My.Resources.HistogramChartString
        Iso2DToolStripButton.Text = My.Resources.TwoDPlotString
        IsoPlotChartToolStripMenuItem.Text = My.Resources.TwoDPlotString
        Iso3dToolStripButton.Text = My.Resources.ThreeDPlotString
        DIsoPlotChartToolStripMenuItem.Text = My.Resources.ThreeDPlotString
        CIEColorChartToolStripButton.Text = My.Resources.CIEColorChartString
        CIEColorChartToolStripMenuItem.Text = My.Resources.CIEColorChartString
        MeasIDDataGridViewTextBoxColumn.HeaderText = My.Resources.NumberString
        AnalysisIDDataGridViewTextBoxColumn.HeaderText = My.Resources.NumberString
        DataGridViewTextBoxColumn1.HeaderText = My.Resources.DescriptionString
        AnalysisDescriptionDataGridViewTextBoxColumn.HeaderText = My.Resources.DescriptionString
        ColumnSequence.HeaderText = My.Resources.SequenceString
        SequenceName.HeaderText = My.Resources.SequenceString
        OpenFileDialog1.Title = My.Resources.MeasurementDatabaseString
    End Sub

    Private Sub MeasurementDataGridView_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
    End Sub

    ''' <summary>
    ''' The synthetic type binds to its own binding source, and every other type to
    ''' MeasurementBindingSource. Visibility relies on enum order: any type not greater than
    ''' SyntheticMeasurement shows the measurement grid, and every later type shows the analysis
    ''' grid, so exactly one grid is visible.
    ''' </summary>
    Private Sub SetGrid()
        ' Columns come from the designer only, so they are not generated from the table.
        MeasurementDataGridView.AutoGenerateColumns = False
        AnalysisDataGridView.AutoGenerateColumns = False
        AnalysisDataGridView.DataSource = AnalysisBindingSource
        Dim DataType As AnalysisImageTypeEnum = GetMeasurementDataType()
        MeasurementDataGridView.DataSource = If(DataType = AnalysisImageTypeEnum.SyntheticMeasurement, SyntheticMeasurementBindingSource, MeasurementBindingSource)
        MeasurementDataGridView.Visible = DataType <= AnalysisImageTypeEnum.SyntheticMeasurement
        AnalysisDataGridView.Visible = Not MeasurementDataGridView.Visible
    End Sub

    ''' <summary>
    ''' Counts the rows of the grid as it is currently bound, which means those of the selected
    ''' type's binding source. It shows a message when there are none.
    ''' </summary>
    Public Function ConfirmedThereAreMeasurements() As Boolean
        If MeasurementDataGridView.Rows.Count > 0 Then Return True
        MsgBox("There are no measurements in the list.", MsgBoxStyle.Exclamation)
        Return False
    End Function

    Private Sub MeasurementListForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub MeasurementListForm_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub MeasurementDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MeasurementDataGridView.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the engine's "POI" set-up for the current measurement's pattern setup.
    ''' </summary>
    Private Sub DefinePOIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefinePOIToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then ShowSetup("POI", PMMeas)
    End Sub

    Private Sub AnalysisDataGridView_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles AnalysisDataGridView.RowPostPaint
        ' Reuses the row-number painting. That method draws with the sender's font and header
        ' width, so the numbers fit this grid.
        MeasurementDataGridView_RowPostPaint(sender, e)
    End Sub

    Private Sub AnalysisDataGridView_DoubleClick(sender As Object, e As System.EventArgs)
        OpenAnalysisImage()
    End Sub
    ''' <summary>
    ''' Current is Nothing when the filtered list is empty, and then nothing opens. The image path
    ''' is the data-set folder joined with the row's FileName, and the window title is the row's
    ''' AnalysisDescription.
    ''' </summary>
    Private Sub OpenAnalysisImage()
        Dim row As DataRowView = TryCast(AnalysisBindingSource.Current, DataRowView)
        If row IsNot Nothing Then ShowImage(New MeasurementBase(IO.Path.Combine(RiPMEngine.MeasurementDataSet.Folder, CStr(row("FileName")))), row("AnalysisDescription").ToString())
    End Sub

    Private Sub DefineMoireParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineMoireParametersToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenDefineMoireParametersForm(PMMeas)
    End Sub

    Private Sub DefineMoireRegionFilterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefineMoireRegionFilterToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenMoireZoneAnalysisForm(PMMeas)
    End Sub

    Private Sub OpenDefineMoireParametersForm(ByVal PMMeas As PMMeasurementF)
        ShowSetup("Moire Parameters", PMMeas)
    End Sub


    ''' <summary>The analysis engine's dialog for one set-up of the measurement's pattern setup.</summary>
    Private Sub ShowSetup(ByVal setupName As String, ByVal PMMeas As PMMeasurementF)
        ' Modal, owned by this form and disposed by Using. The dialog receives the set-up name,
        ' the measurement's pattern setup name and the form's data set.
        Using dlg As New SetupForm(setupName, PMMeas.PatternSetupName, MeasurementDataSet)
            dlg.ShowDialog(Me)
        End Using
    End Sub

    Private Sub OpenMoireZoneAnalysisForm(ByVal PMMeas As PMMeasurementF)
        ShowSetup("Moire Zone Analysis", PMMeas)
    End Sub


    ''' <summary>
    ''' The Delete key goes through the same confirmed delete as the toolbar button.
    ''' </summary>
    Private Sub MeasurementDataGridView_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MeasurementDataGridView.KeyUp
        If e.KeyCode = Keys.Delete Then DeleteMeasurements()
    End Sub

    ''' <summary>
    ''' Needs at least one selected measurement of the current type. On OK, the result is stored as
    ''' a new synthetic measurement under the pattern setup name of the first entry, which is the
    ''' lowest ID after sorting. The new ID that comes back is then made current.
    ''' </summary>
    Private Sub MeasurementOperationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasurementOperationsToolStripMenuItem.Click
        Dim measurements As List(Of PMMeasurementF) = GetSelectedMeasurements()
        If measurements.Count = 0 Then
            MsgBox(NoMeasurementSelectedMessage, MsgBoxStyle.Exclamation)
            Return
        End If
        Using dlg As New MeasurementOperationsForm(measurements)
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            SetTableMeasIDPosition(MeasurementDataSet.AddSyntheticMeasurement(dlg.Result, dlg.Description, measurements(0).PatternSetupName))
        End Using
    End Sub

    Private Sub ExportMeasurementDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportMeasurementDataToolStripMenuItem.Click
        ExportMeasurementData()
    End Sub

    ''' <summary>
    ''' Writes a tab-separated text file. Each measurement gets one "name&lt;TAB&gt;value" line per
    ''' column. Its luminance grid follows, with one line per y index, and a blank line separates
    ''' measurements. Cancelling the file dialog returns before any file is created.
    ''' </summary>
    Public Sub ExportMeasurementData()
        Dim measurements As List(Of PMMeasurementF) = GetSelectedMeasurements()
        If measurements.Count = 0 Then
            MsgBox(My.Resources.SelectMeasToExportMessage, MsgBoxStyle.Exclamation)
            Return
        End If
        If ExportFileDialog.ShowDialog(Me) <> DialogResult.OK Then Return
        ' Each measurement: its fields, then its luminance values, one line a row of pixels.
        Using writer As New IO.StreamWriter(ExportFileDialog.FileName)
            For Each PMMeas As PMMeasurementF In measurements
                For Each column As DataColumn In PMMeas.Row.Table.Columns
                    writer.WriteLine(column.ColumnName & vbTab & PMMeas.Row(column).ToString())
                Next
                ' The first dimension is x and the second is y. A 2-by-3 array therefore gives 3
                ' lines of 2 values each.
                Dim values As Single(,) = PMMeas.Luminance()
                For y As Integer = 0 To values.GetLength(1) - 1
                    ' The copy gives the lambda its own variable, so it does not capture the loop
                    ' control variable.
                    Dim line As Integer = y
                    ' Each value is written with three decimals in the invariant culture, so the
                    ' decimal separator is always a dot, whatever the system locale.
                    writer.WriteLine(String.Join(vbTab, Enumerable.Range(0, values.GetLength(0)).Select(Function(x) values(x, line).ToString("0.000", Globalization.CultureInfo.InvariantCulture))))
                Next
                writer.WriteLine()
            Next
        End Using
    End Sub


    ''' <summary>
    ''' Exports the selected rows of the current type into the file chosen in OpenFileDialog1.
    ''' Nothing is exported when the selection is empty or the dialog is cancelled.
    ''' </summary>
    Private Sub ExportMeasurementsToDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportMeasurementsToDatabaseToolStripMenuItem.Click
        Dim MeasurementIDs As List(Of Integer) = GetSelectedRows()
        If MeasurementIDs.Count = 0 Then
            MsgBox(My.Resources.SelectMeasToExportMessage, MsgBoxStyle.Exclamation)
        ElseIf OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            MeasurementDataSet.ExportMeasurements(MeasurementIDs, OpenFileDialog1.FileName)
        End If
    End Sub


    ''' <summary>
    ''' This overload has no parameters and returns the list directly, so it resolves separately
    ''' from the ByRef Sub of the same name.
    ''' </summary>
    Friend Function GetSelectedRows() As List(Of Integer)
        ' The row count from the ByRef Sub is discarded here; only the type-filtered, sorted ID
        ' list is returned.
        Dim MeasurementIDs As List(Of Integer) = Nothing, NbrSelectedRows As Integer
        GetSelectedRows(MeasurementIDs, NbrSelectedRows, GetMeasurementDataType())
        Return MeasurementIDs
    End Function


    ''' <summary>
    ''' Each ID is looked up with Rows.Find on the Measurement table, which needs that table to have
    ''' a primary key. The result keeps the ascending ID order from GetSelectedRows.
    ''' </summary>
    Friend Function GetSelectedMeasurements() As List(Of PMMeasurementF)
        Return GetSelectedRows().Select(Function(id) New PMMeasurementF(MeasurementDataSet.Tables("Measurement").Rows.Find(id))).ToList()
    End Function
    ''' <summary>
    ''' The cast assumes that an item is selected. LoadMeasurementTypeComboBox selects index 0
    ''' during Load, so this holds from Load onward.
    ''' </summary>
    Friend Function GetMeasurementDataType() As AnalysisImageTypeEnum
        Return CType(MeasurementTypeComboBox.SelectedItem, MeasurementType).Number
    End Function

    ''' <summary>
    ''' Opens the same zone-analysis set-up as the region-filter menu item.
    ''' </summary>
    Private Sub DefineMoireMaskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefineMoireMaskToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas IsNot Nothing Then OpenMoireZoneAnalysisForm(PMMeas)
    End Sub

    ''' <summary>
    ''' Runs whenever the features-of-interest dialog reports updated options, so the list refreshes
    ''' while that dialog is still open.
    ''' </summary>
    Private Sub RzSetupOptionsUpdatedHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateTable()
    End Sub

    ''' <summary>
    ''' Unlike ShowSetup, this path subscribes to OptionsUpdated before showing the modal dialog.
    ''' </summary>
    Private Sub DefineFeaturesOfInterestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineFeaturesOfInterestToolStripMenuItem.Click
        Dim PMMeas As PMMeasurementF = SetCurrentMeasurement()
        If PMMeas Is Nothing Then Return
        Using dlg As New SetupForm("Features of Interest", PMMeas.PatternSetupName, MeasurementDataSet)
            AddHandler dlg.OptionsUpdated, AddressOf RzSetupOptionsUpdatedHandler
            dlg.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Lets other code enable or disable the features-of-interest menu item.
    ''' </summary>
    Friend Sub EnableFOIChanged(ByVal enabled As Boolean)
        DefineFeaturesOfInterestToolStripMenuItem.Enabled = enabled
    End Sub

End Class
