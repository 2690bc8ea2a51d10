Namespace My

    ' An exception that an event handler leaves shows its message, and the program goes on in
    ' the state that the handler left, as on the .NET Framework.
    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox(e.Exception.Message)
            e.ExitApplication = False
        End Sub

    End Class

End Namespace
