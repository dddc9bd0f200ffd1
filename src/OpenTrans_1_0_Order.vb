' Builds one order in memory and writes it to a file as XML. The constructor fixes the header
' constants, customer, country, location and the list of Artikel. Optional properties add a
' delivery address, order remarks, dates and transport details. WriteXMLFile turns the current
' field values into an ORDER tree with a header, one ORDER_ITEM per article and a summary, then
' saves it. All state lives in private fields that WriteXMLFile reads at call time, so properties
' must be set before it is called, and optional sub-elements appear only when their field is
' non-empty.
Imports System.ComponentModel
Imports System.Xml.Serialization
Public Class OpenTrans_1_0_Order
#Region "Felder"
	Private _OrderAtVersion As String
	Private _OrderAtType As String
	Private _OrderID As String = String.Empty
	Private _AltCustomerOrderID As String = String.Empty
	''' <summary>
	''' Both delivery dates default to the moment of construction, so DELIVERY_DATE is written
	''' unless a caller sets a date to Nothing.
	''' </summary>
	Private _DELIVERY_START_DATE As Date = Now
	Private _DELIVERY_END_DATE As Date = Now
	Private _PARTY_IDBuyer As String = String.Empty
	Private _PARTY_IDTypeBuyer As String = String.Empty
	Private _PARTY_IDSupplier As String = String.Empty
	Private _ADRESS_NAME As String = String.Empty
	Private _COUNTRY As String = String.Empty
	Private _PARTY_IDTypeSupplier As String = String.Empty
	Private _PRICE_CURRENCY As String = String.Empty
	Private _INCOTERM As String = String.Empty
	Private _LOCATION As String = String.Empty
	Private _Info1 As String = String.Empty
	Private _Info2 As String = String.Empty
	Private _Info3 As String = String.Empty
	Private _TRANSPORT_REMARK As String = String.Empty
	Private _LiefAdrName1 As String = String.Empty
	Private _LiefAdrName2 As String = String.Empty
	Private _LiefAdrName3 As String = String.Empty
	Private _LiefAdrStrasse As String = String.Empty
	Private _LiefAdrPLZ As String = String.Empty
	Private _LiefAdrOrt As String = String.Empty
	Private _LiefAdrLand As String = String.Empty
	Private _LiefAdrKontaktName As String = String.Empty
	Private _LiefAdrKontaktTel As String = String.Empty
	Private _Lieferart As String = String.Empty
	''' <summary>
	''' Kept as the exact text written into PARTIAL_SHIPMENT_ALLOWED, both in the header and on
	''' every item.
	''' </summary>
	Private _TeillieferungErlauben As String = "TRUE"
	Private _RemarkHerkunftszeichen As String = String.Empty
	Private _article As List(Of Artikel)
	Private _BUYER_AID_TYPE As String = String.Empty

	Private _CanWriteXMLFile As Boolean = False
