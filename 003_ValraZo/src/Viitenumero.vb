Option Explicit On
Option Strict On

Public Class Viitenumero

    'Moduuli viitenumeron tarkistusmerkin laskemista varten
    'numero = Viitenumero ilman tarkistusmerkkiä, alkaen Asiakkaan tunnisteesta ja laskunumerosta
    'Funktio palauttaa tarkistusmerkin

    Public Shared Function l(ByVal numero As String) As String

        Dim i As Integer
        'Jaksojen kertoimet 7, 3, 1
        Dim kerroin As Integer = 7
        Dim n As Integer
        Dim Tulos As Integer = 0
        Dim jl As String
        Dim tark As Integer
        'Viitenumeron maksimi pituus on 19
        'Ja vähimmäispituus 4
        If numero.Length > 19 Then
            MessageBox.Show("Viitenumero on liian pitkä")
            Return ""
        End If
        Try
            'Jos viitenumeron pituus on alle 4, lisätään viitenumeron eteen nollia niin pitkälle, että sen pituus on 3
            'ja lisätään eteen ykkönen
            If numero.Length < 4 Then
                Do While Not numero.Length = 3
                    numero = "0" & numero
                Loop
                numero = "1" & numero
            End If
            'Viitenumerossa ei saa olla välilyöntejä
            Dim x As String
            ' Weights 7, 3, 1 repeat from the rightmost digit. E.g. "1234": 4*7 + 3*3 + 2*1 + 1*7
            ' = 46, check digit 4, result "12344".
            For i = numero.Length To 1 Step -1
                x = numero.Substring(i - 1, 1)
                ' A space or other non-digit throws here, and the function returns "".
                n = CInt(x)
                Tulos += (kerroin * n)
                Select Case kerroin
                    Case 7
                        kerroin = 3
                    Case 3
                        kerroin = 1
                    Case 1
                        kerroin = 7
                End Select
            Next
            'Tulos jaetaan kymmenellä, tarkistusmerkki on erotus kymmenen-jakojäännös
            tark = CInt((10 - (Tulos Mod 10)) Mod 10)
            jl = tark.ToString
            Return FormatKeyCode(numero & jl, 5)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Viitenumero")
            Return ""
        End Try
    End Function
    'Funktio tulostusta varten viitenumeron muokkaus viiden numeron pätkiksi
    'Kahtena parametrinä viitenumero ja pätkäpituus

    Public Shared Function FormatKeyCode(ByVal StrIn As String, ByVal GrpLen As Integer) As String

        Dim i As Integer, StrLoop As String
        Dim StrOut As String = "", m As Integer, StrLen As Integer

        StrLen = StrIn.Length
        m = StrLen \ (GrpLen)
        Dim k As String
        k = (StrLen Mod GrpLen).ToString

        For i = 1 To m
            ' Reusing m does not change the loop count, because the For limit is read once at loop
            ' entry.
            m = StrLen - (i * GrpLen)
            StrLoop = StrIn.Substring(m, GrpLen)
            If i > 1 Then
                StrOut = StrLoop & " " & StrOut
            Else
                StrOut = StrLoop & StrOut
            End If
        Next

        ' Hoida mahdollinen alkuvälilyönti.

        If CInt(k) > 0 Then
            StrOut = StrIn.Substring(0, CInt(k)) & " " & StrOut
        End If

        Return StrOut

    End Function

End Class
