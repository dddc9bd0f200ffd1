' Holds one delivery address as a read-only record. The constructor takes ID, two name lines,
' street, house number, postal code, town and country, and the properties return them unchanged.
Imports System.ComponentModel
Public Class Lieferadresse
    Private _id As String = String.Empty
    Private _name As String = String.Empty
    Private _name2 As String = String.Empty
    Private _strasse As String = String.Empty
    Private _hausnummer As String = String.Empty
    Private _plz As String = String.Empty
    Private _ort As String = String.Empty
    Private _land As String = String.Empty

    ''' <summary>
    ''' Arguments are stored as given, so a Nothing argument replaces the String.Empty default and
    ''' the matching property then returns Nothing.
    ''' </summary>
    Sub New(ByVal ID As String, ByVal Name As String, ByVal Name2 As String, ByVal Strasse As String, ByVal Hausnummer As String, ByVal PLZ As String, ByVal Ort As String, ByVal Land As String)
        _id = ID
        _name = Name
        _name2 = Name2
        _strasse = Strasse
        _hausnummer = Hausnummer
        _plz = PLZ
        _ort = Ort
        _land = Land
    End Sub

    ''' <summary>
    ''' No property has a setter, so changing an address means creating a new instance.
    ''' </summary>
    Public ReadOnly Property ID As String
        Get
            Return _id
        End Get
    End Property
    Public ReadOnly Property Name As String
        Get
            Return _name
        End Get
    End Property
    Public ReadOnly Property Name2 As String
        Get
            Return _name2
        End Get
    End Property
    Public ReadOnly Property Strasse As String
        Get
            Return _strasse
        End Get
    End Property
    Public ReadOnly Property Hausnummer As String
        Get
            Return _hausnummer
        End Get
    End Property
    Public ReadOnly Property PLZ As String
        Get
            Return _plz
        End Get
    End Property
    Public ReadOnly Property Ort As String
        Get
            Return _ort
        End Get
    End Property
    Public ReadOnly Property Land As String
        Get
            Return _land
        End Get
    End Property

End Class
