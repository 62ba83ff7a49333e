' Prints a PDF by starting Acrobat Reader with "/t" to the default printer, then waits for the
' process to end, asking it to close its window every 5 seconds.
Imports System.Drawing.Printing
Imports System.Threading

Module printPDF

    Private Sub TulostaPDF(strPolkuJaTiedosto As String)

        ' Tehdään tulostusmuuttuja
        Dim pD As New PrintDocument
        Dim s As String = pD.PrinterSettings.PrinterName

        'Tämän avulla tulostetaan
        Try
            If pD.PrinterSettings.IsValid Then
                Dim printerName As String = s.Trim()

                'Tulostetaan Adobe Readerilla, komentoriviargumentti "/t" tulostaa tiedoston annetulle tulostimelle.
                Dim info As New ProcessStartInfo(fileName:="AcroRd32.exe", arguments:="/t """ & strPolkuJaTiedosto & """ """ & printerName & """")
                Dim p As New Process With {.StartInfo = info}
                p.Start()

                p.CloseMainWindow()
                Dim intLaskuri As Short = 0
                If p.HasExited = False Then
                    ' After 100 rounds of 5 seconds (about 8 minutes 20 seconds) the process is
                    ' killed.
                    Do Until p.HasExited
                        Thread.Sleep(5000)
                        p.CloseMainWindow()
                        intLaskuri += 1
                        If intLaskuri >= 100 Then
                            p.Kill()
                            Exit Do
                        End If
                    Loop
                End If

                p.Close()
                p.Dispose()
                p = Nothing
                info = Nothing

            End If
        Catch ex As Exception
        End Try

    End Sub

End Module
