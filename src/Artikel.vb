''' <summary>
''' Holds one article as a plain data object: catalogue data, order quantities, delivery
''' availability, cut-to-size dimensions and order-position details, each kept in a private field
''' behind a property. Seven constructors set the same defaults and differ only in which values they
''' take and in how the preview image is set: some fetch it through VorschaubildAlsByteArry, one
''' takes it from the caller, and some leave it Nothing. The image is read-only and changes after
''' construction only when BELSAROArtikelnummer is assigned. The fields lieferbareMenge and
''' lieferdatum hold a single availability pair, while a list of Artikellieferinformationspositionen
''' can hold several.
''' </summary>
Public Class Artikel

    ''' <summary>
    ''' Primary article number. Its property setter also reloads _Artikelbild, so this field and the
    ''' image stay in step whenever the number is set through the property.
    ''' </summary>
    Dim _BELSAROArtikelnummer As String
    ''' <summary>
    ''' The deliverable number and description are taken by no constructor, so they start empty and
    ''' must be filled through their properties.
    ''' </summary>
    Dim _LieferbareBELSAROArtikelnummer As String
    Dim _LieferbareBELSAROArtikelnezeichnung As String
    ''' <summary>
    ''' Single availability quantity and date; _LieferinformationsListe can hold several such
    ''' quantity and date pairs for the same article.
    ''' </summary>
    Dim _lieferbareMenge As Double
    ''' <summary>
    ''' Every constructor sets this to the same fixed early date instead of Date's own default, so
    ''' code testing for an unset delivery date has to compare against that value.
    ''' </summary>
    Dim _lieferdatum As Date

    Dim _Bezeichnung As String
    Dim _EAN As String
    Dim _LieferantenArtikelnummer As String
    Dim _Mengeneinheit As String
    ''' <summary>
    ''' Packaging unit held as Double, so fractional pack sizes are representable; the two shortest
    ''' constructors leave it at 0.
    ''' </summary>
    Dim _VPE As Double
    ''' <summary>
    ''' Preview image bytes. Three overloads load them through VorschaubildAlsByteArry, one stores
    ''' the caller's array, and the rest leave Nothing, so readers of Artikelbild must handle
    ''' Nothing.
    ''' </summary>
    Dim _Artikelbild As Byte()
    Dim _Menge As Double
    ''' <summary>
    ''' Delivery quantity kept as text, separate from the numeric _Menge and _lieferbareMenge;
    ''' nothing here converts between them.
    ''' </summary>
    Dim _Liefermenge As String
    Dim _Preisdimension As String
    Dim _belsaroInformation As String
    Dim _Preis As Double

    Dim _ZuschnittBemerkung As String
    ''' <summary>
    ''' Cut dimensions are whole numbers. ZuschnittQm divides width and height by 1000, treating
    ''' them as thousandths of a metre; the thickness is not used there.
    ''' </summary>
    Dim _Zuschnittbreite As Integer
    Dim _Zuschnitthoehe As Integer
    Dim _Zuschnittstaerke As Integer

    Dim _id As Integer

    Dim _Artikelkennzeichen As String
    Dim _Lagerort As String
    ''' <summary>
    ''' Min, Max and Richtmenge are stored as text and start empty, so any numeric use must parse
    ''' them first and decide how to treat a blank value.
    ''' </summary>
    Dim _Min As String
    Dim _Max As String
    Dim _Richtmenge As String
    ''' <summary>
    ''' Starts as AuftragsartLager in every constructor; the property accepts any string, not only
    ''' the constants below.
    ''' </summary>
    Dim _Artikelauftragsart As String
    Dim _aktionspreis As String
    Dim _bildurl As String
    Dim _beschreibung As String
    Dim _eigeneArtikelnummer As String
    Dim _PreisSumme As Double
    Dim _Kategorie As String
    Dim _Lieferantenartikelnummer2 As String
    Dim _Produktgruppe As String

    ''' <summary>
    ''' Delivered quantity is text that starts as "0" rather than empty, so a parse succeeds on a
    ''' freshly built article.
    ''' </summary>
    Dim _AuftragArtikelGelieferteMenge As String
    Dim _AuftragArtikelGeliefert As Boolean

    Dim _ArtikelpositionBestellinfo As String

    Dim _Strukturverlauf As String

    ''' <summary>
    ''' No constructor assigns _RALWert, _ScanKommission or _ScanKostenstelle, so unlike the other
    ''' string fields they read as Nothing until set, and string operations on them need a Nothing
    ''' check.
    ''' </summary>
    Dim _RALWert As String

    Dim _ScanKommission As String
    Dim _ScanKostenstelle As String
    ''' <summary>
    ''' Every constructor sets 9999, so an article that was never given a position compares greater
    ''' than any smaller assigned position.
    ''' </summary>
    Dim _Position As Integer
    Dim _Positionstext As String

    ''' <summary>
    ''' Allowed values for Artikelauftragsart. They are plain strings, and AuftragsartRalfarbenZobel
    ''' is mixed case, so an ordinal comparison must match the exact spelling.
    ''' </summary>
    Public Const AuftragsartLager As String = "lager"
    Public Const AuftragsartFuellung As String = "fuellung"
    Public Const AuftragsartPlatten As String = "platten"
    Public Const AuftragsartKanban As String = "kanban"
    Public Const AuftragsartRalfarben As String = "ralfarben"
    Public Const AuftragsartRalfarbenZobel As String = "ralfarbenZobel"
    Public Const AuftragsartFensterbankWerzalit As String = "werzalit"
    Public Const AuftragsartFensterbankSprela As String = "sprela"
    Public Const AuftragsartFensterbankGreenteq As String = "greenteq"
    Public Const AuftragsartFensterbankAussen As String = "aussen_fb"

    ''' <summary>
    ''' Created with the instance before any constructor body runs, so every overload starts with an
    ''' empty list rather than Nothing.
    ''' </summary>
    Dim _LieferinformationsListe As New List(Of Artikellieferinformationspositionen)

    ''' <summary>
    ''' Parameterless constructor that sets every field to its default; the image lookup runs with
    ''' an empty article number because none is known yet.
    ''' </summary>
    Public Sub New()
        _BELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = ""
        _EAN = String.Empty
        _LieferantenArtikelnummer = String.Empty
        _Mengeneinheit = String.Empty
        _VPE = 0.0
        _Artikelbild = VorschaubildAlsByteArry("")
        _Menge = 0.0
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        ' Default identifier "L". Only the last overload takes this value from the caller.
        _Artikelkennzeichen = "L"
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        ' Default position 9999, as explained at the field.
        _Position = 9999
        _Positionstext = String.Empty


    End Sub

    ''' <summary>
    ''' Takes only number and description. Unlike the default constructor, the image lookup uses the
    ''' given number.
    ''' </summary>
    Public Sub New(BELSAROArtikelnummer As String, Bezeichnung As String)
        _BELSAROArtikelnummer = BELSAROArtikelnummer
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = Bezeichnung
        _EAN = String.Empty
        _LieferantenArtikelnummer = String.Empty
        _Mengeneinheit = String.Empty
        _VPE = 0.0
        ' The image is loaded straight away from the supplied number, so each construction
        ' triggers a lookup.
        _Artikelbild = VorschaubildAlsByteArry(BELSAROArtikelnummer)
        _Menge = 0.0
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        _Artikelkennzeichen = "L"
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        _Position = 9999
        _Positionstext = String.Empty
    End Sub

    ''' <summary>
    ''' Adds EAN, supplier number, unit and VPE; the image is still looked up from the article
    ''' number.
    ''' </summary>
    Public Sub New(BELSAROArtikelnummer As String, Bezeichnung As String, EAN As String, Lieferantenartikelnummer As String, Mengeneinheit As String,
                   VPE As Double)
        _BELSAROArtikelnummer = BELSAROArtikelnummer
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = Bezeichnung
        _EAN = EAN
        _LieferantenArtikelnummer = Lieferantenartikelnummer
        _Mengeneinheit = Mengeneinheit
        _VPE = VPE
        _Artikelbild = VorschaubildAlsByteArry(BELSAROArtikelnummer)
        _Menge = 0.0
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        _Artikelkennzeichen = "L"
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        _Position = 9999
        _Positionstext = String.Empty
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but the caller chooses whether the image lookup runs, which
    ''' lets many articles be built without fetching images.
    ''' </summary>
    Public Sub New(BELSAROArtikelnummer As String, Bezeichnung As String, EAN As String, Lieferantenartikelnummer As String, Mengeneinheit As String,
                   VPE As Double, ArtikelbildAuslesen As Boolean)
        _BELSAROArtikelnummer = BELSAROArtikelnummer
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = Bezeichnung
        _EAN = EAN
        _LieferantenArtikelnummer = Lieferantenartikelnummer
        _Mengeneinheit = Mengeneinheit
        _VPE = VPE
        ' When ArtikelbildAuslesen is False, _Artikelbild is never assigned and stays Nothing.
        ' Setting BELSAROArtikelnummer later still loads it.
        If ArtikelbildAuslesen = True Then
            _Artikelbild = VorschaubildAlsByteArry(BELSAROArtikelnummer)
        End If

        _Menge = 0.0
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        _Artikelkennzeichen = "L"
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        _Position = 9999
        _Positionstext = String.Empty
    End Sub

    ''' <summary>
    ''' Takes ready-made image bytes, so no lookup happens. The array reference is stored as is, so
    ''' later changes to the caller's array show through Artikelbild.
    ''' </summary>
    Public Sub New(BELSAROArtikelnummer As String, Bezeichnung As String, EAN As String, Lieferantenartikelnummer As String, Mengeneinheit As String,
                   VPE As Double, Artikelbild As Byte())
        _BELSAROArtikelnummer = BELSAROArtikelnummer
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = Bezeichnung
        _EAN = EAN
        _LieferantenArtikelnummer = Lieferantenartikelnummer
        _Mengeneinheit = Mengeneinheit
        _VPE = VPE
        _Artikelbild = Artikelbild
        _Menge = 0.0
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        _Artikelkennzeichen = "L"
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        _Position = 9999
        _Positionstext = String.Empty
    End Sub

    ''' <summary>
    ''' Sets a starting quantity and no image. Overload resolution picks this one over the
    ''' artikelkennzeichen, Boolean and Byte() overloads only when the last argument is a Double.
    ''' For example, passing 5.0 lands here and passing "S" lands in the next overload.
    ''' </summary>
    Public Sub New(BELSAROArtikelnummer As String, Bezeichnung As String, EAN As String, Lieferantenartikelnummer As String, Mengeneinheit As String,
                   VPE As Double, Menge As Double)

        _BELSAROArtikelnummer = BELSAROArtikelnummer
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = Bezeichnung
        _EAN = EAN
        _LieferantenArtikelnummer = Lieferantenartikelnummer
        _Mengeneinheit = Mengeneinheit
        _VPE = VPE
        ' The image is left Nothing here, with no lookup, unlike the shorter overloads.
        _Artikelbild = Nothing
        _Menge = Menge
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        _Artikelkennzeichen = "L"
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        _Position = 9999
        _Positionstext = String.Empty
    End Sub

    ''' <summary>
    ''' Lets the caller set the article identifier instead of the default "L"; the image is again
    ''' left Nothing.
    ''' </summary>
    Public Sub New(BELSAROArtikelnummer As String, Bezeichnung As String, EAN As String, Lieferantenartikelnummer As String, Mengeneinheit As String,
                   VPE As Double, artikelkennzeichen As String)

        _BELSAROArtikelnummer = BELSAROArtikelnummer
        _LieferbareBELSAROArtikelnummer = ""
        _LieferbareBELSAROArtikelnezeichnung = ""
        _lieferbareMenge = 0.0
        _lieferdatum = New Date(1900, 1, 1)

        _Bezeichnung = Bezeichnung
        _EAN = EAN
        _LieferantenArtikelnummer = Lieferantenartikelnummer
        _Mengeneinheit = Mengeneinheit
        _VPE = VPE
        _Artikelbild = Nothing
        _Menge = Menge
        _Liefermenge = String.Empty
        _Preisdimension = String.Empty
        _belsaroInformation = String.Empty
        _Preis = 0.0

        _ZuschnittBemerkung = String.Empty
        _Zuschnittbreite = 0
        _Zuschnitthoehe = 0
        _Zuschnittstaerke = 0

        _id = 0
        ' The only constructor where the identifier comes from the caller; every other overload
        ' fixes it at "L".
        _Artikelkennzeichen = artikelkennzeichen
        _Lagerort = ""
        _Min = ""
        _Max = ""
        _Richtmenge = ""
        _Artikelauftragsart = Artikel.AuftragsartLager
        _aktionspreis = ""
        _bildurl = ""
        _beschreibung = ""
        _eigeneArtikelnummer = ""
        _Lieferantenartikelnummer2 = ""
        _Kategorie = ""
        _Produktgruppe = ""
        _AuftragArtikelGelieferteMenge = "0"
        _AuftragArtikelGeliefert = False
        _ArtikelpositionBestellinfo = ""

        _Strukturverlauf = ""

        _Position = 9999
        _Positionstext = String.Empty
    End Sub

    ''' <summary>
    ''' Setting the number reloads the preview image from it, replacing whatever image was there,
    ''' including one passed in by the caller or left Nothing.
    ''' </summary>
    Property BELSAROArtikelnummer() As String
        Get

            Return _BELSAROArtikelnummer
        End Get
        Set(ByVal value As String)
            _BELSAROArtikelnummer = value
            ' Runs the image lookup on every assignment, even when the value is unchanged, so
            ' repeated assignments repeat the lookup.
            _Artikelbild = VorschaubildAlsByteArry(_BELSAROArtikelnummer)
        End Set
    End Property

    Property LieferbareBELSAROArtikelnummer() As String
        Get
            Return _LieferbareBELSAROArtikelnummer
        End Get
        Set(ByVal value As String)
            _LieferbareBELSAROArtikelnummer = value
        End Set
    End Property
    Property LieferbareBELSAROArtikelnezeichnung() As String
        Get
            Return _LieferbareBELSAROArtikelnezeichnung
        End Get
        Set(ByVal value As String)
            _LieferbareBELSAROArtikelnezeichnung = value
        End Set
    End Property
    ''' <summary>
    ''' Numeric single-pair availability; the per-date entries in LieferinformationsListe are
    ''' independent and are not summed into this value.
    ''' </summary>
    Property lieferbareMenge() As Double
        Get
            Return _lieferbareMenge
        End Get
        Set(ByVal value As Double)
            _lieferbareMenge = value
        End Set
    End Property
    Property lieferdatum() As Date
        Get
            Return _lieferdatum
        End Get
        Set(ByVal value As Date)
            _lieferdatum = value
        End Set
    End Property

    Property Bezeichnung() As String
        Get

            Return _Bezeichnung
        End Get
        Set(ByVal value As String)
            _Bezeichnung = value
        End Set
    End Property

    Property EAN() As String
        Get
            Return _EAN
        End Get
        Set(ByVal value As String)
            _EAN = value
        End Set
    End Property

    Property Lieferantenartikelnummer() As String
        Get
            Return _LieferantenArtikelnummer
        End Get
        Set(ByVal value As String)
            _LieferantenArtikelnummer = value
        End Set
    End Property

    Property Mengeneinheit() As String
        Get
            Return _Mengeneinheit
        End Get
        Set(ByVal value As String)
            _Mengeneinheit = value
        End Set
    End Property

    Property VPE() As Double
        Get
            Return _VPE
        End Get
        Set(ByVal value As Double)
            _VPE = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only, so after construction the image can change only through the BELSAROArtikelnummer
    ''' setter.
    ''' </summary>
    ReadOnly Property Artikelbild() As Byte()

        Get
            Return _Artikelbild
        End Get

    End Property
    Property Menge() As Double
        Get
            Return _Menge
        End Get
        Set(ByVal value As Double)
            _Menge = value
        End Set
    End Property
    Property Preis() As Double
        Get
            Return _Preis
        End Get
        Set(ByVal value As Double)
            _Preis = value
        End Set
    End Property
    Property Preisdimension() As String
        Get
            Return _Preisdimension
        End Get
        Set(ByVal value As String)
            _Preisdimension = value
        End Set
    End Property
    Property Liefermenge() As String
        Get
            Return _Liefermenge
        End Get
        Set(ByVal value As String)
            _Liefermenge = value
        End Set
    End Property
    Property BELSAROInformation() As String
        Get
            Return _belsaroInformation
        End Get
        Set(ByVal value As String)
            _belsaroInformation = value
        End Set
    End Property

    Property ZuschnittBreite() As Integer
        Get
            Return _Zuschnittbreite
        End Get
        Set(ByVal value As Integer)
            _Zuschnittbreite = value
        End Set
    End Property

    Property ZuschnittStaerke() As Integer
        Get
            Return _Zuschnittstaerke
        End Get
        Set(ByVal value As Integer)
            _Zuschnittstaerke = value
        End Set
    End Property
    Property ZuschnittHoehe() As Integer
        Get
            Return _Zuschnitthoehe
        End Get
        Set(ByVal value As Integer)
            _Zuschnitthoehe = value
        End Set
    End Property
    Property ZuschnittBemerkung() As String
        Get
            Return _ZuschnittBemerkung
        End Get
        Set(ByVal value As String)
            _ZuschnittBemerkung = value
        End Set
    End Property

    ''' <summary>
    ''' Area of the cut piece in square metres, computed from the current width and height on each
    ''' read.
    ''' </summary>
    ReadOnly Property ZuschnittQm() As Double
        Get
            ' The VB / operator yields a Double, so the Integer fields are not truncated. For
            ' example, width 1200 and height 500 give 1.2 × 0.5 = 0.6; if either dimension is 0
            ' the result is 0.
            Return _Zuschnittbreite / 1000 * (_Zuschnitthoehe / 1000)
        End Get
    End Property

    Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Property Artikelkennzeichen() As String
        Get
            Return _Artikelkennzeichen
        End Get
        Set(ByVal value As String)
            _Artikelkennzeichen = value
        End Set
    End Property

    Property Lagerort() As String
        Get
            Return _Lagerort
        End Get
        Set(ByVal value As String)
            _Lagerort = value
        End Set
    End Property

    Property Min() As String
        Get
            Return _Min
        End Get
        Set(ByVal value As String)
            _Min = value
        End Set
    End Property
    Property Max() As String
        Get
            Return _Max
        End Get
        Set(ByVal value As String)
            _Max = value
        End Set
    End Property
    Property Richtmenge() As String
        Get
            Return _Richtmenge
        End Get
        Set(ByVal value As String)
            _Richtmenge = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores any string without checking it against the Auftragsart constants, so
    ''' callers must use those constants to keep values comparable.
    ''' </summary>
    Property Artikelauftragsart() As String
        Get
            Return _Artikelauftragsart
        End Get
        Set(ByVal value As String)
            _Artikelauftragsart = value
        End Set
    End Property

    Property Aktionspreis() As String
        Get
            Return _aktionspreis
        End Get
        Set(ByVal value As String)
            _aktionspreis = value
        End Set
    End Property

    Property Bildurl() As String
        Get
            Return _bildurl
        End Get
        Set(ByVal value As String)
            _bildurl = value
        End Set
    End Property
    Property Beschreibung() As String
        Get
            Return _beschreibung
        End Get
        Set(ByVal value As String)
            _beschreibung = value
        End Set
    End Property

    Property EigeneArtikelnummer() As String
        Get
            Return _eigeneArtikelnummer
        End Get
        Set(ByVal value As String)
            _eigeneArtikelnummer = value
        End Set
    End Property

    Property PreisSumme() As String
        Get
            Return _PreisSumme
        End Get
        Set(ByVal value As String)
            _PreisSumme = value
        End Set
    End Property
    Property Kategorie() As String
        Get
            Return _Kategorie
        End Get
        Set(ByVal value As String)
            _Kategorie = value
        End Set
    End Property
    Property Produktgruppe() As String
        Get
            Return _Produktgruppe
        End Get
        Set(ByVal value As String)
            _Produktgruppe = value
        End Set
    End Property

    Property Lieferantenartikelnummer2() As String
        Get
            Return _Lieferantenartikelnummer2
        End Get
        Set(ByVal value As String)
            _Lieferantenartikelnummer2 = value
        End Set
    End Property

    Property AuftragArtikelGelieferteMenge() As String
        Get
            Return _AuftragArtikelGelieferteMenge
        End Get
        Set(ByVal value As String)
            _AuftragArtikelGelieferteMenge = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes _AuftragArtikelGeliefert. It is a separate flag, not derived from
    ''' AuftragArtikelGelieferteMenge, so code recording a delivery has to set both.
    ''' </summary>
    Property AuftragArtikelVollstaendigGeliefert() As Boolean
        Get
            Return _AuftragArtikelGeliefert
        End Get
        Set(ByVal value As Boolean)
            _AuftragArtikelGeliefert = value
        End Set
    End Property

    Property ArtikelpositionBestellinfo() As String
        Get
            Return _ArtikelpositionBestellinfo
        End Get
        Set(ByVal value As String)
            _ArtikelpositionBestellinfo = value
        End Set
    End Property

    Property Strukturverlauf() As String
        Get
            Return _Strukturverlauf
        End Get
        Set(ByVal value As String)
            _Strukturverlauf = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by a field that no constructor initialises, so the property returns Nothing until it
    ''' is assigned.
    ''' </summary>
    Property RALWert() As String
        Get
            Return _RALWert
        End Get
        Set(ByVal value As String)
            _RALWert = value
        End Set
    End Property

    Property ScanKommission() As String
        Get
            Return _ScanKommission
        End Get
        Set(ByVal value As String)
            _ScanKommission = value
        End Set
    End Property
    Property ScanKostenstelle() As String
        Get
            Return _ScanKostenstelle
        End Get
        Set(ByVal value As String)
            _ScanKostenstelle = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 9999 from every constructor; no range check is applied on assignment.
    ''' </summary>
    Property Position() As Integer
        Get
            Return _Position
        End Get
        Set(ByVal value As Integer)
            _Position = value
        End Set
    End Property

    Property Positionstext() As String
        Get
            Return _Positionstext
        End Get
        Set(ByVal value As String)
            _Positionstext = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the live list, so callers can add entries to it directly; the setter
    ''' swaps in the caller's list reference, and a Nothing passed in is stored as is.
    ''' </summary>
    Property LieferinformationsListe() As List(Of Artikellieferinformationspositionen)
        Get
            Return _LieferinformationsListe
        End Get
        Set(ByVal value As List(Of Artikellieferinformationspositionen))
            _LieferinformationsListe = value
        End Set
    End Property

End Class