#End Region
#Region "Konstruktor"
	''' <summary>
	''' Location must not be Nothing, because its Length is read here. The same holds for
	''' Herkunftszeichen once WriteXMLFile runs. CustomerNumber fills both the supplier party id and
	''' the supplier address name. TeillieferungErlauben is stored as given and not normalised.
	''' </summary>
	Sub New(OrderID As String, Country As String, CustomerNumber As String, Location As String, Article As List(Of Artikel), Herkunftszeichen As String, TeillieferungErlauben As String)
		_OrderAtVersion = "1.0"
		_OrderAtType = "standard"
		_OrderID = OrderID
		_AltCustomerOrderID = String.Empty
		_PARTY_IDBuyer = "TRANSFER2.0"
		_PARTY_IDTypeBuyer = "buyer_specific"
		_PARTY_IDSupplier = CustomerNumber
		_ADRESS_NAME = CustomerNumber
		_COUNTRY = Country
		_PARTY_IDTypeSupplier = "supplier_specific"
		_PRICE_CURRENCY = "EUR"
		_INCOTERM = "CFR"
		_RemarkHerkunftszeichen = Herkunftszeichen
		' Pads single-character locations with a leading zero: "7" becomes "07" and "" becomes
		' "0", while "12" stays as it is. As a result, LOCATION is never empty after construction.
		If Location.Length <= 1 Then
			_LOCATION = "0" & Location
		Else
			_LOCATION = Location
		End If
		_Info1 = String.Empty
		_Info2 = String.Empty
		_Info3 = String.Empty
		_article = Article
		_BUYER_AID_TYPE = "SCAN"
		_LiefAdrName1 = String.Empty
		_LiefAdrName2 = String.Empty
		_LiefAdrName3 = String.Empty
		_LiefAdrStrasse = String.Empty
		_LiefAdrPLZ = String.Empty
		_LiefAdrOrt = String.Empty
		_LiefAdrLand = String.Empty
		_LiefAdrKontaktName = String.Empty
		_LiefAdrKontaktTel = String.Empty
		_Lieferart = String.Empty
		_TeillieferungErlauben = TeillieferungErlauben
		' Set to True once construction finishes and exposed only through CanWriteXMLFile.
		_CanWriteXMLFile = True
	End Sub
#End Region
#Region "Methoden"
	''' <summary>
	''' Builds the whole tree from the current fields and saves it to FilePath. Elements are
	''' appended in the order of the Add calls, so that order is the order in the file. Each
	''' .Element lookup finds the first child of that name, which here is always the one just added.
	''' </summary>
	Sub WriteXMLFile(FilePath As String)
		Dim PosCount As Integer = 0
		'XDocument initialisieren
		Dim neuesXML As New XDocument(New XDeclaration("1.0", "ISO-8859-1", "yes"), New XElement("ORDER"))

		'die Kindelemente von Order erzeugen und die Attribute zuweisen
		neuesXML.Element("ORDER").Add(New XAttribute("version", _OrderAtVersion))
		neuesXML.Element("ORDER").Add(New XAttribute("type", _OrderAtType))
		neuesXML.Element("ORDER").Add(New XElement("ORDER_HEADER"))
		neuesXML.Element("ORDER").Add(New XElement("ORDER_ITEM_LIST"))
		neuesXML.Element("ORDER").Add(New XElement("ORDER_SUMMARY"))
		neuesXML.Element("ORDER").Element("ORDER_HEADER").Add(New XElement("ORDER_INFO"))

		'Die Unterelemente von Order_Header erzeugen und zuweisen
		With neuesXML.Element("ORDER").Element("ORDER_HEADER").Element("ORDER_INFO")
			.Add(New XElement("ORDER_ID", _OrderID))
			' _AltCustomerOrderID has no setter and stays empty, so this element is always written
			' empty.
			.Add(New XElement("ALT_CUSTOMER_ORDER_ID", _AltCustomerOrderID))
			' The order date is taken from the clock at write time, not from a stored field.
			.Add(New XElement("ORDER_DATE", Now.ToString("yyyy-MM-dd")))
			' Nothing for a Date is its default value, so setting either date to Nothing drops the
			' whole DELIVERY_DATE element.
			If (_DELIVERY_START_DATE <> Nothing) And (_DELIVERY_END_DATE <> Nothing) Then
				.Add(New XElement("DELIVERY_DATE"))
				.Element("DELIVERY_DATE").Add(New XElement("DELIVERY_START_DATE", _DELIVERY_START_DATE.ToString("yyy-MM-dd")))
				.Element("DELIVERY_DATE").Add(New XElement("DELIVERY_END_DATE", _DELIVERY_END_DATE.ToString("yyy-MM-dd")))
			End If

			.Add(New XElement("ORDER_PARTIES"))
			.Element("ORDER_PARTIES").Add(New XElement("BUYER_PARTY"))
			.Element("ORDER_PARTIES").Element("BUYER_PARTY").Add(New XElement("PARTY"))
			' The buyer party id and both type attributes are constants set in the constructor.
			' Only the supplier id, name and country vary per order.
			.Element("ORDER_PARTIES").Element("BUYER_PARTY").Element("PARTY").Add(New XElement("PARTY_ID", _PARTY_IDBuyer, New XAttribute("type", _PARTY_IDTypeBuyer)))
			.Element("ORDER_PARTIES").Add(New XElement("SUPPLIER_PARTY"))
			.Element("ORDER_PARTIES").Element("SUPPLIER_PARTY").Add(New XElement("PARTY"))
			.Element("ORDER_PARTIES").Element("SUPPLIER_PARTY").Element("PARTY").Add(New XElement("PARTY_ID", _PARTY_IDSupplier, New XAttribute("type", _PARTY_IDTypeSupplier)))
			.Element("ORDER_PARTIES").Element("SUPPLIER_PARTY").Element("PARTY").Add(New XElement("ADDRESS"))
			.Element("ORDER_PARTIES").Element("SUPPLIER_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("NAME", _ADRESS_NAME))
			.Element("ORDER_PARTIES").Element("SUPPLIER_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("COUNTRY", _COUNTRY))

			'Liefer-Adresse zum Element hinzufügen
			If _LiefAdrName1 <> String.Empty Then
				.Element("ORDER_PARTIES").Add(New XElement("SHIPMENT_PARTIES"))
				.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Add(New XElement("DELIVERY_PARTY"))
				.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Add(New XElement("PARTY"))
				.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Add(New XElement("ADDRESS"))
				.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("NAME", _LiefAdrName1))
				If _LiefAdrName2 <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("NAME2", _LiefAdrName2))
				End If
				If _LiefAdrName3 <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("NAME3", _LiefAdrName3))
				End If
				' PHONE is nested inside CONTACT, so a phone number without a contact name is not
				' written.
				If _LiefAdrKontaktName <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("CONTACT"))
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Element("CONTACT").Add(New XElement("CONTACT_NAME", LiefAdrKontaktName))
					If _LiefAdrKontaktTel <> String.Empty Then
						.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Element("CONTACT").Add(New XElement("PHONE", LiefAdrKontaktTel))
					End If
				End If
				If _LiefAdrStrasse <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("STREET", _LiefAdrStrasse))
				End If
				If _LiefAdrPLZ <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("ZIP", _LiefAdrPLZ))
				End If
				If _LiefAdrOrt <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("CITY", _LiefAdrOrt))
				End If
				If _LiefAdrLand <> String.Empty Then
					.Element("ORDER_PARTIES").Element("SHIPMENT_PARTIES").Element("DELIVERY_PARTY").Element("PARTY").Element("ADDRESS").Add(New XElement("COUNTRY", _LiefAdrLand))
				End If
			End If

			.Add(New XElement("PRICE_CURRENCY", _PRICE_CURRENCY))
			' TERMS_AND_CONDITIONS carries the Lieferart text and is left out when that text is
			' empty.
			If _Lieferart <> String.Empty Then
				.Add(New XElement("TERMS_AND_CONDITIONS", _Lieferart))
			End If
			' Written verbatim, so it may be "TRUE", "FALSE" or whatever string the constructor
			' received.
			.Add(New XElement("PARTIAL_SHIPMENT_ALLOWED", _TeillieferungErlauben))

			.Add(New XElement("TRANSPORT"))
			.Element("TRANSPORT").Add(New XElement("INCOTERM", _INCOTERM))
			If _LOCATION <> String.Empty Then
				.Element("TRANSPORT").Add(New XElement("LOCATION", _LOCATION))
			End If
			If _TRANSPORT_REMARK <> String.Empty Then
				.Element("TRANSPORT").Add(New XElement("TRANSPORT_REMARK", _TRANSPORT_REMARK))
			End If

			.Add(New XElement("INTERNATIONAL_RESTRICTIONS"))

			'den Remark zur Order
			If _Info1.Length > 0 Then
				' Each order remark becomes its own REMARK element, typed INFO1, INFO2, INFO3 or
				' origin in that fixed order, and only when its text is non-empty.
				.Add(New XElement("REMARK", _Info1, New XAttribute("type", "INFO1")))
			End If
			If _Info2.Length > 0 Then
				.Add(New XElement("REMARK", _Info2, New XAttribute("type", "INFO2")))
			End If
			If _Info3.Length > 0 Then
				.Add(New XElement("REMARK", _Info3, New XAttribute("type", "INFO3")))
			End If
			' This check reads Length instead of comparing strings, so _RemarkHerkunftszeichen
			' must not be Nothing here.
			If _RemarkHerkunftszeichen.Length > 0 Then
				.Add(New XElement("REMARK", _RemarkHerkunftszeichen, New XAttribute("type", "origin")))
			End If

		End With

		' Items are numbered from 1 by their position in the list, so the third article gets
		' LINE_ITEM_ID 3. An empty list yields an empty ORDER_ITEM_LIST and TOTAL_ITEM_NUM 0.
		' _article must not be Nothing, since Count is read.
		For x As Integer = 0 To _article.Count - 1
			With neuesXML.Element("ORDER").Element("ORDER_ITEM_LIST")
				PosCount += 1
				'Article hinzufügen
				Dim NeueSubArticle As XElement = New XElement("ORDER_ITEM")
				NeueSubArticle.Add(New XElement("LINE_ITEM_ID", x + 1))
				Dim Neuearticle_ID As New XElement("ARTICLE_ID")
				' Each item maps the article's supplier number, buyer number, name and description
				' into ARTICLE_ID in that order, followed by quantity and unit.
				Neuearticle_ID.Add(New XElement("SUPPLIER_AID", _article(x).Lieferantenartikelnummer))
				Neuearticle_ID.Add(New XElement("BUYER_AID", _article(x).BELSAROArtikelnummer))
				Neuearticle_ID.Add(New XElement("DESCRIPTION_SHORT", _article(x).Bezeichnung))
				Neuearticle_ID.Add(New XElement("DESCRIPTION_LONG", _article(x).Beschreibung))
				NeueSubArticle.Add(Neuearticle_ID)
				NeueSubArticle.Add(New XElement("QUANTITY", _article(x).Menge))
				NeueSubArticle.Add(New XElement("ORDER_UNIT", _article(x).Mengeneinheit))
				' Every item repeats the order-level partial-shipment text, so there is no
				' per-item value.
				NeueSubArticle.Add(New XElement("PARTIAL_SHIPMENT_ALLOWED", _TeillieferungErlauben))

				.Add(NeueSubArticle)
			End With
		Next

		With neuesXML.Element("ORDER").Element("ORDER_SUMMARY")
			' PosCount grows by one per pass of the loop, so it equals the article count, for
			' example 3 for three articles. TOTAL_AMOUNT is written as an empty element.
			.Add(New XElement("TOTAL_ITEM_NUM", PosCount.ToString))
			.Add(New XElement("TOTAL_AMOUNT"))
		End With
		' Save replaces any existing file at FilePath and throws if the path cannot be written.
		neuesXML.Save(FilePath)
	End Sub
