' Restores an older ValraZo executable. After the user confirms, it kills every running ValraZo
' process and lets the user pick an .exe, starting in the per-user old-versions folder. It then
' copies that file over ValraZo.exe in this program's own folder and records the restore date in
' the ValraZo settings. Any exception in that sequence is shown in a message box instead of
' propagating.
Option Explicit On

Public Class Form1
    Private Sub btnKopioi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKopioi.Click
        'kopioi wanhan ohjelman

        Dim sOhjelmaKansio As String = IO.Path.GetDirectoryName(Application.ExecutablePath)
        ' The path is roaming application data\<CompanyName>\ValraZo\WanhatVersiot; it only seeds
        ' the dialog's starting folder and is later overwritten with the chosen file path.
        Dim sHakemisto As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & "ValraZo" & "\" & "WanhatVersiot"

        Dim prs As System.Diagnostics.Process
        Dim prslist() As System.Diagnostics.Process
        Dim dlg As OpenFileDialog
        Try

            dlg = New OpenFileDialog
            ' Answering No returns before any process is touched, so nothing changes.
            If MessageBox.Show("ValraZo-ohjelma suljetaan, haluatko jatkaa?", "PalautaWanha", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
            prslist = System.Diagnostics.Process.GetProcessesByName("ValraZo")
            For Each prs In prslist
                ' Killing the processes releases the lock on ValraZo.exe so that FileCopy
                ' can overwrite it.
                prs.Kill()  'lopettaa
                Try
                    prs.CloseMainWindow()  'sulkee
                Catch ex As InvalidOperationException
                    ' Mono throws here once the killed process is gone; .NET returns False.
                End Try
            Next

            'kopioi
            With dlg
                .Title = "PalautaWanha"
                .InitialDirectory = sHakemisto
                .FileName = "*.exe"
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    sHakemisto = dlg.FileName.ToString
                    If sHakemisto = "" Then Exit Sub
                    Cursor.Current = Cursors.WaitCursor
                    ' The copy overwrites the existing ValraZo.exe; if the file is still locked,
                    ' the exception goes to the Catch.
                    FileCopy(sHakemisto, sOhjelmaKansio & "\" & "ValraZo.exe")
                    ' The day and month are stored without leading zeros, so the fifth of March
                    ' begins "5.3.".
                    SaveSetting("ValraZo", "Param", "WanhaPalautettu", Now.ToString("d.M.yyyy"))
                    Cursor.Current = Cursors.Default
                    MsgBox("Palautus suoritettu", MsgBoxStyle.OkOnly, "PalautaWanha")

                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PalautaWanha")
        End Try
    End Sub
    Private Sub btnPeruuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeruuta.Click
        End
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TopMost = True
    End Sub
End Class
