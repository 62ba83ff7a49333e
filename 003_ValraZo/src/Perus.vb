''' <summary>
''' Stores program-wide settings as shared fields with fixed defaults: licence flags, a next number,
''' text and discount options, pricing and payment values, mail server settings, three connection
''' strings and the Quriiri flag and key string. Each property passes straight through to its field
''' with no checks, so whatever a caller loads, including Nothing for strings, becomes visible to
''' all other code at once. Values last only for the running process, and the defaults apply until a
''' loader sets them.
''' </summary>
Public Class Perus

    ''' <summary>
    ''' Both licence flags start False, so a caller checking LisenssiOK or PalvelinLisenssiTarvitaan
    ''' sees False until something sets it.
    ''' </summary>
    Private Shared _lisenssi As Boolean = False
    ''' <summary>
    ''' Int64 value starting at 0; the property only stores and returns it and never increments it,
    ''' so advancing it is up to callers.
    ''' </summary>
    Private Shared _seuraavanro As Int64 = 0
    Private Shared _email As String = ""
    Private Shared _isolla As Boolean = False
    Private Shared _ale As Boolean = False
    ''' <summary>
    ''' Defaults to 1; zero or negative values are stored unchanged because the setter has no range
    ''' check.
    ''' </summary>
    Private Shared _tulosteita As Integer = 1
    ''' <summary>
    ''' Numeric defaults in force until loaded: 10.0 for Tuntiveloitus, 0.0 for Laskutuslisä, 14 for
    ''' Maksuehto, 24.0 for ALVpro and 0.0 for Pientarvike.
    ''' </summary>
    Private Shared _tuntihinta As Double = 10.0
    Private Shared _laskulisa As Double = 0.0
    Private Shared _ehto As Integer = 14
    Private Shared _alv As Double = 24.0
    Private Shared _pientarv As Double = 0.0
    ''' <summary>
    ''' All mail-related strings start empty and are not checked, so a caller reading them before
    ''' loading gets empty text rather than Nothing.
    ''' </summary>
    Private Shared _smtp As String = ""
    Private Shared _yritys As String = ""
    Private Shared _iban As String = ""
    Private Shared _salaus As String = ""
    ''' <summary>
    ''' Portti is kept as a String, so nothing here confirms it is numeric; a caller needing a
    ''' number must convert it and handle a failed conversion.
    ''' </summary>
    Private Shared _portti As String = ""
    Private Shared _mailid As String = ""
    ''' <summary>
    ''' Salasana is held as an ordinary String in a shared field for the life of the process.
    ''' </summary>
    Private Shared _pwd As String = ""
    Private Shared _allek As String = ""
    ''' <summary>
    ''' Three independent connection strings behind LocalConnectionStr, ServerConnectionStr and
    ''' ConnectionStr; setting one does not change the others, and all start empty.
    ''' </summary>
    Private Shared _cnnstr As String = ""
    Private Shared _cnnstr2 As String = ""
    Private Shared _cnnstr3 As String = ""
    Private Shared _palvelinlisenssi As Boolean = False
    Private Shared _laskupohja As String = ""
    Private Shared _vastuu As String = ""
    ''' <summary>
    ''' Quriiri starts False and QuriiriAPI starts empty; the two are stored separately, so turning
    ''' the flag on does not require the string to be set.
    ''' </summary>
    Private Shared _quriiri As Boolean = False
    Private Shared _quriiriapi As String = ""


    Public Shared Property LisenssiOK As Boolean
        Get
            Return _lisenssi
        End Get
        Set(pLisenssiOK As Boolean)
            _lisenssi = pLisenssiOK
        End Set
    End Property

    Public Shared Property PalvelinLisenssiTarvitaan As Boolean
        Get
            Return _palvelinlisenssi
        End Get
        Set(pPLT As Boolean)
            _palvelinlisenssi = pPLT
        End Set
    End Property

    Public Shared Property Seuraavanro As Int64
        Get
            Return _seuraavanro
        End Get
        Set(pSeuraavanro As Int64)
            _seuraavanro = pSeuraavanro
        End Set
    End Property

    Public Shared Property Sähköposti As String
        Get
            Return _email
        End Get
        Set(pSähköposti As String)
            _email = pSähköposti
        End Set
    End Property

    Public Shared Property Laskupohja As String
        Get
            Return _laskupohja
        End Get
        Set(pLaskupohja As String)
            _laskupohja = pLaskupohja
        End Set
    End Property

    Public Shared Property Vastuu As String
        Get
            Return _vastuu
        End Get
        Set(pVastuu As String)
            _vastuu = pVastuu
        End Set
    End Property

    Public Shared Property QuriiriAPI As String
        Get
            Return _quriiriapi
        End Get
        Set(pQuriiriAPI As String)
            _quriiriapi = pQuriiriAPI
        End Set
    End Property

    Public Shared Property Quriiri As Boolean
        Get
            Return _quriiri
        End Get
        Set(pQuriiri As Boolean)
            _quriiri = pQuriiri
        End Set
    End Property

    Public Shared Property TekstitIsolla As Boolean
        Get
            Return _isolla
        End Get
        Set(pIsolla As Boolean)
            _isolla = pIsolla
        End Set
    End Property

    Public Shared Property NäytäAlennus As Boolean
        Get
            Return _ale
        End Get
        Set(pLaskuAlennus As Boolean)
            _ale = pLaskuAlennus
        End Set
    End Property

    Public Shared Property Tulosteita As Integer
        Get
            Return _tulosteita
        End Get
        Set(pTulosteita As Integer)
            _tulosteita = pTulosteita
        End Set
    End Property

    Public Shared Property Tuntiveloitus As Double
        Get
            Return _tuntihinta
        End Get
        Set(pVeloitus As Double)
            _tuntihinta = pVeloitus
        End Set
    End Property

    Public Shared Property Laskutuslisä As Double
        Get
            Return _laskulisa
        End Get
        Set(pLisä As Double)
            _laskulisa = pLisä
        End Set
    End Property

    Public Shared Property Maksuehto As Integer
        Get
            Return _ehto
        End Get
        Set(ByVal pEhto As Integer)
            _ehto = pEhto
        End Set
    End Property

    ''' <summary>
    ''' Distinct from Lasku.AlvPro; a change made here is not copied there by this class.
    ''' </summary>
    Public Shared Property ALVpro As Double
        Get
            Return _alv
        End Get
        Set(pAlvPro As Double)
            _alv = pAlvPro
        End Set
    End Property

    Public Shared Property Pientarvike As Double
        Get
            Return _pientarv
        End Get
        Set(pPientarv As Double)
            _pientarv = pPientarv
        End Set
    End Property

    Public Shared Property SMTP As String
        Get
            Return _smtp
        End Get
        Set(pPostipalvelin As String)
            _smtp = pPostipalvelin
        End Set
    End Property

    Public Shared Property Yritys As String
        Get
            Return _yritys
        End Get
        Set(pyritysnimi As String)
            _yritys = pyritysnimi
        End Set
    End Property

    Public Shared Property IBAN As String
        Get
            Return _iban
        End Get
        Set(pIban As String)
            _iban = pIban
        End Set
    End Property

    Public Shared Property Salaus As String
        Get
            Return _salaus
        End Get
        Set(pSalaus As String)
            _salaus = pSalaus
        End Set
    End Property

    Public Shared Property Portti As String
        Get
            Return _portti
        End Get
        Set(pPortti As String)
            _portti = pPortti
        End Set
    End Property

    Public Shared Property MailTunnus As String
        Get
            Return _mailid
        End Get
        Set(pMailID As String)
            _mailid = pMailID
        End Set
    End Property

    Public Shared Property Salasana As String
        Get
            Return _pwd
        End Get
        Set(pPwd As String)
            _pwd = pPwd
        End Set
    End Property

    Public Shared Property Allekirjoitus As String
        Get
            Return _allek
        End Get
        Set(pAllekirjoitus As String)
            _allek = pAllekirjoitus
        End Set
    End Property

    Public Shared Property LocalConnectionStr As String
        Get
            Return _cnnstr
        End Get
        Set(cnnstr As String)
            _cnnstr = cnnstr
        End Set
    End Property

    Public Shared Property ServerConnectionStr As String
        Get
            Return _cnnstr2
        End Get
        Set(pCnnStr2 As String)
            _cnnstr2 = pCnnStr2
        End Set
    End Property

    Public Shared Property ConnectionStr As String
        Get
            Return _cnnstr3
        End Get
        Set(pCnnStr3 As String)
            _cnnstr3 = pCnnStr3
        End Set
    End Property

End Class
