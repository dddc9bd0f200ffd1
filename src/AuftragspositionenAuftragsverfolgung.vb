''' <summary>
''' Holds one line item of an order as received from the order tracking reply, with every value,
''' quantities and dates included, kept as text. AuftragAuftragsverfolgung creates it with the
''' default constructor and fills each field from the row attribute of the same name, except datum,
''' which takes the "date" attribute.
''' </summary>
Public Class AuftragspositionenAuftragsverfolgung

    Public articleDescription As String = String.Empty
    Public articleId As String = String.Empty
    ''' <summary>
    ''' Quantities are stored as text exactly as sent, so any arithmetic needs a conversion first.
    ''' </summary>
    Public confirmedQuantity As String = String.Empty ' bestätigte Menge
    Public datum As String = String.Empty
    Public deliveryNumber As String = String.Empty ' lieferscheinnummer
    Public invoiceNumber As String = String.Empty ' Rechnungsnummer die Positionsweise
    Public posTextBegin As String = String.Empty ' anfangstext der Position
    Public posTextEnd As String = String.Empty ' Schlußtext der Position
    Public quantityUnitTxt As String = String.Empty ' Pce o.ä. meist leer
    Public requestQuantity As String = String.Empty ' menge bestellt
    Public state As String = String.Empty ' Status d. Pos. (z.B "offen" / "ausgeliefert")
    Public stock As String = String.Empty ' Lagerbestand
    Public trackingUrl As String = String.Empty ' Url zur sendungsverfolgung
    Public typeOfDispatch As String = String.Empty ' typ der aulieferung ( postversand / Pick-up)
    ''' <summary>
    ''' Takes all fourteen values in field order without conversion or checks, so a Nothing passed
    ''' in is stored as Nothing instead of an empty string.
    ''' </summary>
    Public Sub New(ByVal _articleDescription As String, ByVal _articleId As String, ByVal _confirmedQuantity As String, ByVal _datum As String, ByVal _deliveryNumber As String, ByVal _invoiceNumber As String, ByVal _posTextBegin As String, ByVal _posTextEnd As String, ByVal _quantityUnitTxt As String, ByVal _requestQuantity As String, ByVal _state As String, ByVal _stock As String, ByVal _trackingUrl As String, ByVal _typeOfDispatch As String)
        articleDescription = _articleDescription
        articleId = _articleId
        confirmedQuantity = _confirmedQuantity
        datum = _datum
        deliveryNumber = _deliveryNumber
        invoiceNumber = _invoiceNumber
        posTextBegin = _posTextBegin
        posTextEnd = _posTextEnd
        quantityUnitTxt = _quantityUnitTxt
        requestQuantity = _requestQuantity
        state = _state
        stock = _stock
        trackingUrl = _trackingUrl
        typeOfDispatch = _typeOfDispatch


    End Sub

    ''' <summary>
    ''' Starting from clear leaves every field empty, which the reply parsing relies on so that
    ''' attributes missing from a row read as empty text.
    ''' </summary>
    Public Sub New()
        clear()

    End Sub
    ''' <summary>
    ''' Resets all fourteen fields to empty, letting one object be reused for another position
    ''' without creating a new one.
    ''' </summary>
    Sub clear()
        articleDescription = String.Empty
        articleId = String.Empty
        confirmedQuantity = String.Empty
        datum = String.Empty
        deliveryNumber = String.Empty
        invoiceNumber = String.Empty
        posTextBegin = String.Empty
        posTextEnd = String.Empty
        quantityUnitTxt = String.Empty
        requestQuantity = String.Empty
        state = String.Empty
        stock = String.Empty
        trackingUrl = String.Empty
        typeOfDispatch = String.Empty


    End Sub

End Class
