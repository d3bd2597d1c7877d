<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSectionForm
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
        Me.RvsXSection1 = New RadiantCommon.rvsXSection()
        Me.SuspendLayout()
        '
        'RvsXSection1
        '
        Me.RvsXSection1.BackColor = System.Drawing.Color.White
        Me.RvsXSection1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RvsXSection1.Location = New System.Drawing.Point(0, 0)
        Me.RvsXSection1.Name = "RvsXSection1"
        Me.RvsXSection1.Size = New System.Drawing.Size(640, 480)
        Me.RvsXSection1.TabIndex = 0
        '
        'XSectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.RvsXSection1)
        Me.Name = "XSectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cross Section"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RvsXSection1 As RadiantCommon.rvsXSection

End Class
