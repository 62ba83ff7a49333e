''' <summary>
''' The licence key check that frmRekisteröi calls (ValidateKeyCode, ExtractKeyFBits). The key
''' algorithm is not part of this project, so this stand-in refuses every key and makes none: the
''' licence check stays in force and the 30-day trial of LisenssiOK/PäiväOK goes on as written.
''' </summary>
Public Class KeyCode

    Public Shared Function ValidateKeyCode(ByVal hexKey As String, ByVal userName As String, ByVal prodName As String) As Boolean
        Return False
    End Function

    Public Shared Function ExtractKeyFBits(ByVal hexKey As String, ByVal userName As String, ByVal prodName As String) As Long
        Return 0
    End Function

End Class
