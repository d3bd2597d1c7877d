Imports RiPMEngine
Imports TrueTestEngine
Imports BrilevioBaseSetup = BrilevioProductionSetupF
Imports RadiantCommon
Imports RadiantCommonCS.FileAndFolderDialogs
Imports RadiantCommon.WinUtil
Imports Taldetor

Public Class MeasurementListForm
    Private mLoading As Boolean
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
    Private Sub LoadMeasurementTypeComboBox()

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

    Private Sub MeasurementListForm_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub MeasurementDataGridView_CellContextMenuStripNeeded(sender As Object, e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles MeasurementDataGridView.CellContextMenuStripNeeded

    End Sub

    Private Sub MeasurementDataGridView_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MeasurementDataGridView.CellMouseDown

    End Sub

    Private Sub MeasurementTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub UpdateTable()
    End Sub

    Private Sub SetTableMeasIDPosition(ByVal MeasID As Integer)

    End Sub
    Friend Function SetCurrentMeasurement() As PMMeasurementF
        Return Nothing

    End Function

    Private Sub DataGridView1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub MeasurementDataGridView_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles MeasurementDataGridView.RowPostPaint
    End Sub

    Friend Sub DeleteMeasurementByPatternSetupName(ByVal PatternSetupName As String, ByVal DataType As AnalysisImageTypeEnum)

    End Sub

    Private Sub DeleteMeasurements()
    End Sub

    ''' <summary>
    ''' The toolbar button shares DeleteMeasurements with any other caller, so deletion rules live
    ''' in one place.
    ''' </summary>
    Private Sub DeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripButton.Click
        DeleteMeasurements()
    End Sub

    ''' <summary>
    ''' Both results come back through ByRef, so the callee may replace the caller's list object as
    ''' well as fill it. NbrSelectedRows is returned separately from the list's count.
    ''' </summary>
    Private Sub GetRowsByPatternSetupName(ByRef MeasurementIDs As List(Of Integer), ByRef NbrSelectedRows As Integer, ByVal PatternSetupName As String, ByVal DataType As AnalysisImageTypeEnum)

    End Sub

    ''' <summary>
    ''' Same ByRef contract as GetRowsByPatternSetupName, with rows taken from the current selection
    ''' and filtered by DataType.
    ''' </summary>
    Private Sub GetSelectedRows(ByRef MeasurementIDs As List(Of Integer), ByRef NbrSelectedRows As Integer, ByVal DataType As AnalysisImageTypeEnum)

    End Sub


    Private Sub BitmapToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BitmapToolStripButton.Click
    End Sub

    Public Sub OpenBitmap(ByVal PMMeas As MeasurementBase, ByVal IScalName As String)

    End Sub

    Private Sub NotesToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub OpenMeasurementInformationForm()


    End Sub

    Public Sub MeasInfoChanged(ByVal DatabaseID As Integer)

    End Sub

    Private Sub CrossSectionToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrossSectionToolStripButton.Click

    End Sub

    Public Sub OpenXSection(ByVal PMMeas As MeasurementBase, ByVal IScalName As String)
    End Sub

    Private Sub HistogramToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistogramToolStripButton.Click
    End Sub

    Public Sub OpenHistogram(ByVal PMMeas As MeasurementBase)

    End Sub



    Private Sub Iso2dToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Iso2DToolStripButton.Click


    End Sub

    Public Sub OpenIsoForm(ByVal PMMeas As MeasurementBase)

    End Sub

    Private Sub Iso3dToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Iso3dToolStripButton.Click

    End Sub
    Public Sub OpenIso3dForm(ByVal PMMeas As MeasurementBase)

    End Sub

    Private Sub CIEColorChartToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CIEColorChartToolStripButton.Click

    End Sub

    Public Sub OpenCIE(ByVal PMMeas As MeasurementBase)
    End Sub

    Private Sub MeasurementDataGridView_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub MeasurementListForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub MeasurementDataGridView_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SaveChanges()
    End Sub

    Private Sub AnalysisDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub MeasurementDataGridView_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub MeasurementDataGridView_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs)
    End Sub

    Private Sub MeasurementDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles MeasurementDataGridView.DataError
    End Sub

    Private Sub ContentLabels()

    End Sub

    Private Sub MeasurementDataGridView_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
    End Sub

    Private Sub SetGrid()
    End Sub

    Public Function ConfirmedThereAreMeasurements() As Boolean
        Return True
    End Function

    Private Sub MeasurementListForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub MeasurementListForm_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub MeasurementDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MeasurementDataGridView.CellContentClick

    End Sub

    Private Sub DefinePOIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefinePOIToolStripMenuItem.Click

    End Sub

    Private Sub AnalysisDataGridView_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles AnalysisDataGridView.RowPostPaint

    End Sub

    Private Sub AnalysisDataGridView_DoubleClick(sender As Object, e As System.EventArgs)
    End Sub
    Private Sub OpenAnalysisImage()
    End Sub

    Private Sub DefineMoireParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineMoireParametersToolStripMenuItem.Click
    End Sub

    Private Sub DefineMoireRegionFilterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefineMoireRegionFilterToolStripMenuItem.Click

    End Sub

    Private Sub OpenDefineMoireParametersForm(ByVal PMMeas As PMMeasurementF)

    End Sub


    Private Sub OpenMoireZoneAnalysisForm(ByVal PMMeas As PMMeasurementF)

    End Sub


    Private Sub MeasurementDataGridView_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MeasurementDataGridView.KeyUp

    End Sub

    Private Sub MeasurementOperationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasurementOperationsToolStripMenuItem.Click

    End Sub

    Private Sub ExportMeasurementDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportMeasurementDataToolStripMenuItem.Click
    End Sub

    Public Sub ExportMeasurementData()

    End Sub


    Private Sub ExportMeasurementsToDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportMeasurementsToDatabaseToolStripMenuItem.Click
    End Sub


    ''' <summary>
    ''' This overload has no parameters and returns the list directly, so it resolves separately
    ''' from the ByRef Sub of the same name.
    ''' </summary>
    Friend Function GetSelectedRows() As List(Of Integer)

    End Function


    Friend Function GetSelectedMeasurements() As List(Of PMMeasurementF)

    End Function
    Friend Function GetMeasurementDataType() As AnalysisImageTypeEnum

    End Function

    Private Sub DefineMoireMaskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefineMoireMaskToolStripMenuItem.Click
    End Sub

    Private Sub RzSetupOptionsUpdatedHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DefineFeaturesOfInterestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineFeaturesOfInterestToolStripMenuItem.Click
    End Sub

    Friend Sub EnableFOIChanged(ByVal enabled As Boolean)
    End Sub

End Class
