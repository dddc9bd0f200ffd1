' Builds XML request strings for an order web service and reads its XML replies back into an order
' object and its article objects. An order holds login data, header settings and a list of
' articles; getRequestXMLOrderString writes one head element with those settings followed by one
' request element per article, all wrapped in a root element. A reply passed to
' resultDataXMLImport is split into result elements, and each one is handed to every article whose
' number matches. resultDataOrderNumberXMLImport takes the order number from a reply and turns
' known info codes into error texts. Both import methods return a Boolean, and the error texts are
' only meaningful when that Boolean is False.
Imports System.IO
Imports System.Security
Imports System.Xml

''' <summary>
''' Holds one order: credentials, header values and articles to send, plus the order number and
''' error texts filled in from replies.
''' </summary>
Public Class belsaro24Order

    Private _user As String                         ' Benutzername für belsaro24
    Private _pass As String                         ' Passwort für belsaro24
    ''' <summary>
    ''' Only getPasswortpruefen sends this stored mode; getRequestXMLOrderString takes the mode as a
    ''' parameter instead.
    ''' </summary>
    Private _mode As String                         ' Modus für belsaro24
    Private _komm As String                         ' Kommission
    Private _liefadr As String                      ' ID für Lieferadresse
    Private _LiefWoche As String                    ' Lieferwoche 
    Private _Versandart As String                   ' Versandart 
    Private _TeilliefVerbot As String               ' Teillieferungsverbot
    ''' <summary>
    ''' Articles are matched to reply elements by article number with spaces removed, so two entries
    ''' with the same number both receive the same result data.
    ''' </summary>
    Private _articles As List(Of belsaro24Article)     ' Artikelliste bestellung
    ''' <summary>
    ''' No constructor sets this, so it stays Nothing until resultDataOrderNumberXMLImport succeeds
    ''' or the property is assigned.
    ''' </summary>
    Private _auftragsnummer As String               ' Auftragsnummer
    Private _fehlermeldungOrder As String           ' Fehlermeldung
    Private _fehlermeldungCheckOrder As String      ' Fehlermeldung Check-Order

    'Standardkonstruktor
    Public Sub New(ByVal Username As String, ByVal Userpass As String)
        ' Defaults: delivery address id "1", mode "1" and dispatch type "1", while commission,
        ' delivery week and partial-shipment flag are empty strings that are still sent as empty
        ' attributes.
        _user = Username
        _pass = Userpass
        _komm = String.Empty
        _LiefWoche = String.Empty
        _liefadr = "1"
        _fehlermeldungOrder = String.Empty
        _fehlermeldungCheckOrder = String.Empty
        _mode = "1"
        _TeilliefVerbot = String.Empty
        _Versandart = "1"
        _articles = New List(Of BelriLin.belsaro24Article)

    End Sub

    ''' <summary>
    ''' Same defaults as the two-argument constructor, except that the caller chooses the mode.
    ''' </summary>
    Public Sub New(ByVal Username As String, ByVal Userpass As String, ByVal Modus As String)
        _user = Username
        _pass = Userpass
        _komm = String.Empty
        _LiefWoche = String.Empty
        _liefadr = "1"
        _fehlermeldungOrder = String.Empty
        _fehlermeldungCheckOrder = String.Empty
        _mode = Modus
        _TeilliefVerbot = String.Empty
        _Versandart = "1"
        _articles = New List(Of BelriLin.belsaro24Article)
    End Sub

    ''' <summary>
    ''' Also takes the commission, which is sent as the headerText attribute of the head element.
    ''' </summary>
    Public Sub New(ByVal Username As String, ByVal Userpass As String, ByVal Modus As String, ByVal Kommission As String)
        _user = Username
        _pass = Userpass
        _komm = Kommission
        _LiefWoche = String.Empty
        _liefadr = "1"
        _fehlermeldungOrder = String.Empty
        _fehlermeldungCheckOrder = String.Empty
        _mode = Modus
        _TeilliefVerbot = String.Empty
        _Versandart = "1"
        _articles = New List(Of BelriLin.belsaro24Article)
    End Sub

    ''' <summary>
    ''' Every header value is given explicitly; only the article list and the error texts start out
    ''' empty.
    ''' </summary>
    Public Sub New(ByVal Username As String, ByVal Userpass As String, ByVal Modus As String, ByVal Kommission As String, ByVal LiefWoche As String, ByVal TeilVerbot As String, ByVal Versandart As String, ByVal lieferadresse As String)
        _user = Username
        _pass = Userpass
        _komm = Kommission
        _LiefWoche = LiefWoche
        _liefadr = lieferadresse
        _fehlermeldungOrder = String.Empty
        _fehlermeldungCheckOrder = String.Empty
        _mode = Modus
        _TeilliefVerbot = TeilVerbot
        _Versandart = Versandart
        _articles = New List(Of BelriLin.belsaro24Article)
    End Sub

    Public Sub New(ByVal Username As String, ByVal Userpass As String, ByVal Modus As String, ByVal Kommission As String, ByVal LiefWoche As String, ByVal TeilVerbot As String, ByVal Versandart As String, ByVal lieferadresse As String, ByVal Artikelliste As List(Of belsaro24Article))
        _user = Username
        _pass = Userpass
        _komm = Kommission
        _LiefWoche = LiefWoche
        _liefadr = lieferadresse
        _fehlermeldungOrder = String.Empty
        _fehlermeldungCheckOrder = String.Empty
        _mode = Modus
        _TeilliefVerbot = TeilVerbot
        _Versandart = Versandart
        ' The caller's list is stored by reference, so articles the caller adds to it later still
        ' appear in the next request string.
        _articles = Artikelliste
    End Sub

    'Methoden
    Public Function getRequestXMLOrderString(ByVal modus As String) As String
        ' Values are XML-escaped and inserted between double quotes.
        ' Empty fields are still sent as empty attributes.
        Dim tmpXMLHead As String = "<head user=" & Chr(34) & SecurityElement.Escape(_user) & Chr(34) & " password=" & Chr(34) & SecurityElement.Escape(_pass) & Chr(34) & " mode=" & Chr(34) & SecurityElement.Escape(modus) & Chr(34) & " headerText=" & Chr(34) & SecurityElement.Escape(_komm) & Chr(34) & " deliveryDate=" & Chr(34) & SecurityElement.Escape(_LiefWoche) & Chr(34) & " typeOfDispatch=" & Chr(34) & SecurityElement.Escape(_Versandart) & Chr(34) & " partialShipmentProhibition=" & Chr(34) & SecurityElement.Escape(_TeilliefVerbot) & Chr(34) & " deliveryAddressId=" & Chr(34) & SecurityElement.Escape(_liefadr) & Chr(34) & " />"
        ' Article elements are appended in list order. Two articles give "<root><head
        ' .../><request .../><request .../></root>", and an empty list gives a root holding only
        ' the head element.
        Dim tmpXMLArtikel As String = String.Empty
        For i = 0 To _articles.Count() - 1
            tmpXMLArtikel = tmpXMLArtikel & _articles(i).getRequestXMLArtikelString
        Next
        getRequestXMLOrderString = "<root>" & tmpXMLHead & tmpXMLArtikel & "</root>"
    End Function

    ''' <summary>
    ''' Writes the same head attributes as getRequestXMLOrderString but uses the stored _mode, and
    ''' the returned root holds the head element alone with no article requests.
    ''' </summary>
    Public Function getPasswortpruefen() As String
        Dim tmpXMLHead As String = "<head user=" & Chr(34) & _user & Chr(34) & " password=" & Chr(34) & _pass & Chr(34) & " mode=" & Chr(34) & _mode & Chr(34) & " headerText=" & Chr(34) & _komm & Chr(34) & " deliveryDate=" & Chr(34) & _LiefWoche & Chr(34) & " typeOfDispatch=" & Chr(34) & _Versandart & Chr(34) & " partialShipmentProhibition=" & Chr(34) & _TeilliefVerbot & Chr(34) & " deliveryAddressId=" & Chr(34) & _liefadr & Chr(34) & " />"
        Dim tmpXMLArtikel As String = String.Empty
        For i = 0 To _articles.Count() - 1
            tmpXMLArtikel = tmpXMLArtikel & _articles(i).getRequestXMLArtikelString
        Next
        ' Only tmpXMLHead goes into the returned string.
        getPasswortpruefen = "<root>" & tmpXMLHead & "</root>"
    End Function

    ''' <summary>
    ''' Returns True unless some result element carries one of two known error info codes. Each
    ''' match overwrites _fehlermeldungCheckOrder, so the last error seen is the one kept.
    ''' </summary>
    Public Function resultDataXMLImport(ByVal belsaro24XMLresultString As String) As Boolean
        Dim tmpreturn As Boolean = True
        Dim resultStringReader As New StringReader(belsaro24XMLresultString)
        Dim reader As XmlReader
        Dim reader2 As XmlReader
        Dim tmpArticlenumber As String = String.Empty
        Dim tmpXMLString As String = String.Empty

        ' The outer loop walks every node of the reply. Only result elements enter the inner
        ' handling; all other elements are passed over.
        reader = XmlReader.Create(resultStringReader)

        Do While (reader.Read())
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    ' ReadOuterXml already leaves the reader on the node after the element, so
                    ' this loop handles sibling result elements one after another without calling
                    ' Read again.
                    Do While reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "result"

                        ' The complete result element is kept as text so it can be parsed on its
                        ' own here and also passed unchanged to the matching articles.
                        tmpXMLString = reader.ReadOuterXml
                        ' A second reader over just this element lets its attributes be read
                        ' without moving the outer reader.
                        reader2 = XmlReader.Create(New StringReader(tmpXMLString))
                        Do While reader2.Read
                            If reader2.HasAttributes Then
                                reader2.MoveToAttribute("article")
                                ' Spaces are removed so that a reply number "AB 12" matches a
                                ' requested "AB12".
                                tmpArticlenumber = Replace(reader2.Value, " ", "")
                                'Prüfen ob Auftrag ausgeführt werden darf
                                reader2.MoveToAttribute("info")
                                ' Only these two exact info strings count as failures; any other
                                ' info value leaves the result True.
                                Select Case reader2.Value
                                    Case "F 9999 login=false"
                                        Me._fehlermeldungCheckOrder = "Benutzerdaten falsch oder Berechtigung fehlt"
                                        tmpreturn = False
                                    Case "F 8066 Lieferwoche nicht im Rahmen" ' Fehler prüfen ob Lieferwoche nicht in den Rahmen passt, eigene Fehlermeldung
                                        Me._fehlermeldungCheckOrder = "Lieferwoche nicht im Rahmen. Bitte eine gültige Lieferwoche angeben."
                                        tmpreturn = False
                                End Select
                            End If
                            'Ruecklauf in Klasse schreiben
                            For i = 0 To Me._articles.Count() - 1
                                ' Spaces are stripped on both sides before comparing. Every
                                ' matching article parses the whole result element through its own
                                ' resultDataXMLimport.
                                If tmpArticlenumber = Replace(Me._articles.Item(i).requestArticleNumber, " ", "") Then
                                    Me._articles.Item(i).resultDataXMLimport(tmpXMLString)
                                End If
                            Next
                        Loop

                    Loop
            End Select
        Loop
        ' Stays True when the reply has no result elements at all.
        resultDataXMLImport = tmpreturn
    End Function

    ''' <summary>
    ''' Reads the order and info attributes of every result element. Each element overwrites the
    ''' order number, so the number from the last one is kept, while a login or delivery-week
    ''' failure flag, once set, stays set.
    ''' </summary>
    Public Function resultDataOrderNumberXMLImport(ByVal belsaro24XMLresultString As String) As Boolean
        Dim resultStringReader As New StringReader(belsaro24XMLresultString)
        Dim reader As XmlReader
        Dim tmpAuftragsnr As String = String.Empty
        Dim tmpInfoOrderExec As String = String.Empty
        ' Starts False; only a valid order number turns it True.
        Dim tmpreturn As Boolean = False
        Dim tmpPasswortOK As Boolean = True
        Dim tmpCheckOrderOK As Boolean = True

        reader = XmlReader.Create(resultStringReader)

        Do While (reader.Read())

            Select Case reader.NodeType
                Case XmlNodeType.Element
                    Select Case reader.Name
                        Case "result"
                            ' GetAttribute gives Nothing when the attribute is missing, which the
                            ' checks below treat the same as an empty value.
                            tmpAuftragsnr = reader.GetAttribute("order")
                            tmpInfoOrderExec = reader.GetAttribute("info")
                            Select Case tmpInfoOrderExec
                                Case "F 9999 login=false"
                                    tmpPasswortOK = False
                                Case "F 8066 Lieferwoche nicht im Rahmen"
                                    tmpCheckOrderOK = False
                            End Select
                    End Select
            End Select
        Loop

        ' Checks run in priority order, login first, then delivery week, then order number, and
        ' only one error text is stored per call.
        If tmpPasswortOK Then
            If tmpCheckOrderOK Then

                ' In VB, comparing a string with Nothing treats Nothing and "" as equal, so both a
                ' missing and an empty order attribute take the Else branch.
                If tmpAuftragsnr <> Nothing Then
                    ' The value must be longer than one character: "0" is treated as no order,
                    ' while "12" is stored as the order number.
                    If tmpAuftragsnr.Length > 1 Then
                        Me._auftragsnummer = tmpAuftragsnr
                        tmpreturn = True
                    Else    ' Kein Auftrag wurde angelegt da Fehler im Artikel
                        Me._fehlermeldungOrder = "Auftrag konnte nicht angelegt werden mindestens ein Artikel stimmt nicht"
                    End If
                Else    ' Kein Auftrag wurde angelegt da Fehler im Artikel
                    Me._fehlermeldungOrder = "Auftrag konnte nicht angelegt werden mindestens ein Artikel stimmt nicht"
                End If

            Else
                ' The delivery-week text is only reached when the login check passed.
                Me._fehlermeldungOrder = "Auftrag konnte nicht angelegt werden! Lieferwoche nicht im Rahmen. Bitte eine gültige Lieferwoche angeben."
            End If
        Else
            Me._fehlermeldungOrder = "Benutzerdaten falsch oder Berechtigung fehlt"
        End If

        ' The reader is closed only after the whole reply has been scanned.
        reader.Close()
        resultDataOrderNumberXMLImport = tmpreturn
    End Function

    'Properties
    Public Property Username() As String
        Get
            Return _user
        End Get
        Set(ByVal value As String)
            _user = value
        End Set
    End Property
    Public Property Userpass() As String
        Get
            Return _pass
        End Get
        Set(ByVal value As String)
            _pass = value
        End Set
    End Property
    Public Property Modus() As String
        Get
            Return _mode
        End Get
        Set(ByVal value As String)
            _mode = value
        End Set
    End Property

    Public Property Lieferadresse() As String
        Get
            Return _liefadr
        End Get
        Set(ByVal value As String)
            _liefadr = value
        End Set
    End Property

    Public Property Kommission() As String
        Get
            Return _komm
        End Get
        Set(ByVal value As String)
            _komm = value
        End Set
    End Property

    Public Property Lieferwoche() As String
        Get
            Return _LiefWoche
        End Get
        Set(ByVal value As String)
            _LiefWoche = value
        End Set
    End Property

    Public Property Versandart() As String
        Get
            Return _Versandart
        End Get
        Set(ByVal value As String)
            _Versandart = value
        End Set
    End Property

    Public Property Teillieferungsverbot() As String
        Get
            Return _TeilliefVerbot
        End Get
        Set(ByVal value As String)
            _TeilliefVerbot = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, so changes made through it show up in later request strings and reply
    ''' matching.
    ''' </summary>
    Public Property Artikelliste() As List(Of belsaro24Article)
        Get
            Return _articles
        End Get
        Set(ByVal value As List(Of BelriLin.belsaro24Article))
            _articles = value
        End Set
    End Property
    ''' <summary>
    ''' Filled by resultDataOrderNumberXMLImport after a successful order reply.
    ''' </summary>
    Public Property Auftragsnummer() As String
        Get
            Return _auftragsnummer
        End Get
        Set(ByVal value As String)
            _auftragsnummer = value
        End Set
    End Property
    ''' <summary>
    ''' Set by resultDataOrderNumberXMLImport whenever it returns False; it is not cleared by a
    ''' later success.
    ''' </summary>
    Public Property FehlermeldungOrder() As String
        Get
            Return _fehlermeldungOrder
        End Get
        Set(ByVal value As String)
            _fehlermeldungOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only from outside; only resultDataXMLImport writes it, and it keeps its old text after
    ''' a later call that returns True.
    ''' </summary>
    Public ReadOnly Property FehlerMeldungCheckOrder() As String
        Get
            Return _fehlermeldungCheckOrder
        End Get
    End Property

