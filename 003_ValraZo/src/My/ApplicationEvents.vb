Imports System.Threading

Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' An exception that no handler takes is shown in Windows Forms' exception dialog, as on .NET,
        ''' where the user goes on or quits; Mono would end the program.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.ThreadException, AddressOf NäytäPoikkeus
        End Sub

        Private Sub NäytäPoikkeus(sender As Object, e As ThreadExceptionEventArgs)
            Using dialogi As New ThreadExceptionDialog(e.Exception)
                If dialogi.ShowDialog() = DialogResult.Abort Then End
            End Using
        End Sub

    End Class

End Namespace
