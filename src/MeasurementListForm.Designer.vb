<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeasurementListForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
    Private WithEvents MeasurementDataSet As RiPMEngine.MeasurementDataSet
    Private WithEvents MeasurementBindingSource As BindingSource
    Private WithEvents ToolStrip1 As ToolStrip
    Private WithEvents BitmapToolStripButton As ToolStripButton
    Private WithEvents CIEColorChartToolStripButton As ToolStripButton
    Private WithEvents ContextMenuStrip1 As ContextMenuStrip
    Private WithEvents BitmapToolStripMenuItem As ToolStripMenuItem
    Private WithEvents CIEColorChartToolStripMenuItem As ToolStripMenuItem
    Private WithEvents CrossSectionToolStripButton As ToolStripButton
    Private WithEvents DeleteToolStripButton As ToolStripButton
    Private WithEvents CrossSectionChartToolStripMenuItem As ToolStripMenuItem
    Private WithEvents Iso2DToolStripButton As ToolStripButton
    Private WithEvents IsoPlotChartToolStripMenuItem As ToolStripMenuItem
    Private WithEvents MeasInfoToolStripButton As ToolStripButton
    Private WithEvents Iso3dToolStripButton As ToolStripButton
    Private WithEvents DIsoPlotChartToolStripMenuItem As ToolStripMenuItem
    Private WithEvents MeasurementInformationToolStripMenuItem As ToolStripMenuItem
    Private WithEvents ToolStripSeparator2 As ToolStripSeparator
    Private WithEvents MeasurementDataGridView As DataGridView
    Private WithEvents ToolStripSeparator3 As ToolStripSeparator
    Private WithEvents HistogramToolStripButton As ToolStripButton
    Private WithEvents DeleteMeasurementsToolStripMenuItem As ToolStripMenuItem
    Private WithEvents HistogramToolStripMenuItem As ToolStripMenuItem
    Private WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents MeasListPanel As System.Windows.Forms.Panel
    Private WithEvents MeasurementTypeComboBox As System.Windows.Forms.ComboBox
    Private WithEvents SyntheticMeasurementBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DefinePOIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents AnalysisBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents TrueTestMeasurementDataSet As TrueTestEngine.MeasurementDataSet
    Private WithEvents AnalysisDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DefineMoireParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnSerialNbr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPatternName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAnalysis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPatternSetup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSequence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MeasurementOperationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMeasurementDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMeasurementsToDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ExportFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AnalysisIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PatternName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnalysisDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SequenceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefineMoireMaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineFeaturesOfInterestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefineMoireRegionFilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