End Class


''' <summary>
''' One requested article: the number and amount to send, plus the values copied from its result
''' element in a reply.
''' </summary>
Public Class belsaro24Article
    'Eigenschaften

    'Verfügbarkeit
    Private _requestAmount As Double               ' Anfrage Anzahl
    ''' <summary>
    ''' Used both in the request element and, with spaces removed, to find this article's result in
    ''' a reply.
    ''' </summary>
    Private _requestArticleNumber As String         ' Anfrage belsaro-Artikelnummer

    'Bestellung
    Private _resultAmount As Double                 ' Ergebnis Anzahl
    Private _resultArticleNumber As String          ' Ergebnis belsaro-Artikelnummer
    Private _resultAvailable As String              ' Ergebnis verfügbar
    Private _resultDescription As String            ' Ergebnis Bezeichnung
    Private _resultDistributorArticle As String     ' Ergebnis Lieferantenartikelnummer
    Private _resultInfo As String                   ' Ergebnis Information
    Private _resultPrice As Double                  ' Ergebnis Preis
    Private _resultPriceDimension As Integer        ' Ergebnis Preiseinheit
    Private _resultPriceDimensionText As String     ' Ergebnis Preiseinheit (Textform)
    Private _resultQuantityUnit As String           ' Ergebnis Stück per Verpackungseinheit

    ''' <summary>
    ''' Assigning Nothing to a Double or Integer gives 0, so amounts, price and price unit start at
    ''' 0.
    ''' </summary>
    Public Sub New()
        _requestAmount = Nothing
        _requestArticleNumber = String.Empty
        _resultAmount = Nothing
        _resultArticleNumber = String.Empty
        _resultAvailable = String.Empty
        _resultDescription = String.Empty
        _resultDistributorArticle = String.Empty
        _resultInfo = String.Empty
        _resultPrice = Nothing
        _resultPriceDimension = Nothing
        _resultPriceDimensionText = String.Empty
        _resultQuantityUnit = String.Empty
    End Sub

    Public Sub New(ByVal requestAmount As Double, ByVal requestArticelnumber As String)
        _requestAmount = requestAmount
        _requestArticleNumber = requestArticelnumber
        _resultAmount = Nothing
        _resultArticleNumber = String.Empty
        _resultAvailable = String.Empty
        _resultDescription = String.Empty
        _resultDistributorArticle = String.Empty
        _resultInfo = String.Empty
        _resultPrice = Nothing
        _resultPriceDimension = Nothing
        _resultPriceDimensionText = String.Empty
        _resultQuantityUnit = String.Empty
    End Sub

    Public Sub New(ByVal requestAmount As Double, ByVal requestArticelnumber As String, ByVal resultAmount As Integer, ByVal resultArticleNumber As String, ByVal resultAvailable As String, ByVal resultDiscription As String, ByVal resultDistributorArticle As String, ByVal resultInfo As String, ByVal resultPrice As Double, ByVal resultPriceDimension As Integer, ByVal resultPriceDimensionText As String, ByVal resultQuantityUnit As String)
        _requestAmount = requestAmount
        _requestArticleNumber = requestArticelnumber
        ' The Integer amount is widened to the Double field.
        _resultAmount = resultAmount
        _resultArticleNumber = resultArticleNumber
        _resultAvailable = resultAvailable
        _resultDescription = resultDiscription
        _resultDistributorArticle = resultDistributorArticle
        _resultInfo = resultInfo
        _resultPrice = resultPrice
        _resultPriceDimension = resultPriceDimension
        _resultPriceDimensionText = resultPriceDimensionText
        _resultQuantityUnit = resultQuantityUnit
    End Sub
    'Methoden
    Public Function getRequestXMLArtikelString() As String
        ' The amount is turned into text by string concatenation, which follows the current
        ' culture, so 2.5 can be written as "2,5" under a German culture.
        getRequestXMLArtikelString = "<request product=" & Chr(34) & _requestArticleNumber & Chr(34) & " amount=" & Chr(34) & _requestAmount & Chr(34) & "/>"
    End Function

    ''' <summary>
    ''' Looks at every element that has attributes and copies whichever known attributes it finds.
    ''' Attributes that are missing leave earlier values in place, and later elements overwrite
    ''' values set by earlier ones.
    ''' </summary>
    Public Sub resultDataXMLimport(ByVal belsaro24WebserviceResultXMLString As String)
        Dim stringreader1 As New StringReader(belsaro24WebserviceResultXMLString)
        Dim reader As XmlReader

        reader = XmlReader.Create(stringreader1)

        Do While (reader.Read())      'Alle Elemente durchlaufen

            Select Case reader.NodeType
                Case XmlNodeType.Element
                    If reader.HasAttributes Then

                        ' MoveToAttribute returns False when the attribute is absent, so every
                        ' field is only updated when its attribute is present.
                        If reader.MoveToAttribute("amount") Then
                            Dim tmpAmount As String = reader.Value
                            'Kontrolle ob "amount" = " " 
                            If tmpAmount.Length > 0 Then
                                ' An empty attribute keeps the previous amount. CDbl parses text
                                ' using the current culture.
                                Me._resultAmount = CDbl(tmpAmount)
                            End If
                        End If

                        ' Spaces are removed here as well, matching the comparison used by the
                        ' order class.
                        If reader.MoveToAttribute("article") Then Me._resultArticleNumber = Replace(reader.Value, " ", "")
                        If reader.MoveToAttribute("available") Then Me._resultAvailable = reader.Value
                        If reader.MoveToAttribute("description") Then Me._resultDescription = reader.Value
                        If reader.MoveToAttribute("distributor_article") Then Me._resultDistributorArticle = reader.Value
                        ' The info text is stored as is. The order class checks it separately for
                        ' its known error codes.
                        If reader.MoveToAttribute("info") Then Me._resultInfo = reader.Value

                        If reader.MoveToAttribute("price") Then
                            Dim tmpPrice As String = reader.Value
                            'Kontrolle ob "price" = " " 
                            If tmpPrice.Length > 0 Then
                                ' Like the amount, an empty price keeps the previous value, and
                                ' CDbl parses the text using the current culture.
                                Me._resultPrice = CDbl(tmpPrice)
                            End If
                        End If

                        If reader.MoveToAttribute("price_dimension") Then
                            Dim tmpPriceDimension As String = reader.Value
                            'Kontrolle ob "price_dimension" = " " 
                            If tmpPriceDimension.Length > 0 Then
                                ' An empty price unit keeps the previous value; otherwise the text
                                ' is converted with CInt.
                                Me._resultPriceDimension = CInt(tmpPriceDimension)
                            End If
                        End If

                        If reader.MoveToAttribute("price_dimension_txt") Then Me._resultPriceDimensionText = reader.Value
                        If reader.MoveToAttribute("quantity_unit") Then Me._resultQuantityUnit = reader.Value

                    End If
            End Select

        Loop
    End Sub

    'Properties 
    Public Property requestAmount() As Double
        Get
            Return _requestAmount
        End Get
        Set(ByVal value As Double)
            _requestAmount = value
        End Set
    End Property
    ''' <summary>
    ''' The order class compares this, with spaces removed, against the article attribute of each
    ''' result element.
    ''' </summary>
    Public Property requestArticleNumber() As String
        Get
            Return _requestArticleNumber
        End Get
        Set(ByVal value As String)
            _requestArticleNumber = value
        End Set
    End Property
    Public Property resultAmount() As Double
        Get
            Return _resultAmount
        End Get
        Set(ByVal value As Double)
            _resultAmount = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the reply's article number with spaces removed, which may differ from the requested
    ''' number only in spacing.
    ''' </summary>
    Public Property resultArticleNumber() As String
        Get
            Return _resultArticleNumber
        End Get
        Set(ByVal value As String)
            _resultArticleNumber = value
        End Set
    End Property
    Public Property resultAvailable() As String
        Get
            Return _resultAvailable
        End Get
        Set(ByVal value As String)
            _resultAvailable = value
        End Set
    End Property
    Public Property resultDescription() As String
        Get
            Return _resultDescription
        End Get
        Set(ByVal value As String)
            _resultDescription = value
        End Set
    End Property
    Public Property resultDistributorArticle() As String
        Get
            Return _resultDistributorArticle
        End Get
        Set(ByVal value As String)
            _resultDistributorArticle = value
        End Set
    End Property
    Public Property resultInfo() As String
        Get
            Return _resultInfo
        End Get
        Set(ByVal value As String)
            _resultInfo = value
        End Set
    End Property
    Public Property resultPrice() As Double
        Get
            Return _resultPrice
        End Get
        Set(ByVal value As Double)
            _resultPrice = value
        End Set
    End Property
    Public Property resultPriceDimension() As Integer
        Get
            Return _resultPriceDimension
        End Get
        Set(ByVal value As Integer)
            _resultPriceDimension = value
        End Set
    End Property
    Public Property resultPriceDimensionText() As String
        Get
            Return _resultPriceDimensionText
        End Get
        Set(ByVal value As String)
            _resultPriceDimensionText = value
        End Set

    End Property
    Public Property resultQuantityUnit() As String
        Get
            Return _resultQuantityUnit
        End Get
        Set(ByVal value As String)
            _resultQuantityUnit = value
        End Set
    End Property

End Class
