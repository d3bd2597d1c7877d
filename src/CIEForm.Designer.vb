<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CIEForm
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
        Me.CIEChart1 = New RadiantCommon.CIEChart()
        Me.SuspendLayout()
        '
        'CIEChart1
        '
        Me.CIEChart1.BackColor = System.Drawing.Color.White
        Me.CIEChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CIEChart1.Name = "CIEChart1"
        Me.CIEChart1.TabIndex = 0
        '
        'CIEForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 520)
        Me.Controls.Add(Me.CIEChart1)
        Me.Name = "CIEForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CIE Color Chart"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CIEChart1 As RadiantCommon.CIEChart
End Class
