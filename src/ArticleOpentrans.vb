' Plain data holders for an order line. remark pairs a type with a text. OpentransArticle keeps
' one line item's identifiers, descriptions, quantity and unit as strings, together with a list of
' remark objects. Values are only stored and returned, with no validation, except the
' partial-shipment flag, which is kept as text and exposed as a Boolean.
Imports System.Collections.Generic

''' <summary>
''' A type and text pair with no checks, so either part may be Nothing or empty.
''' </summary>
Public Class remark

	Private _TYPE As String
	Private _VALUE As String

	Sub New(Type As String, Value As String)
		_TYPE = Type
		_VALUE = Value
	End Sub

	Property Type As String
		Get
			Return _TYPE
		End Get
		Set(value As String)
			_TYPE = value
		End Set
	End Property

	Property Value As String
		Get
			Return _VALUE
		End Get
		Set(value As String)
			_VALUE = value
		End Set
	End Property
End Class

Public Class OpentransArticle

#Region "Felder"

	Private _LINE_ITEM_ID As String
	Private _QUANTITY As String
	Private _SUPPLIER_AID As String
	Private _BUYER_AID As String
	Private _DESCRIPTION_SHORT As String
	Private _DESCRIPTION_LONG As String
	Private _ORDER_UNIT As String
	Private _PARTIAL_SHIPMENT_ALLOWED As String
	Private _ALT_ID As String
	Private _REMARKS As List(Of remark)

#End Region

#Region "Konstruktor"

	''' <summary>
	''' QUANTITY is kept as text, so a value such as "2.5" or "" is stored unchanged. Every new
	''' instance starts with partial shipment allowed, an empty alternative id and an empty,
	''' non-Nothing remark list, so callers can add to REMARKS straight away.
	''' </summary>
	Sub New(LINE_ITEM_ID As String, SUPPLIER_AID As String, BUYER_AID As String, DESCRIPTION_SHORT As String, DESCRIPTION_LONG As String, QUANTITY As String, ORDER_UNIT As String)
		_LINE_ITEM_ID = LINE_ITEM_ID
		_SUPPLIER_AID = SUPPLIER_AID
		_BUYER_AID = BUYER_AID
		_QUANTITY = QUANTITY
		_DESCRIPTION_SHORT = DESCRIPTION_SHORT
		_DESCRIPTION_LONG = DESCRIPTION_LONG
		_ORDER_UNIT = ORDER_UNIT
		_PARTIAL_SHIPMENT_ALLOWED = "true"
		_ALT_ID = String.Empty
		_REMARKS = New List(Of remark)
	End Sub

#End Region

#Region "Properties"
	Property LINE_ITEM_ID As String
		Get
			Return _LINE_ITEM_ID
		End Get
		Set(value As String)
			_LINE_ITEM_ID = value
		End Set
	End Property

	Property QUANTITY As String
		Get
			Return _QUANTITY
		End Get
		Set(value As String)
			_QUANTITY = value
		End Set
	End Property

	Property SUPPLIER_AID As String
		Get
			Return _SUPPLIER_AID
		End Get
		Set(value As String)
			_SUPPLIER_AID = value
		End Set
	End Property

	Property BUYER_AID As String
		Get
			Return _BUYER_AID
		End Get
		Set(value As String)
			_BUYER_AID = value
		End Set
	End Property

	Property DESCRIPTION_SHORT As String
		Get
			Return _DESCRIPTION_SHORT
		End Get
		Set(value As String)
			_DESCRIPTION_SHORT = value
		End Set
	End Property

	Property DESCRIPTION_LONG As String
		Get
			Return _DESCRIPTION_LONG
		End Get
		Set(value As String)
			_DESCRIPTION_LONG = value
		End Set
	End Property

	Property ORDER_UNIT As String
		Get
			Return _ORDER_UNIT
		End Get
		Set(value As String)
			_ORDER_UNIT = value
		End Set
	End Property


	''' <summary>
	''' The flag is held as text. The setter stores Boolean.ToString ("True" or "False"), and the
	''' getter parses it back with CBool, which also accepts the constructor's lowercase "true".
	''' </summary>
	Property PARTIAL_SHIPMENT_ALLOWED As Boolean
		Get
			Return CBool(_PARTIAL_SHIPMENT_ALLOWED)
		End Get
		Set(value As Boolean)
			_PARTIAL_SHIPMENT_ALLOWED = value.ToString
		End Set
	End Property

	Property ALT_ID As String
		Get
			Return _ALT_ID
		End Get
		Set(value As String)
			_ALT_ID = value
		End Set
	End Property

	''' <summary>
	''' Returns the stored list itself, so adding to the result changes this article. The setter
	''' replaces the list outright.
	''' </summary>
	Property REMARKS As List(Of remark)
		Get
			Return _REMARKS
		End Get
		Set(value As List(Of remark))
			_REMARKS = value
		End Set
	End Property

#End Region

End Class