#End Region
#Region "Properties"
	ReadOnly Property CanWriteXMLFile As Boolean
		Get
			Return _CanWriteXMLFile
		End Get
	End Property

	ReadOnly Property PARTY_IDSupplier As String
		Get
			Return _PARTY_IDSupplier
		End Get
	End Property

	''' <summary>
	''' Returns the same list instance given to the constructor, so changes made through it show up
	''' in a later WriteXMLFile.
	''' </summary>
	ReadOnly Property ArticleList As List(Of Artikel)
		Get
			Return _article
		End Get
	End Property

	ReadOnly Property PARTY_IDBuyer As String
		Get
			Return _PARTY_IDBuyer
		End Get
	End Property

	ReadOnly Property OrderID As String
		Get
			Return _OrderID
		End Get
	End Property

	''' <summary>
	''' Values longer than 60 characters are cut to their first 60, so a 75-character text keeps
	''' only characters 1 to 60. A Nothing value throws because Length is read. OrderInfo2 and
	''' OrderInfo3 follow the same rule.
	''' </summary>
	Property OrderInfo1 As String
		Get
			Return _Info1
		End Get
		Set(value As String)
			If value.Length > 60 Then
				_Info1 = value.Substring(0, 60)
			Else
				_Info1 = value
			End If
		End Set
	End Property

	Property OrderInfo2 As String
		Get
			Return _Info2
		End Get
		Set(value As String)
			If value.Length > 60 Then
				_Info2 = value.Substring(0, 60)
			Else
				_Info2 = value
			End If
		End Set
	End Property

	Property OrderInfo3 As String
		Get
			Return _Info3
		End Get
		Set(value As String)
			If value.Length > 60 Then
				_Info3 = value.Substring(0, 60)
			Else
				_Info3 = value
			End If
		End Set
	End Property

	''' <summary>
	''' This first name line decides whether any delivery address is written at all.
	''' </summary>
	Property LiefadrName1 As String
		Get
			Return _LiefAdrName1
		End Get
		Set(value As String)
			_LiefAdrName1 = value
		End Set
	End Property

	Property LiefadrName2 As String
		Get
			Return _LiefAdrName2
		End Get
		Set(value As String)
			_LiefAdrName2 = value
		End Set
	End Property

	Property LiefadrName3 As String
		Get
			Return _LiefAdrName3
		End Get
		Set(value As String)
			_LiefAdrName3 = value
		End Set
	End Property

	Property LiefadrStrasse As String
		Get
			Return _LiefAdrStrasse
		End Get
		Set(value As String)
			_LiefAdrStrasse = value
		End Set
	End Property


	Property LiefadrOrt As String
		Get
			Return _LiefAdrOrt
		End Get
		Set(value As String)
			_LiefAdrOrt = value
		End Set
	End Property

	Property LiefadrPLZ As String
		Get
			Return _LiefAdrPLZ
		End Get
		Set(value As String)
			_LiefAdrPLZ = value
		End Set
	End Property

	Property LiefadrLand As String
		Get
			Return _LiefAdrLand
		End Get
		Set(value As String)
			_LiefAdrLand = value
		End Set
	End Property

	Property LiefAdrKontaktName As String
		Get
			Return _LiefAdrKontaktName
		End Get
		Set(value As String)
			_LiefAdrKontaktName = value
		End Set
	End Property

	Property LiefAdrKontaktTel As String
		Get
			Return _LiefAdrKontaktTel
		End Get
		Set(value As String)
			_LiefAdrKontaktTel = value
		End Set
	End Property

	Property Lieferart As String
		Get
			Return _Lieferart
		End Get
		Set(value As String)
			_Lieferart = value
		End Set
	End Property

	Property DELIVERY_START_DATE As Date
		Get
			Return _DELIVERY_START_DATE
		End Get
		Set(value As Date)
			_DELIVERY_START_DATE = value
		End Set
	End Property

	Property DELIVERY_END_DATE As Date
		Get
			Return _DELIVERY_END_DATE
		End Get
		Set(value As Date)
			_DELIVERY_END_DATE = value
		End Set
	End Property

	''' <summary>
	''' Reads True only for the exact text "TRUE", so a constructor value such as "true" or "1"
	''' reads as False, even though WriteXMLFile still writes it as given. Setting the property
	''' normalises the text to "TRUE" or "FALSE".
	''' </summary>
	Property TeillieferungErlauben As Boolean
		Get
			If _TeillieferungErlauben = "TRUE" Then
				Return True
			Else
				Return False
			End If
		End Get
		Set(value As Boolean)
			If value = True Then
				_TeillieferungErlauben = "TRUE"
			Else
				_TeillieferungErlauben = "FALSE"
			End If
		End Set
	End Property

	''' <summary>
	''' Written as TRANSPORT_REMARK inside TRANSPORT, and only when non-empty.
	''' </summary>
	Public Property TRANSPORT_REMARK() As String
		Get
			Return _TRANSPORT_REMARK
		End Get
		Set(value As String)
			_TRANSPORT_REMARK = value
		End Set
	End Property

#End Region

End Class
