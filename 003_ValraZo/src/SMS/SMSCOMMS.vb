Imports System.IO.Ports

Namespace SMS

    ''' <summary>
    ''' Sends a text message through a GSM modem or phone on a serial port with the usual AT
    ''' commands: text mode (AT+CMGF=1), the number (AT+CMGS), then the text ended with Ctrl-Z.
    ''' A modem that does not answer as expected makes SendSMS throw.
    ''' </summary>
    Public Class SMSCOMMS
        Private ReadOnly Portti As SerialPort

        Public Sub New(ByVal portName As String)
            Portti = New SerialPort(portName, 9600, Parity.None, 8, StopBits.One)
            Portti.NewLine = vbCr
            Portti.ReadTimeout = 10000
            Portti.WriteTimeout = 10000
        End Sub

        Public Sub Open()
            Portti.Open()
        End Sub

        Public Sub SendSMS(ByVal numero As String, ByVal teksti As String)
            Komento("AT" & vbCr, "OK")
            Komento("AT+CMGF=1" & vbCr, "OK")
            Komento("AT+CMGS=""" & numero & """" & vbCr, ">")
            Komento(teksti & Chr(26), "OK")
        End Sub

        Public Sub Close()
            If Portti.IsOpen Then Portti.Close()
        End Sub

        ''' <summary>
        ''' Writes the command and reads the modem's answer until it holds the expected text.
        ''' An ERROR answer or no answer in time throws.
        ''' </summary>
        Private Sub Komento(ByVal komento As String, ByVal odotettu As String)
            Portti.DiscardInBuffer()
            Portti.Write(komento)
            Dim vastaus As String = ""
            Dim loppu As Date = Date.Now.AddMilliseconds(Portti.ReadTimeout)
            Do Until vastaus.Contains(odotettu)
                If vastaus.Contains("ERROR") Then Throw New InvalidOperationException("Modeemi vastasi: " & vastaus.Trim())
                If Date.Now > loppu Then Throw New TimeoutException("Modeemi ei vastannut komentoon " & komento.Trim())
                vastaus &= Portti.ReadExisting()
                Threading.Thread.Sleep(50)
            Loop
        End Sub
    End Class

End Namespace
