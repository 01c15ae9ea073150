Namespace My

    ' What Windows Forms does by default with an exception that an event handler leaves (a form's
    ' Load among them): it shows the thread-exception dialog, and the program goes on unless Quit is
    ' chosen. Mono's default prints the exception and ends the program; this gives the same dialog.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler Global.System.Windows.Forms.Application.ThreadException, AddressOf ShowThreadException
        End Sub

        Private Sub ShowThreadException(sender As Object, e As Global.System.Threading.ThreadExceptionEventArgs)
            Using dialog As New Global.System.Windows.Forms.ThreadExceptionDialog(e.Exception)
                If dialog.ShowDialog() = Global.System.Windows.Forms.DialogResult.Abort Then
                    Global.System.Windows.Forms.Application.Exit()
                End If
            End Using
        End Sub

    End Class

End Namespace
