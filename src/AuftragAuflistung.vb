''' <summary>
''' Holds one order entry as a fixed set of text values that the constructor fills and read-only
''' properties expose, so an instance never changes after creation. No value is parsed or checked:
''' dates, the partial-shipment flag and the position count stay strings exactly as passed. Order
''' number and last-change date default to empty text, and the status defaults to "Bestellt".
''' </summary>
Public Class AuftragAuflistung
    Private _kommission As String
    Private _creationDate As String
    Private _location As String
    Private _adress As String
    Private _partialShipmentAllowed As String
    Private _info1 As String
    Private _quantityPositions As String
    Private _Dateipfad As String
    Private _Auftragsnummer As String
    Private _Auftragsstatus As String
    Private _dateLastChange As String

    ''' <summary>
    ''' All parameters are strings taken by position, so swapping two arguments, such as Datum and
    ''' Location, still compiles and silently stores the values in the wrong fields. Null or empty
    ''' arguments are stored as given.
    ''' </summary>
    Public Sub New(ByVal Kommission As String, ByVal Datum As String, ByVal Location As String, ByVal Adresse As String, ByVal Teillieferung As String, ByVal Info As String, ByVal Positionen As String, ByVal Dateipfad As String, Optional ByVal Auftragsnummer As String = "", Optional ByVal Auftragsstatus As String = "Bestellt", Optional ByVal DateLastChange As String = "")
        _kommission = Kommission
        _creationDate = Datum
        _location = Location
        _adress = Adresse
        _partialShipmentAllowed = Teillieferung
        _info1 = Info
        _quantityPositions = Positionen
        _Dateipfad = Dateipfad
        _Auftragsnummer = Auftragsnummer
        _Auftragsstatus = Auftragsstatus
        _dateLastChange = DateLastChange
    End Sub

    Public ReadOnly Property kommission() As String
        Get
            Return _kommission
        End Get
    End Property

    Public ReadOnly Property creationDate() As String
        Get
            Return _creationDate
        End Get
    End Property

    ''' <summary>
    ''' Returns the value passed as Location, under a different property name.
    ''' </summary>
    Public ReadOnly Property locationId() As String
        Get
            Return _location
        End Get
    End Property

    Public ReadOnly Property adress() As String
        Get
            Return _adress
        End Get
    End Property

    ''' <summary>
    ''' Callers comparing this flag must match whatever text the creator passed, since no Boolean
    ''' conversion happens here.
    ''' </summary>
    Public ReadOnly Property partialShipmentAllowed() As String
        Get
            Return _partialShipmentAllowed
        End Get
    End Property

    Public ReadOnly Property info1() As String
        Get
            Return _info1
        End Get
    End Property

    ''' <summary>
    ''' The count stays text, so sorting or summing requires the caller to convert it first.
    ''' </summary>
    Public ReadOnly Property quantityPositions() As String
        Get
            Return _quantityPositions
        End Get
    End Property

    Public ReadOnly Property Dateipfad() As String
        Get
            Return _Dateipfad
        End Get
    End Property

    Public ReadOnly Property Auftragsnummer() As String
        Get
            Return _Auftragsnummer
        End Get
    End Property

    Public ReadOnly Property Auftragsstatus() As String
        Get
            Return _Auftragsstatus
        End Get
    End Property

    ''' <summary>
    ''' Returns empty text when the constructor was called without a last-change date.
    ''' </summary>
    Public ReadOnly Property DateLastChange() As String
        Get
            Return _dateLastChange
        End Get
    End Property
End Class
