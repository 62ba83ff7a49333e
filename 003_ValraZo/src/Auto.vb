''' <summary>
''' Shared state for the car of the invoice being edited, kept like Asiakas, Lasku and Osa.
''' Rivi is tblAutot.Rivi; 0 means no car has been saved or fetched yet.
''' </summary>
Public Class Auto
    Private Shared _rivi As Long = 0
    Private Shared _rekisteritunnus As String = ""
    Private Shared _haettu As Boolean = False
    Private Shared _uusi As Boolean = False

    Public Shared Property Rivi As Long
        Get
            Return _rivi
        End Get
        Set(pRivi As Long)
            _rivi = pRivi
        End Set
    End Property

    Public Shared Property Rekisteritunnus As String
        Get
            Return _rekisteritunnus
        End Get
        Set(pRekisteritunnus As String)
            _rekisteritunnus = pRekisteritunnus
        End Set
    End Property

    Public Shared Property Haettu As Boolean
        Get
            Return _haettu
        End Get
        Set(pHaettu As Boolean)
            _haettu = pHaettu
        End Set
    End Property

    Public Shared Property Uusi As Boolean
        Get
            Return _uusi
        End Get
        Set(pUusi As Boolean)
            _uusi = pUusi
        End Set
    End Property

End Class
