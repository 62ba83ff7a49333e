''' <summary>
''' Keeps the state of the invoice being worked on as shared fields, so there is one current invoice
''' per process and every caller reads and writes the same values. Nothing here resets the fields
''' between invoices; a caller starting a new one must set each property itself.
''' </summary>
Public Class Lasku
    ''' <summary>
    ''' Int64 holds numbers beyond the Integer range; the value is 0 until a caller assigns one.
    ''' </summary>
    Private Shared _laskunro As Int64 = 0
    Private Shared _laskurivi As Integer = 0
    Private Shared _valmis As Boolean = False
    Private Shared _avlnolla As Boolean = False
    Private Shared _maksutapa As String = ""
    ''' <summary>
    ''' Separate from Perus.ALVpro: this one starts at 0.0 rather than 24.0, and setting either
    ''' leaves the other unchanged.
    ''' </summary>
    Private Shared _alvpro As Double = 0.0
    Private Shared _ekaosa As Boolean = False

    Public Shared Property Laskunro As Int64
        Get
            Return _laskunro
        End Get
        Set(pLaskunro As Int64)
            _laskunro = pLaskunro
        End Set
    End Property

    Public Shared Property LaskuRivi As Integer
        Get
            Return _laskurivi
        End Get
        Set(pLaskuRivi As Integer)
            _laskurivi = pLaskuRivi
        End Set
    End Property

    Public Shared Property Valmis As Boolean
        Get
            Return _valmis
        End Get
        Set(pValmis As Boolean)
            _valmis = pValmis
        End Set
    End Property

    ''' <summary>
    ''' Backed by _avlnolla; the setter stores the flag as given and does not touch AlvPro.
    ''' </summary>
    Public Shared Property ALVnolla As Boolean
        Get
            Return _avlnolla
        End Get
        Set(pAlvNolla As Boolean)
            _avlnolla = pAlvNolla
        End Set
    End Property

    Public Shared Property Maksutapa As String
        Get
            Return _maksutapa
        End Get
        Set(pMaksutapa As String)
            _maksutapa = pMaksutapa
        End Set
    End Property

    Public Shared Property AlvPro As Double
        Get
            Return _alvpro
        End Get
        Set(pAlvPro As Double)
            _alvpro = pAlvPro
        End Set
    End Property

    Public Shared Property EkaOsa As Boolean
        Get
            Return _ekaosa
        End Get
        Set(pEkaOsa As Boolean)
            _ekaosa = pEkaOsa
        End Set
    End Property


End Class
