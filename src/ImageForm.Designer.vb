<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageForm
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
        Me.AnalysisPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.AnalysisPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AnalysisPictureBox
        '
        Me.AnalysisPictureBox.BackColor = System.Drawing.Color.Black
        Me.AnalysisPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AnalysisPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnalysisPictureBox.InitialImage = Nothing
        Me.AnalysisPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.AnalysisPictureBox.Name = "AnalysisPictureBox"
        Me.AnalysisPictureBox.Size = New System.Drawing.Size(603, 480)
        Me.AnalysisPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AnalysisPictureBox.TabIndex = 3
        Me.AnalysisPictureBox.TabStop = False
        '
        'ImageForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 480)
        Me.Controls.Add(Me.AnalysisPictureBox)
        Me.Name = "ImageForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image Analysis"
        Me.TopMost = True
        CType(Me.AnalysisPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AnalysisPictureBox As System.Windows.Forms.PictureBox
End Class
