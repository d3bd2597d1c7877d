<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Iso3DForm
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
        Me.IsoPlot1 = New RadiantCommon.IsoPlot()
        Me.SuspendLayout()
        '
        'IsoPlot1
        '
        Me.IsoPlot1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.IsoPlot1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IsoPlot1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IsoPlot1.Location = New System.Drawing.Point(0, 0)
        Me.IsoPlot1.Name = "IsoPlot1"
        Me.IsoPlot1.ShowStatusPanel = False
        Me.IsoPlot1.Size = New System.Drawing.Size(505, 483)
        Me.IsoPlot1.TabIndex = 0
        '
        'Iso3DForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 483)
        Me.Controls.Add(Me.IsoPlot1)
        Me.Name = "Iso3DForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Iso Plot"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IsoPlot1 As RadiantCommon.IsoPlot
End Class
