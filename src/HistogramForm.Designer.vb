<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistogramForm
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
        Me.Histogram1 = New RadiantCommon.Histogram()
        Me.SuspendLayout()
        '
        'Histogram1
        '
        Me.Histogram1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Histogram1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Histogram1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Histogram1.Location = New System.Drawing.Point(0, 0)
        Me.Histogram1.Name = "Histogram1"
        Me.Histogram1.ShowStatusPanel = False
        Me.Histogram1.Size = New System.Drawing.Size(640, 529)
        Me.Histogram1.TabIndex = 0
        '
        'HistogramForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 529)
        Me.Controls.Add(Me.Histogram1)
        Me.Name = "HistogramForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Histogram"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Histogram1 As RadiantCommon.Histogram
End Class
