''' <summary>
''' A dialog that lists the given Artikel objects in a four-column list view so the user can pick
''' one. The caller passes the list to the constructor, shows the form, and then reads
''' ArtikelAusgewaehlt and AusgewaehlterArtikel. Load fills the view. Next stores the focused row's
''' Artikel and sets the flag, while Close asks for confirmation and clears it. Both tool strips act
''' as drag handles that move the window, sharing one pair of start points.
''' </summary>
Public Class ArtikelauswahlMehrfachscan

    Private al As List(Of Artikel)
    Private _ausgewaehlterArtikel As Artikel
    ''' <summary>
    ''' True only after Next has stored an Artikel, and reset to False on load, on confirmed cancel
    ''' and on a failed Next.
    ''' </summary>
    Private _artikelAusgewaehlt As Boolean = False

    Public Sub New(ByVal Artikelliste As List(Of Artikel))

        ' Dieser Aufruf ist für den Designer notwendig.
        InitializeComponent()

        ' The list is only read when Load runs, so changes made to it before the form is shown
        ' appear in the view.
        al = Artikelliste
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        ' Only OK closes the form, while Cancel leaves it open with its selection state unchanged.
        If MsgBox(lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen, MsgBoxStyle.OkCancel, lang_messages_Abbruch) = MsgBoxResult.Ok Then
            _artikelAusgewaehlt = False
            Me.Close()
        End If
    End Sub

    Private Sub ArtikelauswahlMehrfachscan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ListViewFuellen()
        _artikelAusgewaehlt = False
        Me.Text = lang_messages_ArtikelMehrfachAuswahl
    End Sub

    ''' <summary>
    ''' Routine zum Befüllen der artikelliste
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ListViewFuellen()
        Dim artikel As ListViewItem

        ' Existing columns are removed first, so the view always ends up with exactly these four
        ' headers.
        ListViewArtikel.Columns.Clear()
        ListViewArtikel.Columns.Add(lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung, 300, HorizontalAlignment.Left)
        ListViewArtikel.Columns.Add(lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer, 135, HorizontalAlignment.Right)
        ListViewArtikel.Columns.Add(lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer, 155, HorizontalAlignment.Right)
        ListViewArtikel.Columns.Add(lang_artikelMehrfachauswahlForm_label_name_ean, 135, HorizontalAlignment.Right)

        For i1 = 0 To al.Count - 1
            artikel = ListViewArtikel.Items.Add(al(i1).Bezeichnung)
            artikel.SubItems.Add(al(i1).BELSAROArtikelnummer)
            artikel.SubItems.Add(al(i1).Lieferantenartikelnummer)
            artikel.SubItems.Add(al(i1).EAN)
            ' The row's Tag holds the Artikel itself, so Next can get it back from the focused row
            ' without looking up an index.
            artikel.Tag = al(i1)
        Next

    End Sub

    Private Sub Button_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_next.Click
        Try
            ' If no row has focus, FocusedItem is Nothing and reading Tag throws, so the Catch
            ' shows the message and the form stays open.
            _ausgewaehlterArtikel = CType(ListViewArtikel.FocusedItem.Tag, Artikel)
            _artikelAusgewaehlt = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            _artikelAusgewaehlt = False
        End Try

    End Sub

    Public ReadOnly Property AusgewaehlterArtikel() As Artikel
        Get

            ' Stays Nothing unless Next succeeded, so callers should check ArtikelAusgewaehlt
            ' first.
            Return _ausgewaehlterArtikel

        End Get
    End Property

    Public ReadOnly Property ArtikelAusgewaehlt() As Boolean
        Get
            Return _artikelAusgewaehlt
        End Get
    End Property

    ''' <summary>
    ''' The form position and the screen point of the mouse press, both recorded on MouseDown by
    ''' either tool strip.
    ''' </summary>
    Protected StartLocation As Point
    Protected StartDragLocation As Point

    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button.Equals(System.Windows.Forms.MouseButtons.Left) Then
            Me.StartLocation = Me.Location
            Me.StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button.Equals(System.Windows.Forms.MouseButtons.Left) Then
            Dim currentPosition As Point = New Point(e.X, e.Y)
            currentPosition = Me.PointToScreen(currentPosition)
            ' The window moves by the mouse's offset since the press: a form at (100,50) pressed
            ' at screen (300,60) and dragged to (320,75) moves to (120,65).
            Me.Location = New Point(Me.StartLocation.X + currentPosition.X - Me.StartDragLocation.X, Me.StartLocation.Y + currentPosition.Y - Me.StartDragLocation.Y)
        End If
    End Sub

    ''' <summary>
    ''' Same drag start as ToolStrip1, so a drag works from either strip.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        If e.Button.Equals(System.Windows.Forms.MouseButtons.Left) Then
            Me.StartLocation = Me.Location
            Me.StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button.Equals(System.Windows.Forms.MouseButtons.Left) Then
            Dim currentPosition As Point = New Point(e.X, e.Y)
            currentPosition = Me.PointToScreen(currentPosition)
            Me.Location = New Point(Me.StartLocation.X + currentPosition.X - Me.StartDragLocation.X, Me.StartLocation.Y + currentPosition.Y - Me.StartDragLocation.Y)
        End If
    End Sub
End Class
