''' <summary>
''' Holds customer-related numbers and flags as process-wide shared state: three integer numbers,
''' each paired with a Boolean, plus a payer code string. Every property is a plain get/set with no
''' validation, so a value persists across all callers until one of them overwrites it.
''' </summary>
Public Class Asiakas

    Private Shared _om As Integer = 0
    Private Shared _ha As Integer = 0
    Private Shared _ma As Integer = 0
    ''' <summary>
    ''' The three Uusi flags start True while the numbers start at 0, so code that reads them before
    ''' any assignment sees exactly that combination.
    ''' </summary>
    Private Shared _uusiom As Boolean = True
    Private Shared _uusiha As Boolean = True
    Private Shared _uusima As Boolean = True
    ''' <summary>
    ''' Defaults to "OM"; the setter accepts any string, including Nothing, and does not check it
    ''' against the number properties.
    ''' </summary>
    Private Shared _maksaja As String = "OM"


    Public Shared Property OmNro As Integer
        Get
            Return _om
        End Get
        Set(pOmNro As Integer)
            _om = pOmNro
        End Set
    End Property

    Public Shared Property HaNro As Integer
        Get
            Return _ha
        End Get
        Set(pHaNro As Integer)
            _ha = pHaNro
        End Set
    End Property

    Public Shared Property MaNro As Integer
        Get
            Return _ma
        End Get
        Set(pMaNro As Integer)
            _ma = pMaNro
        End Set
    End Property


    Public Shared Property UusiOM As Boolean
        Get
            Return _uusiom
        End Get
        Set(pUusiOM As Boolean)
            _uusiom = pUusiOM
        End Set
    End Property

    Public Shared Property UusiHA As Boolean
        Get
            Return _uusiha
        End Get
        Set(pUusiHA As Boolean)
            _uusiha = pUusiHA
        End Set
    End Property

    Public Shared Property UusiMA As Boolean
        Get
            Return _uusima
        End Get
        Set(pUusiMA As Boolean)
            _uusima = pUusiMA
        End Set
    End Property

    Public Shared Property Maksaja As String
        Get
            Return _maksaja
        End Get
        Set(pMaksaja As String)
            _maksaja = pMaksaja
        End Set
    End Property

End Class
