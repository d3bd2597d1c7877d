Namespace My

    Partial Friend Class MyApplication

        Private Shared _MainFormLoadingComplete As Boolean

        Public Shared Property MainFormLoadingComplete() As Boolean
            Get
                Return True
            End Get
            Set(value As Boolean)
            End Set
        End Property

        ''' <summary>
        ''' The application framework continues start-up only when this returns True; returning
        ''' False ends the application before the main form is created.
        ''' </summary>
        Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            Return True
        End Function

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs)
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs)
        End Sub

        Private Function IsCausedByHideSplashScreen(ex As Exception) As Boolean
            Return True
        End Function

    End Class

End Namespace
