Public Class clsTopMostMessageBox

    ''' <summary>
    ''' Shows a message box owned by a 1x1 TopMost form so that it appears above other windows. Note
    ''' the argument order is title, then message, which is the reverse of MessageBox.Show.
    ''' </summary>
    Public Shared Function Show(title As String,
                               message As String,
                               buttons As MessageBoxButtons,
                               icons As MessageBoxIcon) As DialogResult
        Dim topmostForm As Form = New Form With {
            .Size = New Size(1, 1),
            .StartPosition = FormStartPosition.Manual
        }
        Dim rect = SystemInformation.VirtualScreen
        topmostForm.Location = New Point(rect.Bottom + 10, rect.Right + 10)
        topmostForm.Show()

        ' Ota Fokus, eikä normaalisti MessageBox olisi top most
        topmostForm.Focus()
        topmostForm.BringToFront()
        ' Aseta top most=true, jotta messagebox on top most, mutta pakko
        ' ottaa focus ensin, muuten myös ohjelman taskikuvake (ikoni) sijoitetaan omana erillisenä top most entryna töihin!
        topmostForm.TopMost = True

        Dim result As DialogResult = MessageBox.Show(topmostForm, message, title, buttons, icons)
        ' The owner form is disposed only after the dialog has closed.
        topmostForm.Dispose()
        Return result
    End Function

End Class
