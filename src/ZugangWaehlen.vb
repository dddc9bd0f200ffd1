''' <summary>
''' Account chooser shown at start: lists the accounts stored in user.xml. After the dialog the
''' caller reads the public fields; an empty _username means it was left without a choice.
''' </summary>
Public Class ZugangWaehlen
    Public _username As String = String.Empty
    Public _userpass As String = String.Empty
    Public _Kundennummer As String = String.Empty
    Public _Name As String = String.Empty
    Public _companycode As String = String.Empty

#Region "private Member fuer Draggen der Form"

    Protected StartLocation As Point
    Protected StartDragLocation As Point

#End Region

    ''' <summary>
    ''' Number of accounts stored in user.xml; the caller shows the dialog only when there is one.
    ''' </summary>
    Public Function getAnzahlDerZugaenge() As Integer
        Return belsaro24ZugangsdatenLadenAlsListe().Count
    End Function

    Private Sub spracheLaden()
        ToolStripLabel1.Text = lang_ZugangWaehlenForm_label_name_Ueberschrift
        Label1.Text = lang_ZugangWaehlenForm_label_name_Name
        Button_Weiter.Text = lang_ZugangWaehlenForm_label_name_Weiter
    End Sub

    Private Sub ZugaengeEinlesen()
        ListViewZugaenge.Columns.Clear()
        ListViewZugaenge.Columns.Add(lang_ZugangWaehlenForm_Column_name_Name, 250, HorizontalAlignment.Left)
        ListViewZugaenge.Columns.Add(lang_ZugangWaehlenForm_Column_name_Kundennummer, 120, HorizontalAlignment.Left)
        ListViewZugaenge.Items.Clear()
        Dim ListViewItemBELSAROZugang As ListViewItem
        For Each zugang As belsaro24zugang In belsaro24ZugangsdatenLadenAlsListe()
            ListViewItemBELSAROZugang = ListViewZugaenge.Items.Add(zugang.Name)
            ListViewItemBELSAROZugang.SubItems.Add(zugang.CustomerId)
            ListViewItemBELSAROZugang.Tag = zugang
        Next
        ' The first account is preselected, so Weiter alone takes it.
        If ListViewZugaenge.Items.Count > 0 Then ListViewZugaenge.Items(0).Selected = True
    End Sub

    Private Sub ZugangWaehlen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call spracheLaden()
        ZugaengeEinlesen()
    End Sub

    Private Sub ZugangUebernehmen()
        If ListViewZugaenge.SelectedItems.Count > 0 Then
            Dim zugang As belsaro24zugang = CType(ListViewZugaenge.SelectedItems(0).Tag, belsaro24zugang)
            _username = zugang.Username
            _userpass = zugang.Userpass
            _Kundennummer = zugang.CustomerId
            _Name = zugang.Name
            _companycode = zugang.Companycode
            Me.Close()
        End If
    End Sub

    Private Sub Button_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Weiter.Click
        ZugangUebernehmen()
    End Sub

    Private Sub ListViewZugaenge_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewZugaenge.DoubleClick
        ZugangUebernehmen()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        _username = String.Empty
        _userpass = String.Empty
        _Kundennummer = String.Empty
        _Name = String.Empty
        _companycode = String.Empty
        Me.Close()
    End Sub

#Region "Verschieben des Forms"
    Private Sub ToolStrip_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown, ToolStrip2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Record the form location and the cursor 
            ' location at the start of the drag event.
            StartLocation = Me.Location
            StartDragLocation = CType(sender, Control).PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove, ToolStrip2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Get the cursor location in screen coordinates.
            Dim CursorLocationInScreenCoordinates As Point
            CursorLocationInScreenCoordinates = CType(sender, Control).PointToScreen(New Point(e.X, e.Y))

            ' Work out how much the cursor has moved since 
            ' the drag started, then move the form by the 
            ' same amount.
            Me.Location = New Point( _
                  StartLocation.X + CursorLocationInScreenCoordinates.X _
                      - StartDragLocation.X, _
                  StartLocation.Y + CursorLocationInScreenCoordinates.Y _
                      - StartDragLocation.Y)
        End If
    End Sub
#End Region
End Class
