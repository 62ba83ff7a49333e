''' <summary>
''' Shares one process-wide row count through Rivejä, starting at 0 and stored without checks.
''' </summary>
Public Class Työ

    Private Shared _laskurivi As Integer = 0

    Public Shared Property Rivejä As Integer
        Get
            Return _laskurivi
        End Get
        Set(pLaskuRivi As Integer)
            _laskurivi = pLaskuRivi
        End Set
    End Property

End Class
