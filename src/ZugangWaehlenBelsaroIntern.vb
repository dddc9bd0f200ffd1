Imports System.Security
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Xml.Linq

''' <summary>
''' Login dialog that checks a customer number and password against a user-management web service.
''' Either the Weiter button or Enter in the customer number field calls ZugangEinstellen. That
''' method optionally sets up a proxy from the settings, sends an XML login request and reads the
''' status and customer attributes of the reply. On success it fills the public fields, starts
''' Startform's background worker and closes the form. The close button empties those fields
''' instead. Both toolstrips let the borderless window be dragged, sharing the start positions that
''' MouseDown records and MouseMove reads.
''' </summary>
Public Class ZugangWaehlenBelsaroIntern
    Public _username As String
    Public _userpass As String
    Public _Kundennummer As String
    Public _Name As String

    ''' <summary>
    ''' Role prefix placed in front of the typed customer number to form the web user name, e.g.
    ''' customer 12345 becomes "0012345".
    ''' </summary>
    Private Rolle As String = "00"

#Region "private Member fuer Draggen der Form"

    Protected StartLocation As Point
    Protected StartDragLocation As Point

#End Region

    '***************************************************************
 
    'Load
    '***************************************************************

    Private Sub ZugangWaehlenBelsaroIntern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Prefills the password from the settings and empties the public fields, so a dialog
        ' closed without a successful login exposes only empty values.
        TextBoxPasswort.Text = My.Settings.RolleNullNullPasswort
        _username = String.Empty
        _userpass = String.Empty
        _Kundennummer = String.Empty
        _Name = String.Empty

    End Sub


    Private Sub ZugangEinstellen()
        Try
            'Kundennummer abfragen -Profil abfragen
            Dim svc As New ws_belsaro_lorvinix_com_user.UserManagementService()

            'network proxy zuweisen
            Try

                ' Proxy setup runs only when enabled in the settings. It uses either the system
                ' default proxy or an explicit address and port. Any error here is swallowed by
                ' the empty Catch, and the login then proceeds without a proxy.
                If My.Settings.ProxyBetriebAn = True Then
                    Dim myProxy As Net.IWebProxy
                    If My.Settings.ProxyStandardUebernehmen = True Then
                        myProxy = Net.WebRequest.DefaultWebProxy
                    Else
                        myProxy = New Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)
                        If My.Settings.ProxyBenutzerdatenAn = True Then
                            Dim pass As String = String.Empty
                            Try
                                ' A failure to decrypt the stored proxy password falls back to an
                                ' empty password rather than aborting the login.
                                Dim pcrypt As New passwordcrypt("PASSPHRASE_PLACEHOLDER")
                                pass = pcrypt.passwortentschluesseln(My.Settings.ProxyPasswort)
                            Catch ex As Exception
                                pass = String.Empty
                            End Try

                            ' The domain is passed only when the setting is non-empty; otherwise
                            ' the credential has user and password only.
                            If My.Settings.ProxyDomaen <> "" Then
                                myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, pass, My.Settings.ProxyDomaen)
                            Else
                                myProxy.Credentials = New System.Net.NetworkCredential(My.Settings.ProxyBenutzer, pass)
                            End If

                        End If
                    End If
                    svc.Proxy = myProxy
                End If
            Catch ex As Exception

            End Try

            ' Request shape: <root><HEAD company=".." countrycode="DE" webuser="00<number>"
            ' webuserPassword="<password>"/></root>, sent as a string.
            Dim Root As New XElement("root",
            New XElement("HEAD", New XAttribute("company", "BELSARO"),
            New XAttribute("countrycode", "DE"),
            New XAttribute("webuser", Rolle & TextBoxKundennummer.Text),
            New XAttribute("webuserPassword", TextBoxPasswort.Text)
            ))

            ' The reply string is parsed and its HEAD child taken. If HEAD is absent, the loop
            ' below fails on Nothing, and the outer Catch shows that message in the label.
            Dim HEADLogoncheck As XElement = XElement.Parse(svc.loginCheck(Root.ToString()), LoadOptions.None).Element("HEAD")

            Dim kundennummer As String = String.Empty
            Dim status As String = String.Empty

            ' Only the status and customer attributes are read; all others are ignored. The
            ' customer value is trimmed.
            For Each attribut As XAttribute In HEADLogoncheck.Attributes()
                Select Case attribut.Name
                    Case "status"
                        status = attribut.Value.ToString()
                    Case "customer"
                        kundennummer = Trim(attribut.Value.ToString())
                End Select
            Next

            ' Success needs status "OK" in any casing plus a non-empty customer. For example,
            ' status "ok" with customer " " fails, because trimming leaves an empty string.
            If status.ToUpper() = "OK" And kundennummer.Length > 0 Then

                ' The password is saved to the settings for later use. Note that _Kundennummer is
                ' taken from the text box, not from the customer value in the reply.
                My.Settings.belsaroInternPass = TextBoxPasswort.Text
                _username = Rolle & TextBoxKundennummer.Text
                _userpass = My.Settings.belsaroInternPass
                _Kundennummer = TextBoxKundennummer.Text
                _Name = ""
                ' RunWorkerAsync throws if that worker is already busy. The exception lands in the
                ' outer Catch, so the form then stays open with the message shown.
                Startform.BackgroundWorkerFertigungsartikeldaten.RunWorkerAsync()
                Me.Close()
            Else
                LabelHinweistext.Text = "Zugang prüfen!"
            End If
        Catch ex As Exception
            ' Any network, parse or worker error is shown as the hint text, and the form stays
            ' open for another attempt.
            LabelHinweistext.Text = ex.Message
        End Try
    End Sub

    Private Sub Button_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Weiter.Click
        ' Clears the previous hint so a stale message isn't left while the new attempt runs.
        LabelHinweistext.Text = ""
        ZugangEinstellen()
    End Sub


#Region "Verschieben des Forms"
    ''' <summary>
    ''' The form position and the cursor's screen position are stored here, and the MouseMove
    ''' handler offsets from them.
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Record the form location and the cursor 
            ' location at the start of the drag event.
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen( _
                  New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Example: the form is at (100,100) and the press happened at screen (150,110). Moving the
    ''' cursor to screen (170,130) puts the form at (120,120).
    ''' </summary>
    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim CursorLocationRelativeToForm As Point
            CursorLocationRelativeToForm = New Point(e.X, e.Y)

            ' Get the cursor location in screen coordinates.
            Dim CursorLocationInScreenCoordinates As Point
            CursorLocationInScreenCoordinates = Me. _
                  PointToScreen(CursorLocationRelativeToForm)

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

    ''' <summary>
    ''' Same drag logic as ToolStrip1, sharing the same start fields, so either strip can move the
    ''' window.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Record the form location and the cursor 
            ' location at the start of the drag event.
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen( _
                  New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' Get the cursor location in form coordinates.
            Dim CursorLocationRelativeToForm As Point
            CursorLocationRelativeToForm = New Point(e.X, e.Y)

            ' Get the cursor location in screen coordinates.
            Dim CursorLocationInScreenCoordinates As Point
            CursorLocationInScreenCoordinates = Me. _
                  PointToScreen(CursorLocationRelativeToForm)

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

    ''' <summary>
    ''' Empties the public fields before closing, so cancelling never passes on values.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        _username = String.Empty
        _userpass = String.Empty
        _Kundennummer = String.Empty
        _Name = String.Empty
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter on key release runs the same login path as the Weiter button.
    ''' </summary>
    Private Sub TextBoxKundennummer_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxKundennummer.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                LabelHinweistext.Text = ""
                ZugangEinstellen()
        End Select
    End Sub
End Class
