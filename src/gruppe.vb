''' <summary>
''' Models one node of a group tree: a name, an ID (a fresh GUID unless the caller supplies one),
''' creation and last-change timestamps, an arbitrary Tag, and a list of child groups. Children are
''' held as object references, while the parent is known only by its ID string, which defaults to
''' empty.
''' </summary>
Public Class gruppe
    Private _gruppenName As String
    Private _gruppenID As String
    Private _erstellungsDatum As Date
    Private _letzteAenderung As Date
    Private _untergruppen As New List(Of gruppe)
    Private _elternGruppenID As String = ""
    Private _tag As New Object

#Region "types"
    Public Sub New(ByVal Gruppenname As String)
        _gruppenName = Gruppenname
        _gruppenID = System.Guid.NewGuid.ToString
        ' Now() passes through its string form before being stored as a Date, so the stored time
        ' keeps only what the current culture's default format prints.
        _erstellungsDatum = Now().ToString
        _letzteAenderung = Now().ToString
    End Sub

    Public Sub New(ByVal Gruppenname As String, ByVal GruppenID As String)
        _gruppenName = Gruppenname
        _gruppenID = GruppenID
        _erstellungsDatum = Now().ToString
        _letzteAenderung = Now().ToString
    End Sub

    Public Sub New(ByVal Gruppenname As String, ByVal GruppenID As String, ByVal ElternGruppenID As String)
        _gruppenName = Gruppenname
        _gruppenID = GruppenID
        _erstellungsDatum = Now().ToString
        _letzteAenderung = Now().ToString
        _elternGruppenID = ElternGruppenID
    End Sub
#End Region

    ''' <summary>
    ''' No duplicate check is made, and the child's ElternGruppenID is left unchanged.
    ''' </summary>
    Public Sub AddUntergruppe(ByVal Untergruppe As gruppe)
        _untergruppen.Add(Untergruppe)
    End Sub

    Public Sub DelUntergruppe(ByVal GruppenID As String)
        ' Only the first child with a matching ID is removed. The immediate Return also keeps the
        ' loop from running past the shortened list. An empty list or a missing ID changes
        ' nothing.
        For counter As Integer = 0 To _untergruppen.Count - 1 Step 1
            If GruppenID = _untergruppen.Item(counter)._gruppenID Then
                _untergruppen.RemoveAt(counter)
                Return
            End If
        Next
    End Sub
    Public Sub DelAllUntergruppen()
        _untergruppen.Clear()
    End Sub

    Public Property GruppenName() As String
        Get
            Return _gruppenName
        End Get
        Set(ByVal value As String)
            _gruppenName = value
        End Set
    End Property

    Public ReadOnly Property GruppenID() As String
        Get
            Return _gruppenID
        End Get
    End Property


    ''' <summary>
    ''' No other member of this class updates this value, so callers must set it after a change.
    ''' </summary>
    Public Property LetzteAenderung() As Date
        Get
            Return _letzteAenderung
        End Get
        Set(ByVal value As Date)
            _letzteAenderung = value
        End Set
    End Property

    Public ReadOnly Property Erstellungsdatum() As Date
        Get
            Return _erstellungsDatum
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list, so changes made through it alter this group's children directly.
    ''' </summary>
    Public ReadOnly Property Untergruppen() As List(Of gruppe)
        Get
            Return _untergruppen
        End Get
    End Property

    Public Property Tag() As Object
        Get
            Return _tag
        End Get
        Set(ByVal value As Object)
            _tag = value
        End Set
    End Property

    Public Property ElternGruppenID() As String
        Get
            Return _elternGruppenID
        End Get
        Set(ByVal value As String)
            _elternGruppenID = value
        End Set
    End Property
End Class
