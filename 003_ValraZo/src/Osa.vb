''' <summary>
''' Holds two shared values: a row count in Rivejä, kept apart from Työ.Rivejä and Lasku.LaskuRivi,
''' and a Hakutapa string starting empty.
''' </summary>
Public Class Osa
    Private Shared _laskurivi As Integer = 0
    Private Shared _hakutapa As String = ""

    Public Shared Property Rivejä As Integer
        Get
            Return _laskurivi
        End Get
        Set(pLaskuRivi As Integer)
            _laskurivi = pLaskuRivi
        End Set
    End Property

    Public Shared Property Hakutapa As String
        Get
            Return _hakutapa
        End Get
        Set(pHakutapa As String)
            _hakutapa = pHakutapa
        End Set
    End Property



End Class
