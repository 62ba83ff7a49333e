''' <summary>
''' Converts between byte strings and a 32-symbol text form, and between byte strings and hex text.
''' Each character stands for one byte, and a whole string is treated as one big-endian bit field,
''' with the first character holding the most significant bits. The two shift routines move that
''' field by any number of bits, keep the length and fill with zero bits. Base32Enc repeatedly reads
''' the lowest 5 bits and shifts right, while Base32Dec shifts left by 5 and ORs in each symbol's
''' value.
''' </summary>
Module StrFuncs

    ''' <summary>
    ''' A 5-bit value v (0 to 31) maps to the character at position v + 1, because Mid is 1-based;
    ''' the letters I, O, Q and U are not in the table.
    ''' </summary>
    Private Const B32Map As String = "0123456789ABCDEFGHJKLMNPRSTVWXYZ"

    ''' <summary>
    ''' Removes every hyphen, so "AB-CD-EF" becomes "ABCDEF".
    ''' </summary>
    Public Function RemoveDashes(StrIn As String) As String
        Return Replace(StrIn, "-", "")
    End Function

    ''' <summary>
    ''' Whole bytes are dropped from the front and Chr(0) appended, then the remaining 0 to 7 bits
    ''' are carried from each character into the one before it. Example: bytes 81 40 (hex) shifted
    ''' by 1 give 02 80. A shift of at least the string's bit length gives all Chr(0) of the same
    ''' length.
    ''' </summary>
    Public Function ShiftStrLeft(StrIn As String, Bits As Long) As String
        'siirtää stringin sisältöä vasemmalle
        Dim StrOut As String
        Dim StrInvert As String
        Dim loopvar As Long
        Dim FullChars As Long
        Dim LBits As Byte
        Dim RBits As Byte
        Dim ShiftBits As Byte
        Dim TempChar As Byte
        Dim TempChar1 As Byte
        Dim OnByte As Byte
        Dim LenRem As Byte

        StrOut = ""
        'bittien poisto tehdään kokonaisina tavuina ja bittisiirron osan jäännöksenä
        FullChars = Int(Bits / 8)
        ShiftBits = Bits Mod 8
        ' LBits masks the top ShiftBits bits (248 for a shift of 5), which move into the previous
        ' output byte; RBits masks the bits that stay and move up.
        LBits = 255 - (2 ^ (8 - ShiftBits) - 1)
        RBits = Not LBits
        LenRem = 2 ^ (ShiftBits) - 1

        StrInvert = StrIn
        If Len(StrIn) * 8 > Bits Then
            'suoritetaan tämä vain jos string on pidempi kuin siirron bittimäärä
            If FullChars > 0 Then
                'ensin kokonaisten tavuparien poisto
                StrInvert = Right(StrInvert, Len(StrIn) - FullChars)
                For loopvar = 1 To FullChars
                    StrInvert &= Chr(0)
                Next loopvar
                StrOut = StrInvert
            End If
            If ShiftBits > 0 Then
                For loopvar = 1 To Len(StrInvert)
                    TempChar = Asc(Mid(StrInvert, loopvar, 1))
                    'ensin seitataan vasen osa ympäri tavuarvoa vasemmalle
                    TempChar1 = TempChar And LBits
                    TempChar = TempChar And RBits
                    TempChar1 = Int(TempChar1 / (2 ^ (8 - ShiftBits)))
                    TempChar = TempChar * (2 ^ ShiftBits)
                    ' The first character's top bits fall off; each later character's carry is
                    ' ORed into the byte held from the step before, and only then is that byte
                    ' emitted.
                    If loopvar = 1 Then
                        OnByte = TempChar
                        StrOut = ""
                    Else
                        OnByte = OnByte Or TempChar1
                        StrOut &= Chr(OnByte)
                        OnByte = TempChar
                    End If
                Next loopvar
                ' TempChar1 never exceeds LenRem, so this OR adds nothing and the last byte ends
                ' with zero bits.
                OnByte = OnByte Or (TempChar1 And Not LenRem)
                StrOut &= Chr(OnByte)
            End If
        Else
            For loopvar = 1 To Len(StrIn)
                StrOut &= Chr(0)
            Next loopvar
        End If
        ShiftStrLeft = StrOut
    End Function

    ''' <summary>
    ''' Mirror of ShiftStrLeft: whole bytes are dropped from the end and Chr(0) prepended, then the
    ''' low bits of each character move into the top of the next one. Example: 01 02 shifted by 1
    ''' gives 00 81.
    ''' </summary>
    Public Function ShiftStrRight(StrIn As String, Bits As Long) As String
        'siirtää stringiä bittiarvon verran oikealle
        Dim StrOut As String
        Dim StrInvert As String
        Dim loopvar As Long
        Dim FullChars As Long
        Dim LBits As Byte
        Dim RBits As Byte
        Dim ShiftBits As Byte
        Dim TempChar As Byte
        Dim TempChar1 As Byte
        Dim OnByte As Byte
        Dim LenRem As Byte

        StrOut = ""
        'bittien poisto tehdään kokonaisina tavuina ja bittisiirron osan jäännöksenä
        FullChars = Int(Bits / 8)
        ShiftBits = Bits Mod 8
        LBits = 255 - ((2 ^ ShiftBits) - 1)
        RBits = Not LBits
        LenRem = 2 ^ (ShiftBits) - 1

        StrInvert = StrIn
        If Len(StrIn) * 8 > Bits Then
            'suoritetaan tämä vain jos string on pidempi kuin siirron bittimäärä
            If FullChars > 0 Then
                'ensin kokonaisten tavuparien poisto
                StrInvert = Left(StrInvert, Len(StrIn) - FullChars)
                For loopvar = 1 To FullChars
                    StrInvert = Chr(0) & StrInvert
                Next loopvar
                StrOut = StrInvert
            End If
            If ShiftBits > 0 Then
                StrOut = ""
                ' Walks backwards so each emitted byte joins its own shifted value (OnByte) with
                ' the low bits of the character to its left.
                For loopvar = Len(StrInvert) To 1 Step -1
                    TempChar1 = Asc(Mid(StrInvert, loopvar, 1))
                    TempChar = TempChar1 And LBits
                    TempChar = TempChar / (2 ^ ShiftBits)
                    TempChar1 = TempChar1 And RBits
                    TempChar1 = TempChar1 * (2 ^ (8 - ShiftBits))
                    If loopvar = Len(StrInvert) Then
                        OnByte = TempChar
                    Else
                        StrOut = Chr(TempChar1 Or OnByte) & StrOut
                        OnByte = TempChar
                    End If
                Next loopvar
                ' The first byte gets no bits from the left, so its top ShiftBits bits are zero.
                StrOut = Chr(OnByte) & StrOut
            End If
        Else
            For loopvar = 1 To Len(StrIn)
                StrOut &= Chr(0)
            Next loopvar
        End If
        ShiftStrRight = StrOut
    End Function

    ''' <summary>
    ''' Encodes the string as one base-32 number, most significant symbol first, using ceil(8 ×
    ''' length / 5) symbols. Example: Chr(65) gives 2 symbols: 65 And 31 = 1 gives "1", then 65
    ''' shifted right by 5 = 2 gives "2", so the result is "21". Empty input gives "".
    ''' </summary>
    Public Function Base32Enc(StrIn As String) As String
        'sisääntulo on string
        Dim FiveChars As Integer
        Dim LoopVar As Long
        Dim ShiftBits As Long
        Dim OutStr As String
        Dim CheckByte As Byte
        Dim TempStr As String
        Dim Remain As Byte
        Dim TotalChars As Long
        Dim TempChar As String

        OutStr = ""
        TempStr = StrIn
        'tarvitaan input-stringin merkkien määrä
        ShiftBits = Len(StrIn) * 8
        'merkkimäärä bitteinä
        FiveChars = Int(ShiftBits / 5)
        'merkkimäärä ulos
        'jos kaikki bitit eivät mahdu 5 bitin mittaisiin jaksoihin, niin lisätään merkki
        If ShiftBits Mod 5 <> 0 Then FiveChars = FiveChars + 1
        TotalChars = Len(StrIn)
        'merkkimäärä sisään
        CheckByte = 31
        'maski 5 alimmalle bitille
        For LoopVar = 1 To FiveChars
            Remain = Asc(Mid(TempStr, Len(TempStr), 1))
            Remain = (Remain And CheckByte) + 1
            '5 alimmat bitit haetaan masking -- 0 indeksistä. 0..31 -> 1..32
            TempChar = Mid(B32Map, Remain, 1)
            '32-bittinen merkki haetaan map:ista
            TempStr = ShiftStrRight(TempStr, 5)
            'siirretään stringiä 5 bittiä oikealle, poistetaan käytetty byte
            OutStr = TempChar & OutStr
            'tehdään uusi merkkijono tuloksesta
        Next LoopVar
        Base32Enc = OutStr
    End Function

    ''' <summary>
    ''' Allocates floor(5 × length / 8) zero bytes, then for each symbol shifts the buffer left 5
    ''' bits and ORs the symbol's value into the last byte; bits pushed past the first byte are
    ''' lost. Example: "21" gives one byte, 2 then (2 shifted left by 5) Or 1 = 65. The lookup is
    ''' case-sensitive.
    ''' </summary>
    Public Function Base32Dec(StrIn As String) As String
        'sisääntulo on string
        Dim TwoChars As Long
        Dim LoopVar As Long
        Dim ShiftBits As Long
        Dim OutStr As String
        Dim TempChar As Byte
        Dim TempStr As String
        Dim TempStr2 As String

        OutStr = ""
        TempStr = StrIn
        TwoChars = Int((Len(StrIn) * 5) / 8)
        '8-bittinen merkki on 5-bittisten sisääntulevien merkkien ekvivalentti
        For LoopVar = 1 To TwoChars
            OutStr = OutStr & Chr(0)
        Next LoopVar

        For LoopVar = 1 To Len(StrIn)
            TempStr2 = Mid(TempStr, LoopVar, 1)
            '5-bittinen merkki ketjusta
            TempChar = InStr(1, B32Map, TempStr2, CompareMethod.Binary)
            '5-bittisen merkin maski
            TempChar = TempChar - 1
            OutStr = ShiftStrLeft(OutStr, 5)
            '5 bittiä johdoksessa
            TempStr2 = Mid(OutStr, Len(OutStr), 1)
            '8-bittinen merkki ulostulossa
            OutStr = Left(OutStr, Len(OutStr) - 1)
            '8-bittinen merkki ulostulossa
            TempStr2 = Chr(CByte(Asc(TempStr2)) Or TempChar)
            OutStr = OutStr & TempStr2
        Next LoopVar
        Base32Dec = OutStr
    End Function

    ''' <summary>
    ''' Turns each pair of hex digits into one character, so "4A01" gives Chr(74) &amp; Chr(1); an
    ''' odd final digit is read alone.
    ''' </summary>
    Public Function HexStrToBinStr(StrIn As String) As String
        'muuntaa hex-stringin binääriksi
        Dim OutStr As String
        Dim loopvar As Long
        Dim StrTemp As String
        Dim StrTemp2 As String

        OutStr = ""
        For loopvar = 1 To Len(StrIn) Step 2
            StrTemp = Mid(StrIn, loopvar, 2)
            StrTemp2 = Chr(CLng(Val("&H" + StrTemp)))
            OutStr &= StrTemp2
        Next loopvar
        HexStrToBinStr = OutStr
    End Function

    ''' <summary>
    ''' Each character becomes two uppercase hex digits, zero-padded, so Chr(10) gives "0A"; this
    ''' reverses HexStrToBinStr for codes 0 to 255.
    ''' </summary>
    Public Function BinStrToHexStr(StrIn As String) As String
        'muuntaa binäärin stringiksi hexadesimaalisessa muodossa
        Dim OutStr As String
        Dim loopvar As Long
        Dim StrTemp As String

        OutStr = ""

        For loopvar = 1 To Len(StrIn)
            StrTemp = Hex(Asc(Mid(StrIn, loopvar, 1)))
            If Len(StrTemp) = 1 Then
                'lisää uloste, jossa ei kahta merkkiä
                StrTemp = "0" + StrTemp
            End If
            OutStr += StrTemp
        Next loopvar
        BinStrToHexStr = OutStr
    End Function

End Module
