' Imports spare-part rows from a semicolon-separated file into tblVaraosaVarasto, and holds
' smaller form handlers. LueCSV opens one connection and one command, reuses that command for each
' data row, and closes everything in its Finally block. Other handlers do several things: they
' record the last input time in GL_LastMove, open dialogs (some only when LisenssiOK is set), zero
' the price fields for work not to be invoiced, and re-run the option handlers when Finvoice
' fields change. StopService and StartService drive a Windows service by name through
' ServiceController.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Text
Imports BarcodeLib.Barcode
Imports Microsoft.Reporting.WinForms
Imports System.IO

Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Function LueCSV(strFile As String) As Long

        Dim StrLeft As String
        Dim strKoodi As String
        Dim strNimike As String
        Dim strYksikköhinta As String
        Dim strYksikkö As String
        Dim strToimittaja As String
        Dim strMäärä As String
        Dim strNetto As String
        Dim strKuvapolku As String
        Dim StrArray() As String

        Dim Connect As New SqlConnection


        Dim laskuri As Long = 0


        Dim strsql As String = ""

        ' A line with fewer than nine fields makes StrArray(8) throw outside the inner Try. That
        ' ends the import, but the Finally block still closes the reader and connection.
        If File.Exists(strFile) Then

            Connect.ConnectionString = Perus.ConnectionStr

            Connect.Open()

            Dim cmd As New SqlCommand

            cmd.CommandTimeout = 600

            cmd.CommandText = strsql

            cmd.Connection = Connect
            ' Open the file and read values from it.
            Dim objReader As New System.IO.StreamReader(strFile, System.Text.Encoding.Default)

            laskuri = 0

            Try

                Do While objReader.Peek() <> -1


                    StrLeft = objReader.ReadLine()


                    laskuri = laskuri + 1

                    ' Lets the form repaint and handle input during a long import, because the
                    ' loop runs on the UI thread.
                    Application.DoEvents()

                    StrArray = StrLeft.Split(";"c)
                    ' 0 Koodi
                    '1 Nimike
                    '2 Yksikköhinta
                    '3 Yksikkö
                    '4 Toimittaja
                    '5 Määrä
                    '6 Netto
                    '8 Kuvapolku


                    If Trim(StrArray(0)) <> "Koodi" Then '1. rivi otsikko, ei haluta tietokantaan

                        strKoodi = Trim(StrArray(0))
                        ' An apostrophe in the name becomes a double-quote character, so O'ring is
                        ' stored as O"ring.
                        strNimike = Replace(Trim(StrArray(1)), "'", Chr(34))
                        strYksikköhinta = Trim(StrArray(2))
                        strYksikkö = Trim(StrArray(3))
                        strToimittaja = Trim(StrArray(4))
                        strMäärä = Trim(StrArray(5))
                        strNetto = Trim(StrArray(6))
                        strKuvapolku = Trim(StrArray(8))

                        ' Rows with an empty name are counted but not inserted.
                        If strNimike <> "" Then
                            Try

                                strsql = "INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, " _
                                    & "Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto, KuvaPolku) " _
                                    & "VALUES (@Koodi, " _
                                    & "@Varaosanimike, " _
                                    & "@Yksikkohinta, " _
                                    & "@Yksikko, " _
                                    & "@Toimittaja, " _
                                    & "@Maara, " _
                                    & "@Netto, " _
                                    & "@KuvaPolku) "


                                cmd.CommandText = strsql

                                ' The same command is reused for every row, so the previous row's
                                ' parameters must be removed before new ones with the same names
                                ' are added.
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@Koodi", strKoodi)
                                cmd.Parameters.AddWithValue("@Varaosanimike", strNimike)
                                cmd.Parameters.AddWithValue("@Yksikkohinta", strYksikköhinta)
                                cmd.Parameters.AddWithValue("@Yksikko", strYksikkö)
                                cmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                                cmd.Parameters.AddWithValue("@Maara", strMäärä)
                                cmd.Parameters.AddWithValue("@Netto", strNetto)
                                cmd.Parameters.AddWithValue("@KuvaPolku", strKuvapolku)

                                ' A failed insert shows its message and the loop continues with
                                ' the next line.
                                cmd.ExecuteNonQuery()

                            Catch ex As Exception

                                MessageBox.Show(ex.Message, "Virhe_LueCSV")

                            End Try


                        End If

                    End If

                Loop

                'Loops through a file until the end of the file is reached. 

                LueCSV = laskuri

            Finally
                objReader.Close()
                cmd.Dispose()

                If Connect.State = ConnectionState.Open Then Connect.Close()
                Connect.Dispose()
            End Try

        Else
            MessageBox.Show("Tiedostoa ei voitu lukea!")
        End If

    End Function


    ''' <summary>
    ''' Processes pending window messages so the grid repaints when the current row changes.
    ''' </summary>
    Private Sub OsaerittelyDataGridView_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OsaerittelyDataGridView.RowEnter

        'päivitä ruutu
        Application.DoEvents()

    End Sub

    Private Sub FrmMDIpää_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        'Reset the session timer

        GL_LastMove = Date.Now  'update the time when the mouse has been moved 

    End Sub

    Private Sub FrmMDIpää_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'Reset the Session Timer

        GL_LastMove = Date.Now  'update the time when the key has been pressed 

    End Sub

    Private Sub AsiakkaanHistoriaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsiakkaanHistoriaToolStripMenuItem.Click
        TulostaAsiakasraportti.ShowDialog()
    End Sub

    Private Sub TietosuojaTulosteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TietosuojaTulosteToolStripMenuItem.Click

        frmTietosuojaTuloste.ShowDialog()

    End Sub

    Private Sub BtnTietosuojaseloste_Click(sender As Object, e As EventArgs) Handles btnTietosuojaseloste.Click

        frmTietosuojaseloste.ShowDialog()

    End Sub

    ''' <summary>
    ''' Checking the box zeroes and disables both price fields. Unchecking re-enables only
    ''' txtAHinta, so txtYhteensä stays disabled.
    ''' </summary>
    Private Sub CheEiLaskulle_CheckedChanged(sender As Object, e As EventArgs) Handles cheEiLaskulle.CheckedChanged

        If cheEiLaskulle.Checked Then

            txtAHinta.Text = "0"
            txtYhteensä.Text = "0"
            txtYhteensä.Enabled = False
            txtAHinta.Enabled = False

        Else

            txtAHinta.Enabled = True

        End If


    End Sub

    Private Sub AsentajaRaporttiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsentajaRaporttiToolStripMenuItem.Click

        frmAsentajat.ShowDialog()

    End Sub

    Private Sub AsentajienTunnitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsentajienTunnitToolStripMenuItem.Click

        frmKaikkienAsentajienTunnit.ShowDialog()

    End Sub

    Private Sub BtnSMS_Click(sender As Object, e As EventArgs) Handles btnSMS.Click

        ' The SMS dialog opens only while LisenssiOK is true.
        If LisenssiOK Then
            frmSMS.ShowDialog()
        End If

    End Sub
    Private Sub BtnKustannusarvio_Click(sender As Object, e As EventArgs) Handles btnKustannusarvio.Click

        Try

            ' The save handler runs once here. An error from it is shown in a message.
            BtnTallennaLasku_Click(sender, e)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnTulosta_Click")


        Finally

            ' This is in Finally, so the estimate dialog opens even after the save raised an
            ' error, as long as LisenssiOK is true.
            If LisenssiOK Then

                frmTulostaKustannusarvio.ShowDialog()
            End If

        End Try


    End Sub

    Public Sub StopService(ByVal myServiceName As String)

        Using myService As New System.ServiceProcess.ServiceController(myServiceName)

            ' A service that is already stopped is left alone. Errors are passed on to the caller, so
            ' the caller can tell whether the stop succeeded.
            If myService.Status <> ServiceProcess.ServiceControllerStatus.Stopped Then

                myService.Refresh()
                Dim tmpS As String = myService.Status.ToString
                myService.Stop()

                ' WaitForStatus has no timeout here, so the call blocks until the service reports
                ' Stopped.
                myService.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)

            End If
        End Using

    End Sub

    Public Sub StartService(ByVal myServiceName As String)
        Using NetFX4Service As New System.ServiceProcess.ServiceController(myServiceName)


            ' Every exception is swallowed, including the one Start raises for a service that is
            ' already running. The caller therefore cannot tell whether the service reached
            ' Running.
            Try
                NetFX4Service.Refresh()
                Dim sNetFX4Service As String = NetFX4Service.Status.ToString

                NetFX4Service.Start()

                ' Blocks without a timeout until the service reports Running.
                NetFX4Service.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)

            Catch ex As Exception

            End Try
        End Using

    End Sub

    Private Sub txtFinvoiceID_TextChanged(sender As Object, e As EventArgs) Handles txtFinvoiceID.TextChanged

        ' Re-runs the optOm handler only while that option is selected, so editing the ID
        ' refreshes whatever the handler builds from it.
        If optOm.Checked = True Then OptOm_CheckedChanged(sender, e)

    End Sub

    Private Sub txtHaFinvoiceID_TextChanged(sender As Object, e As EventArgs) Handles txtHaFinvoiceID.TextChanged

        ' Same as above for the optHa option and its Finvoice ID field.
        If optHa.Checked = True Then OptHa_CheckedChanged(sender, e)

    End Sub

    Private Sub txtFinvoiceMediator_TextChanged(sender As Object, e As EventArgs) Handles txtFinvoiceMediator.TextChanged

        '20211127
        If optOm.Checked = True Then OptOm_CheckedChanged(sender, e)

    End Sub

    Private Sub txtHaFinvoiceMediator_TextChanged(sender As Object, e As EventArgs) Handles txtHaFinvoiceMediator.TextChanged

        '20211127
        If optHa.Checked = True Then OptHa_CheckedChanged(sender, e)

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container is disposed only when called from Dispose(), not from a
            ' finalizer, and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
