Imports System.Text

''' <summary>
''' Plain public shared fields with no validation. String fields without an initialiser are Nothing,
''' not "", until assigned.
''' </summary>
Public Class Muuttujat
    Public Shared Datapolku As String             'varastoidaan Occasionin pääkansion polku
    Public Shared AsiakasLaji As String           'Varastoidaan aina kun tulee uusi asiakas. Tällä päätellään mikä kenttä on pääavainkenttä
    Public Shared strHälytysRaja As String
    Public Shared iv As Byte() = UnicodeEncoding.ASCII.GetBytes("IV_PLACE")
    Public Shared key As Byte() = UnicodeEncoding.ASCII.GetBytes("KEY_PLACEHOLDER_24_BYTES")
    Public Shared LaskuHaettu As Boolean          'jos ennenkin haettu, laskenta otetaan laskun kannasta, muulloin lasketaan ohjelmalla.
    Public Shared EventsOn As Boolean             'estetään tahattomat tapahtumien ohjelmoinnit lomakkaalla
    Public Shared Inventaari As Boolean
    Public Shared PoistaNollat As Boolean         '0.00 riviiä ei näytetä missin jälkeen
    Public Shared Puutteet As Boolean             'Rivi speksi asiakastietojen puutteita kun laskun selaus löytää
    Public Shared Tallentamatta As Boolean
    ''' <summary>
    ''' Until first assigned this is DateTime.MinValue, so any elapsed time measured from it is very
    ''' large.
    ''' </summary>
    Public Shared GL_LastMove As DateTime         'Sisäisen kellon avulla estetään jatkuvat tapahtumat mm. haku
    Public Shared strSarja As String = "Sarja_Esimerkki"
    ''' <summary>
    ''' Declared 0 To 12, so it holds 13 cells. Index 13 throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared strSolu(0 To 12) As String      'Ksv tallennus
    Public Shared SaaNayttaa As Boolean
    Public Shared AsiakasRivi As String           'Tulostus
    Public Shared VersioNro As String
    Public Shared Asentaja As String
    Public Shared CSVpolku As String
    Public Shared CSVkuu As String
    Public Shared CSVvuosi As String
    ''' <summary>
    ''' Starts as "LASKU". Callers must replace it for other invoice kinds.
    ''' </summary>
    Public Shared strLaskuOtsikko As String = "LASKU"   'Tyhjä jos hyvitys
End Class
