''' <summary>
''' Shows the picture of one article, found by its article number, in an embedded browser, and lets
''' the user print it, mail the article data or open its shop page. The constructor stores the
''' number and description, and the Load handler uses them to build a country-specific image URL.
''' PrintPage rebuilds the same URLs to put a barcode, the description and the picture on one page.
''' The country code in LaenderModul.LaenderKennzeichen selects the URL and the visible buttons.
''' Both tool strips can be dragged to move the borderless window, using two shared position fields.
''' </summary>
Public Class ArtikelbildAnzeigen
    ''' <summary>
    ''' Article number as passed in; it is used unescaped in every URL, in the barcode and in the
    ''' mail text.
    ''' </summary>
    Dim _Artikelnummer As String = String.Empty
    Dim _Bezeichnung As String = String.Empty
    ''' <summary>
    ''' InitializeComponent runs before the fields are set, but nothing reads them until Load, so
    ''' the order is harmless.
    ''' </summary>
    Sub New(ByVal Artikelnummer As String, ByVal Artikelbezeichnung As String)
        MyBase.New()
        Me.InitializeComponent()
        Me._Artikelnummer = Artikelnummer
        Me._Bezeichnung = Artikelbezeichnung
    End Sub

    Private Sub ArtikelbildAnzeigen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelArtikelbezeichung.Text = _Bezeichnung
        ' Button visibility and captions are set before any network check, so the toolbar is ready
        ' even if the image check is slow or fails.
        Call formEinstellungen()
        Call spracheladen()
        ' Every branch checks that the image URL is reachable before pointing the browser at it,
        ' so a missing picture leaves the browser empty instead of showing an error page. A
        ' country code matching no Case loads nothing. These URL rules are repeated in PrintPage
        ' and must be changed in both places.
        Select Case LaenderModul.LaenderKennzeichen

            Case "Deutschland"
                If Common.IsURLAvail(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg")
                Else
                    ' This is the last statement of the handler, so leaving early only skips the
                    ' empty tail; the browser simply keeps no URL.
                    Exit Sub
                End If
            Case "DeutschlandThemenShopMontage"
                If Common.IsURLAvail(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg")
                Else
                    Exit Sub
                End If
            Case "DeutschlandIntern"
                If Common.IsURLAvail(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg")
                Else
                    Exit Sub
                End If

            Case "BelgienSylevio"
                If Common.IsURLAvail("http://images.example/public/pics/belgien/sylevio/" & _Artikelnummer & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri("http://images.example/public/pics/belgien/sylevio/" & _Artikelnummer & ".jpg")
                Else
                    Exit Sub
                End If
            Case "Belgien"

                If Common.IsURLAvail("http://images.example/public/pics/belgien/beringen/" & _Artikelnummer & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri("http://images.example/public/pics/belgien/beringen/" & _Artikelnummer & ".jpg")
                Else
                    Exit Sub
                End If

            Case "Niederlande"

                If Common.IsURLAvail("http://images.example/public/pics/niederlande/" & _Artikelnummer & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri("http://images.example/public/pics/niederlande/" & _Artikelnummer & ".jpg")
                Else
                    Exit Sub
                End If
            ' Italian image names drop dots and slashes from the article number, so "12.345/6"
            ' becomes "123456.jpg". Unlike the other branches, there is no Else here, with the
            ' same result.
            Case "Italien"
                If Common.IsURLAvail("http://images.example/public/pics/italien/" & Replace(Replace(_Artikelnummer, ".", ""), "/", "") & ".jpg") = True Then
                    WebBrowserArtikelbild.Url = New Uri("http://images.example/public/pics/italien/" & Replace(Replace(_Artikelnummer, ".", ""), "/", "") & ".jpg")
                End If
        End Select

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' The dialog has to be bound to the document so that the printer the user chooses is
        ' applied to PrintDocument1 before Print raises PrintPage.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim graphic As Graphics = e.Graphics
        ' From here on all coordinates and font sizes are millimetres.
        ' Millimetres as world units, since Mono places text and pictures without PageUnit.
        graphic.PageUnit = GraphicsUnit.Point
        ' Scaling both axes by 72/25.4 (about 2.835 points per unit) makes one world unit equal
        ' one millimetre on paper.
        graphic.Transform = New Drawing2D.Matrix(72 / 25.4, 0, 0, 72 / 25.4, 0, 0)
        ' Because the font unit is World, these sizes are 10 mm and 4 mm high under the transform
        ' above.
        Dim font As Font = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.World)
        Dim Font2 As Font = New Font("Arial", 4, FontStyle.Regular, GraphicsUnit.World)
        ' LineLimit makes DrawString show only whole lines inside the rectangle, so a long
        ' description is cut off at the last line that fits its 35 mm height.
        Dim Stringformat As New StringFormat(StringFormatFlags.LineLimit)
        ' Description box: 15 mm from the left and top, 155 mm wide. It ends at 50 mm, which
        ' leaves 5 mm above the picture drawn at 55 mm.
        Dim RectangleF As New RectangleF(15, 15, 155, 35)

        Dim BarCode = New code128()
        Dim Bitmap As Bitmap = BarCode.getbarcode128(_Artikelnummer)
        ' Pixel sizes are converted to millimetres assuming 96 pixels per inch, for example 200 px
        ' wide gives 200 × 25.4 / 96 ≈ 52.9 mm. The barcode sits at 165 mm, to the right of the
        ' description box.
        graphic.DrawImage(Bitmap, 165, 17, Bitmap.Width * 25.4F / 96, Bitmap.Height * 25.4F / 96)
        graphic.DrawString(_Artikelnummer, Font2, Brushes.Black, 165, 25)
        graphic.DrawString(_Bezeichnung, font, Brushes.Black, RectangleF, Stringformat)

        ' Uses the same URL rules as the Load handler. The bitmap is fetched again through Common
        ' rather than taken from the browser. HasMorePages is never set, so printing always stops
        ' after this one page.
        Select Case LaenderModul.LaenderKennzeichen

            Case "Deutschland"
                If Common.IsURLAvail(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If
            Case "DeutschlandThemenShopMontage"
                If Common.IsURLAvail(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If
            Case "DeutschlandIntern"
                If Common.IsURLAvail(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder(My.Settings.belsaro24rooturl & "/vbhpictures/PIC/PIC" & _Artikelnummer & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If
            Case "BelgienSylevio"
                If Common.IsURLAvail("http://images.example/public/pics/belgien/sylevio/" & _Artikelnummer & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder("http://images.example/public/pics/belgien/sylevio/" & _Artikelnummer & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If
            Case "Belgien"

                If Common.IsURLAvail("http://images.example/public/pics/belgien/beringen/" & _Artikelnummer & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder("http://images.example/public/pics/belgien/beringen/" & _Artikelnummer & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If

            Case "Niederlande"
                If Common.IsURLAvail("http://images.example/public/pics/niederlande/" & _Artikelnummer & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder("http://images.example/public/pics/niederlande/" & _Artikelnummer & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If
            Case "Italien"
                If Common.IsURLAvail("http://images.example/public/pics/italien/" & Replace(Replace(_Artikelnummer, ".", ""), "/", "") & ".jpg") = True Then
                    Dim ImagePic As Bitmap = Common.belsaro24artikelbilder("http://images.example/public/pics/italien/" & Replace(Replace(_Artikelnummer, ".", ""), "/", "") & ".jpg")
                    graphic.DrawImage(ImagePic, 15, 55, ImagePic.Width * 25.4F / 96, ImagePic.Height * 25.4F / 96)
                End If
        End Select

    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Process.Start passes the mailto URI to the system's default mail handler, with the
        ' article number and description in the body.
        Process.Start("mailto://?subject=Artikelauskunft&body=Artikelnummer: " & _Artikelnummer & " -  Artikelbeschreibung: " & _Bezeichnung)
    End Sub
    Private Sub ToolStripButtonMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonMore.Click
        ' Opens the shop's product page in the default browser, with the article number passed as
        ' the artn query value.
        Process.Start(My.Settings.belsaro24rooturl & "/vbhshop/opencms/belsaro/MASTER/online_shop/productdescription.html?artn=" & _Artikelnummer)
    End Sub
    ''' <summary>
    ''' Belgium, BelgienSylevio and Italy hide the shop and mail buttons. Every other country only sets
    ''' the shop button visible, and the mail button keeps its designer setting.
    ''' </summary>
    Private Sub formEinstellungen()
        Select Case LaenderModul.LaenderKennzeichen
            Case "Belgien"
                ToolStripButtonMore.Visible = False
                ToolStripButton3.Visible = False

            Case "BelgienSylevio"
                ToolStripButtonMore.Visible = False
                ToolStripButton3.Visible = False
            Case "Italien"
                ToolStripButtonMore.Visible = False
                ToolStripButton3.Visible = False

            Case Else
                ToolStripButtonMore.Visible = True
        End Select
    End Sub
    Private Sub spracheladen()
        ' Only the print button gets a translated caption; the other buttons keep their designer
        ' text.
        ToolStripButton2.Text = languageModule.lang_artikelbildanzeigen_drucken
    End Sub

    ''' <summary>
    ''' Drag state shared by the MouseDown and MouseMove handlers of both tool strips: the form
    ''' position and the screen point where the left button went down.
    ''' </summary>
    Protected StartLocation As Point
    Protected StartDragLocation As Point

    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.StartLocation = Me.Location
            ' The press point is stored in screen coordinates because client coordinates shift as
            ' soon as the form itself moves.
            Me.StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim moveto As Point
            moveto = New Point(e.X, e.Y)
            moveto = Me.PointToScreen(moveto)
            ' The new position is the start position plus the cursor's screen offset since the
            ' press. For example, with the form at (100,100), a press at (150,110) and the cursor
            ' now at (170,130), the form moves to (120,120).
            Me.Location = New Point(Me.StartLocation.X + moveto.X - Me.StartDragLocation.X, _
                                Me.StartLocation.Y + moveto.Y - Me.StartDragLocation.Y)
        End If
    End Sub

    ''' <summary>
    ''' This handler and the next repeat the ToolStrip1 drag logic, so the window can be moved by
    ''' either strip.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        If e.Button = MouseButtons.Left Then
            Me.StartLocation = Me.Location
            Me.StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim moveto As Point
            moveto = New Point(e.X, e.Y)
            moveto = Me.PointToScreen(moveto)
            Me.Location = New Point(Me.StartLocation.X + moveto.X - Me.StartDragLocation.X, _
                                Me.StartLocation.Y + moveto.Y - Me.StartDragLocation.Y)
        End If
    End Sub
End Class
