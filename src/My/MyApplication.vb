' Extends the application framework's application class with a process-wide flag for main form
' loading, and keeps the application running after an unhandled exception whose stack trace names
' HideSplashScreen.
Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Shared, so one value serves the whole process; it stays False until a caller sets it.
        ''' </summary>
        Private Shared _MainFormLoadingComplete As Boolean

        Public Shared Property MainFormLoadingComplete() As Boolean
            Get
                Return _MainFormLoadingComplete
            End Get
            Set(value As Boolean)
                _MainFormLoadingComplete = value
            End Set
        End Property

        ''' <summary>
        ''' Passes the command-line arguments to the base class unchanged and returns its result.
        ''' </summary>
        Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Only the splash-screen case leaves the application running; any other unhandled
            ' exception still ends it.
            e.ExitApplication = Not IsCausedByHideSplashScreen(e.Exception)
        End Sub

        ''' <summary>
        ''' True for the exception that the framework throws when it hides a splash screen that its
        ''' own timer has already closed.
        ''' </summary>
        Private Function IsCausedByHideSplashScreen(ex As Exception) As Boolean
            ' A plain substring test on the trace text; an exception without a stack trace counts
            ' as unrelated.
            Return ex.StackTrace IsNot Nothing AndAlso ex.StackTrace.Contains("HideSplashScreen")
        End Function

    End Class

End Namespace
