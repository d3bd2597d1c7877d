<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.CustomerCodeLabel = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.btnBuildInfo = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.ApplicationTitle.Location = New System.Drawing.Point(12, 20)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(396, 40)
        Me.ApplicationTitle.TabIndex = 0
        '
        'Version
        '
        Me.Version.Location = New System.Drawing.Point(12, 80)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(396, 20)
        Me.Version.TabIndex = 1
        '
        'Copyright
        '
        Me.Copyright.Location = New System.Drawing.Point(12, 105)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(396, 20)
        Me.Copyright.TabIndex = 2
        '
        'CustomerCodeLabel
        '
        Me.CustomerCodeLabel.Location = New System.Drawing.Point(12, 130)
        Me.CustomerCodeLabel.Name = "CustomerCodeLabel"
        Me.CustomerCodeLabel.Size = New System.Drawing.Size(396, 20)
        Me.CustomerCodeLabel.TabIndex = 3
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(333, 165)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 4
        Me.OKButton.Text = "OK"
        '
        'btnBuildInfo
        '
        Me.btnBuildInfo.Enabled = False
        Me.btnBuildInfo.Location = New System.Drawing.Point(12, 165)
        Me.btnBuildInfo.Name = "btnBuildInfo"
        Me.btnBuildInfo.Size = New System.Drawing.Size(75, 23)
        Me.btnBuildInfo.TabIndex = 5
        Me.btnBuildInfo.Text = "Build Info"
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'SplashScreen1
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.ApplicationTitle)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.CustomerCodeLabel)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.btnBuildInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents ApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents CustomerCodeLabel As System.Windows.Forms.Label
    Friend WithEvents btnBuildInfo As System.Windows.Forms.Button

End Class
