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
        Me.components = New System.ComponentModel.Container()
        Me.MeasurementDataSet = New RiPMEngine.MeasurementDataSet()
        Me.TrueTestMeasurementDataSet = New TrueTestEngine.MeasurementDataSet()
        Me.MeasurementBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SyntheticMeasurementBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AnalysisBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MeasListPanel = New System.Windows.Forms.Panel()
        Me.MeasurementTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.MeasurementDataGridView = New System.Windows.Forms.DataGridView()
        Me.AnalysisDataGridView = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ExportFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.BitmapToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CrossSectionToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HistogramToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Iso2DToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Iso3dToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CIEColorChartToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MeasInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BitmapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrossSectionChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistogramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IsoPlotChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DIsoPlotChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CIEColorChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeasurementInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMeasurementsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DefinePOIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineMoireParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineMoireRegionFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineMoireMaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineFeaturesOfInterestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MeasurementOperationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportMeasurementDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMeasurementsToDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeasIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSerialNbr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPatternSetup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPatternName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSequence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAnalysis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnalysisIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatternName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnalysisDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SequenceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.MeasurementDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrueTestMeasurementDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeasurementBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyntheticMeasurementBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnalysisBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MeasurementDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnalysisDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.MeasListPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MeasurementDataSet
        '
        Me.MeasurementDataSet.DataSetName = "MeasurementDataSet"
        '
        'TrueTestMeasurementDataSet
        '
        Me.TrueTestMeasurementDataSet.DataSetName = "MeasurementDataSet"
        '
        'MeasurementBindingSource
        '
        Me.MeasurementBindingSource.DataMember = "Measurement"
        Me.MeasurementBindingSource.DataSource = Me.MeasurementDataSet
        Me.MeasurementBindingSource.Filter = "DataType = 0"
        '
        'SyntheticMeasurementBindingSource
        '
        Me.SyntheticMeasurementBindingSource.DataMember = "Measurement"
        Me.SyntheticMeasurementBindingSource.DataSource = Me.MeasurementDataSet
        Me.SyntheticMeasurementBindingSource.Filter = "DataType = 1"
        '
        'AnalysisBindingSource
        '
        Me.AnalysisBindingSource.DataMember = "Analysis"
        Me.AnalysisBindingSource.DataSource = Me.TrueTestMeasurementDataSet
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BitmapToolStripButton, Me.CrossSectionToolStripButton, Me.HistogramToolStripButton, Me.Iso2DToolStripButton, Me.Iso3dToolStripButton, Me.CIEColorChartToolStripButton, Me.ToolStripSeparator2, Me.MeasInfoToolStripButton, Me.ToolStripSeparator3, Me.DeleteToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'BitmapToolStripButton
        '
        Me.BitmapToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BitmapToolStripButton.Name = "BitmapToolStripButton"
        Me.BitmapToolStripButton.Text = "Bitmap"
        '
        'CrossSectionToolStripButton
        '
        Me.CrossSectionToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CrossSectionToolStripButton.Name = "CrossSectionToolStripButton"
        Me.CrossSectionToolStripButton.Text = "Cross Section"
        '
        'HistogramToolStripButton
        '
        Me.HistogramToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HistogramToolStripButton.Name = "HistogramToolStripButton"
        Me.HistogramToolStripButton.Text = "Histogram"
        '
        'Iso2DToolStripButton
        '
        Me.Iso2DToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Iso2DToolStripButton.Name = "Iso2DToolStripButton"
        Me.Iso2DToolStripButton.Text = "2D Iso Plot"
        '
        'Iso3dToolStripButton
        '
        Me.Iso3dToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Iso3dToolStripButton.Name = "Iso3dToolStripButton"
        Me.Iso3dToolStripButton.Text = "3D Iso Plot"
        '
        'CIEColorChartToolStripButton
        '
        Me.CIEColorChartToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CIEColorChartToolStripButton.Name = "CIEColorChartToolStripButton"
        Me.CIEColorChartToolStripButton.Text = "CIE Color Chart"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'MeasInfoToolStripButton
        '
        Me.MeasInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MeasInfoToolStripButton.Name = "MeasInfoToolStripButton"
        Me.MeasInfoToolStripButton.Text = "Measurement Information"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'DeleteToolStripButton
        '
        Me.DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DeleteToolStripButton.Name = "DeleteToolStripButton"
        Me.DeleteToolStripButton.Text = "Delete"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BitmapToolStripMenuItem, Me.CrossSectionChartToolStripMenuItem, Me.HistogramToolStripMenuItem, Me.IsoPlotChartToolStripMenuItem, Me.DIsoPlotChartToolStripMenuItem, Me.CIEColorChartToolStripMenuItem, Me.MeasurementInformationToolStripMenuItem, Me.DeleteMeasurementsToolStripMenuItem, Me.ToolStripSeparator1, Me.DefinePOIToolStripMenuItem, Me.DefineMoireParametersToolStripMenuItem, Me.DefineMoireRegionFilterToolStripMenuItem, Me.DefineMoireMaskToolStripMenuItem, Me.DefineFeaturesOfInterestToolStripMenuItem, Me.ToolStripSeparator4, Me.MeasurementOperationsToolStripMenuItem, Me.ToolStripSeparator5, Me.ExportMeasurementDataToolStripMenuItem, Me.ExportMeasurementsToDatabaseToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'BitmapToolStripMenuItem
        '
        Me.BitmapToolStripMenuItem.Name = "BitmapToolStripMenuItem"
        Me.BitmapToolStripMenuItem.Text = "Bitmap"
        '
        'CrossSectionChartToolStripMenuItem
        '
        Me.CrossSectionChartToolStripMenuItem.Name = "CrossSectionChartToolStripMenuItem"
        Me.CrossSectionChartToolStripMenuItem.Text = "Cross Section Chart"
        '
        'HistogramToolStripMenuItem
        '
        Me.HistogramToolStripMenuItem.Name = "HistogramToolStripMenuItem"
        Me.HistogramToolStripMenuItem.Text = "Histogram Chart"
        '
        'IsoPlotChartToolStripMenuItem
        '
        Me.IsoPlotChartToolStripMenuItem.Name = "IsoPlotChartToolStripMenuItem"
        Me.IsoPlotChartToolStripMenuItem.Text = "2D Iso Plot Chart"
        '
        'DIsoPlotChartToolStripMenuItem
        '
        Me.DIsoPlotChartToolStripMenuItem.Name = "DIsoPlotChartToolStripMenuItem"
        Me.DIsoPlotChartToolStripMenuItem.Text = "3D Iso Plot Chart"
        '
        'CIEColorChartToolStripMenuItem
        '
        Me.CIEColorChartToolStripMenuItem.Name = "CIEColorChartToolStripMenuItem"
        Me.CIEColorChartToolStripMenuItem.Text = "CIE Color Chart"
        '
        'MeasurementInformationToolStripMenuItem
        '
        Me.MeasurementInformationToolStripMenuItem.Name = "MeasurementInformationToolStripMenuItem"
        Me.MeasurementInformationToolStripMenuItem.Text = "Measurement Information"
        '
        'DeleteMeasurementsToolStripMenuItem
        '
        Me.DeleteMeasurementsToolStripMenuItem.Name = "DeleteMeasurementsToolStripMenuItem"
        Me.DeleteMeasurementsToolStripMenuItem.Text = "Delete Measurements"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'DefinePOIToolStripMenuItem
        '
        Me.DefinePOIToolStripMenuItem.Name = "DefinePOIToolStripMenuItem"
        Me.DefinePOIToolStripMenuItem.Text = "Define POI"
        '
        'DefineMoireParametersToolStripMenuItem
        '
        Me.DefineMoireParametersToolStripMenuItem.Name = "DefineMoireParametersToolStripMenuItem"
        Me.DefineMoireParametersToolStripMenuItem.Text = "Define Moire Parameters"
        '
        'DefineMoireRegionFilterToolStripMenuItem
        '
        Me.DefineMoireRegionFilterToolStripMenuItem.Name = "DefineMoireRegionFilterToolStripMenuItem"
        Me.DefineMoireRegionFilterToolStripMenuItem.Text = "Define Moire Region Filter"
        '
        'DefineMoireMaskToolStripMenuItem
        '
        Me.DefineMoireMaskToolStripMenuItem.Name = "DefineMoireMaskToolStripMenuItem"
        Me.DefineMoireMaskToolStripMenuItem.Text = "Define Moire Mask"
        '
        'DefineFeaturesOfInterestToolStripMenuItem
        '
        Me.DefineFeaturesOfInterestToolStripMenuItem.Name = "DefineFeaturesOfInterestToolStripMenuItem"
        Me.DefineFeaturesOfInterestToolStripMenuItem.Text = "Define Features of Interest"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'MeasurementOperationsToolStripMenuItem
        '
        Me.MeasurementOperationsToolStripMenuItem.Name = "MeasurementOperationsToolStripMenuItem"
        Me.MeasurementOperationsToolStripMenuItem.Text = "Measurement Operations"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ExportMeasurementDataToolStripMenuItem
        '
        Me.ExportMeasurementDataToolStripMenuItem.Name = "ExportMeasurementDataToolStripMenuItem"
        Me.ExportMeasurementDataToolStripMenuItem.Text = "Export Measurement Data"
        '
        'ExportMeasurementsToDatabaseToolStripMenuItem
        '
        Me.ExportMeasurementsToDatabaseToolStripMenuItem.Name = "ExportMeasurementsToDatabaseToolStripMenuItem"
        Me.ExportMeasurementsToDatabaseToolStripMenuItem.Text = "Export Measurements to Database"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Text = "Bitmap"
        '
        'MeasListPanel
        '
        Me.MeasListPanel.Controls.Add(Me.MeasurementTypeComboBox)
        Me.MeasListPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MeasListPanel.Name = "MeasListPanel"
        Me.MeasListPanel.Size = New System.Drawing.Size(800, 30)
        Me.MeasListPanel.TabIndex = 1
        '
        'MeasurementTypeComboBox
        '
        Me.MeasurementTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MeasurementTypeComboBox.Location = New System.Drawing.Point(3, 4)
        Me.MeasurementTypeComboBox.Name = "MeasurementTypeComboBox"
        Me.MeasurementTypeComboBox.Size = New System.Drawing.Size(250, 21)
        Me.MeasurementTypeComboBox.TabIndex = 0
        '
        'MeasurementDataGridView
        '
        Me.MeasurementDataGridView.AllowUserToAddRows = False
        Me.MeasurementDataGridView.AllowUserToDeleteRows = False
        Me.MeasurementDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MeasIDDataGridViewTextBoxColumn, Me.ColumnDate, Me.ColumnSerialNbr, Me.ColumnPatternSetup, Me.ColumnPatternName, Me.ColumnSequence, Me.ColumnAnalysis, Me.DataGridViewTextBoxColumn1})
        Me.MeasurementDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.MeasurementDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasurementDataGridView.Name = "MeasurementDataGridView"
        Me.MeasurementDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MeasurementDataGridView.Size = New System.Drawing.Size(800, 395)
        Me.MeasurementDataGridView.TabIndex = 2
        '
        'MeasIDDataGridViewTextBoxColumn
        '
        Me.MeasIDDataGridViewTextBoxColumn.DataPropertyName = "MeasID"
        Me.MeasIDDataGridViewTextBoxColumn.HeaderText = "Number"
        Me.MeasIDDataGridViewTextBoxColumn.Name = "MeasIDDataGridViewTextBoxColumn"
        Me.MeasIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ColumnDate
        '
        Me.ColumnDate.DataPropertyName = "DateTime"
        Me.ColumnDate.HeaderText = "Date"
        Me.ColumnDate.Name = "ColumnDate"
        Me.ColumnDate.ReadOnly = True
        '
        'ColumnSerialNbr
        '
        Me.ColumnSerialNbr.DataPropertyName = "SerialNumber"
        Me.ColumnSerialNbr.HeaderText = "Serial Number"
        Me.ColumnSerialNbr.Name = "ColumnSerialNbr"
        Me.ColumnSerialNbr.ReadOnly = True
        '
        'ColumnPatternSetup
        '
        Me.ColumnPatternSetup.DataPropertyName = "PatternSetupName"
        Me.ColumnPatternSetup.HeaderText = "Pattern Setup"
        Me.ColumnPatternSetup.Name = "ColumnPatternSetup"
        Me.ColumnPatternSetup.ReadOnly = True
        '
        'ColumnPatternName
        '
        Me.ColumnPatternName.DataPropertyName = "PatternName"
        Me.ColumnPatternName.HeaderText = "Pattern Name"
        Me.ColumnPatternName.Name = "ColumnPatternName"
        Me.ColumnPatternName.ReadOnly = True
        '
        'ColumnSequence
        '
        Me.ColumnSequence.DataPropertyName = "SequenceName"
        Me.ColumnSequence.HeaderText = "Sequence"
        Me.ColumnSequence.Name = "ColumnSequence"
        Me.ColumnSequence.ReadOnly = True
        '
        'ColumnAnalysis
        '
        Me.ColumnAnalysis.DataPropertyName = "Analysis"
        Me.ColumnAnalysis.HeaderText = "Analysis"
        Me.ColumnAnalysis.Name = "ColumnAnalysis"
        Me.ColumnAnalysis.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'AnalysisDataGridView
        '
        Me.AnalysisDataGridView.AllowUserToAddRows = False
        Me.AnalysisDataGridView.AllowUserToDeleteRows = False
        Me.AnalysisDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AnalysisIDDataGridViewTextBoxColumn, Me.SerialNumberDataGridViewTextBoxColumn, Me.PatternName, Me.AnalysisDescriptionDataGridViewTextBoxColumn, Me.SequenceName})
        Me.AnalysisDataGridView.ContextMenuStrip = Me.ContextMenuStrip2
        Me.AnalysisDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnalysisDataGridView.Name = "AnalysisDataGridView"
        Me.AnalysisDataGridView.ReadOnly = True
        Me.AnalysisDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AnalysisDataGridView.Size = New System.Drawing.Size(800, 395)
        Me.AnalysisDataGridView.TabIndex = 3
        '
        'AnalysisIDDataGridViewTextBoxColumn
        '
        Me.AnalysisIDDataGridViewTextBoxColumn.DataPropertyName = "AnalysisID"
        Me.AnalysisIDDataGridViewTextBoxColumn.HeaderText = "Number"
        Me.AnalysisIDDataGridViewTextBoxColumn.Name = "AnalysisIDDataGridViewTextBoxColumn"
        Me.AnalysisIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SerialNumberDataGridViewTextBoxColumn
        '
        Me.SerialNumberDataGridViewTextBoxColumn.DataPropertyName = "SerialNumber"
        Me.SerialNumberDataGridViewTextBoxColumn.HeaderText = "Serial Number"
        Me.SerialNumberDataGridViewTextBoxColumn.Name = "SerialNumberDataGridViewTextBoxColumn"
        Me.SerialNumberDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PatternName
        '
        Me.PatternName.DataPropertyName = "PatternName"
        Me.PatternName.HeaderText = "Pattern Name"
        Me.PatternName.Name = "PatternName"
        Me.PatternName.ReadOnly = True
        '
        'AnalysisDescriptionDataGridViewTextBoxColumn
        '
        Me.AnalysisDescriptionDataGridViewTextBoxColumn.DataPropertyName = "AnalysisDescription"
        Me.AnalysisDescriptionDataGridViewTextBoxColumn.HeaderText = "Description"
        Me.AnalysisDescriptionDataGridViewTextBoxColumn.Name = "AnalysisDescriptionDataGridViewTextBoxColumn"
        Me.AnalysisDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SequenceName
        '
        Me.SequenceName.DataPropertyName = "SequenceName"
        Me.SequenceName.HeaderText = "Sequence"
        Me.SequenceName.Name = "SequenceName"
        Me.SequenceName.ReadOnly = True
        '
        'ExportFileDialog
        '
        Me.ExportFileDialog.CheckFileExists = False
        Me.ExportFileDialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.CheckFileExists = False
        Me.OpenFileDialog1.Filter = "Measurement databases (*.xml)|*.xml"
        '
        'MeasurementListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.AnalysisDataGridView)
        Me.Controls.Add(Me.MeasurementDataGridView)
        Me.Controls.Add(Me.MeasListPanel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "MeasurementListForm"
        Me.Text = "Measurements"
        CType(Me.MeasurementDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrueTestMeasurementDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeasurementBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyntheticMeasurementBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnalysisBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MeasurementDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnalysisDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.MeasListPanel.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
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
