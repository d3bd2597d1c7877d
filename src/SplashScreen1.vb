Friend NotInheritable Class SplashScreen1

    Private mAboutBox As Boolean

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = "Version " & My.Application.Info.Version.ToString()
        Copyright.Text = My.Application.Info.Copyright
        ' The splash screen closes itself by its timer; the About box waits for OK.
        OKButton.Visible = mAboutBox
        Timer1.Enabled = Not mAboutBox
        CheckForBuildInfo()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Stop first so the tick fires once; otherwise closing and the registration window would
        ' repeat on every interval.
        Timer1.Stop()
        OKButton_Click(sender, e)
        CheckForBuildInfo()


    End Sub

    'Added to determine when to start the reg screen dialog - which in turn starts the delayed progress screen.
    Private Function IsFormOpen() As Boolean
        'We're a little different than in the RC_Design environment, since we actually have open another form while
        '  our dialog is open. Check for the registration form only, not for any open form.
        Return Application.OpenForms.OfType(Of FormReg1)().Any()
    End Function

    Public Property AboutBox() As Boolean
        Get
            Return mAboutBox
        End Get
        Set(ByVal value As Boolean)
            mAboutBox = value
        End Set
    End Property

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Close()
        'Show the registration window near the top-left, but only if it is not already open.
        If Not IsFormOpen() Then
            With FormReg1
                ' Manual is required for Left and Top to take effect; other start positions
                ' reposition the form when shown.
                .StartPosition = FormStartPosition.Manual
                .TopLevel = True
                .Left = 10
                .Top = 10
                .Show()
            End With

        End If
    End Sub

    Private Sub CheckForBuildInfo()
        Dim strPath As String = IO.Path.GetDirectoryName(Application.ExecutablePath)

        ' Build.txt is looked for in the parent of the executable's folder: bin\App.exe gives
        ' bin\..\Build.txt. The button stays disabled when it is absent.
        btnBuildInfo.Enabled = System.IO.File.Exists(strPath & "\..\Build.txt")
    End Sub
    Private Sub btnBuildInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildInfo.Click
        Dim strPath As String = IO.Path.GetDirectoryName(Application.ExecutablePath)
        ' Same path as CheckForBuildInfo; opens the file with its associated program, and fails if
        ' it was removed after the check.
        System.Diagnostics.Process.Start(strPath & "\..\Build.txt")
    End Sub

End Class
