''' <summary>
''' Checks a Y-tunnus of the form 1234567-8 and returns whether its check digit matches, with a
''' message box for length or dash-position errors. Shorter input is left-padded with zeros to nine
''' characters. The first seven digits are weighted 7, 9, 10, 5, 8, 4, 2 and summed modulo 11. Any
''' exception, such as a non-digit character, returns False.
''' </summary>
Public Class Ytunnus

    Public Shared Function Tarkista(ByVal Ytunnus As String) As Boolean
        Dim i As Short
        Dim Kerroin(6) As Integer
        Dim Tarkistusmerkki As Integer
        Dim Tulos As Integer

        Try
            If Ytunnus.Length > 9 Then
                MessageBox.Show("Y-tunnus on liian pitkä, maksimi pituus on 9 merkkiä")
                Return False
            Else

                ' The dash must be the second-to-last character. Input shorter than two characters
                ' throws here and lands in the Catch.
                If Not Ytunnus.Substring(Ytunnus.Length - 2, 1) = "-" Then
                    MessageBox.Show("Tunnus pitää olla muotoa 1234567-8")
                    Return False
                Else
                    While Ytunnus.Length < 9
                        Ytunnus = "0" & Ytunnus
                    End While
                End If

                For i = 0 To 6
                    Kerroin(i) = CInt(Ytunnus.Substring(i, 1))
                Next i

                Tarkistusmerkki = CInt(Ytunnus.Substring(8, 1))

                ' For example, 123456-2 pads to 0123456-2: 0·7+1·9+2·10+3·5+4·8+5·4+6·2 = 108, 108
                ' mod 11 = 9, and 11 − 9 = 2 matches. A remainder of 1 is always rejected.
                Tulos = ((Kerroin(0) * 7) + (Kerroin(1) * 9) + (Kerroin(2) * 10) +
                         (Kerroin(3) * 5) + (Kerroin(4) * 8) + (Kerroin(5) * 4) +
                         (Kerroin(6) * 2)) Mod 11

                If Tulos = 0 Then
                    If Tarkistusmerkki = 0 Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Tulos > 1 Then
                    If Tarkistusmerkki = (11 - Tulos) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tarkista Y-tunnus")
            Return False
        End Try
    End Function
End Class
