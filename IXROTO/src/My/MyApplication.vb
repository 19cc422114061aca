Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Stands for a difference of Mono's DataGrid from the PDA's: on the PDA, entering or leaving
        ''' an empty grid never throws, where Mono's DataGrid throws inside its own members (OnLeave,
        ''' Edit, GetCellBounds, InvalidateRowHeader). Such an exception is passed over; every other
        ''' one still ends the program, its trace in the log.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = e.Exception.TargetSite Is Nothing OrElse e.Exception.TargetSite.DeclaringType IsNot GetType(DataGrid)
            If e.ExitApplication Then Console.Error.WriteLine(e.Exception)
        End Sub

    End Class

End Namespace
