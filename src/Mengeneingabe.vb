Public Class Mengeneingabe


    Dim _VPE As Double
    Dim _MngEh As String
    Dim _Menge As Double
    Dim _Positionstext As String
    Dim _auftragsart As String

#Region "Verschieben des Fensters im Code"
    Protected StartLocation As Point
    Protected StartDragLocation As Point
#End Region

    Sub New(ByVal VPE As String, ByVal MngEh As String, ByVal auftragsart As String)
        ' Dieser Aufruf ist für den Designer erforderlich.            
        InitializeComponent()
        If IsNumeric(VPE) Then
            ' Val reads only a period as decimal separator, so the comma is swapped first; "2,5"
            ' becomes 2.5.
            _VPE = Val(Replace(VPE, ",", "."))
        Else
            ' A non-numeric packaging unit falls back to 1, so plus and minus step by one.
            _VPE = 1
        End If
        _MngEh = MngEh
        _auftragsart = auftragsart
    End Sub

    Private Sub SpracheEinstellen()
        Label1.Text = lang_MengeneingabeForm_label_name_Verpackungseinheit
        Label2.Text = lang_MengeneingabeForm_label_name_Bestellmenge
        ButtonOk.Text = lang_MengeneingabeForm_label_button_ok
        ButtonAbbrechen.Text = lang_MengeneingabeForm_label_button_abbrechen
    End Sub

    Private Sub Mengeneingabe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SpracheEinstellen()
        ' The Belgian variants show only the unit, without the packaging quantity.
        Select Case LaenderModul.LaenderKennzeichen
            Case "BelgienSylevio"
                LabelVPEundMNGE.Text = _MngEh
            Case "Belgien"
                LabelVPEundMNGE.Text = _MngEh
            Case Else
                LabelVPEundMNGE.Text = _VPE & " " & _MngEh
        End Select


        If IsNumeric(_VPE) Then
            ' _VPE is turned back into text in the current culture, so the comma swap is needed
            ' again; the quantity starts at one packaging unit.
            _Menge = Val(Replace(_VPE, ",", "."))
        Else
            _Menge = 1
            _VPE = 1
        End If
        TextBoxMenge.Text = _Menge
        TextBoxMenge.Focus()
        TextBoxMenge.SelectAll()

        ' Only the exact lower-case "fertigung" picks the production setting; every other order
        ' kind uses the stock setting.
        If _auftragsart = "fertigung" Then
            CheckBoxPositionstext.Checked = My.Settings.FertigungsauftragPositionstextAn
        Else
            CheckBoxPositionstext.Checked = My.Settings.LagerauftragPositionstextAn
        End If

        ' Set here because CheckedChanged does not fire when the setting leaves the box unchecked.
        Label3.Visible = CheckBoxPositionstext.Checked
        TextBox1.Visible = CheckBoxPositionstext.Checked
    End Sub

    Private Sub TextBoxMenge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxMenge.KeyPress
        Select Case Asc(e.KeyChar)
            Case 48 To 57 ' Zahl 0 bis 9
            ' Only the comma is accepted as decimal separator; a period is blocked.
            Case 8, 44 ' BACKSPACE, Komma
            Case 13 ' Enter 
                ' Enter ends like OK and copies the note into Positionstext. Text that is
                ' not numeric, such as empty, yields 0, the same as cancelling.
                If IsNumeric(TextBoxMenge.Text) Then
                    _Menge = Val(Replace(TextBoxMenge.Text, ",", "."))
                Else
                    _Menge = 0
                End If
                _Positionstext = TextBox1.Text
                Me.Close()
            Case Else 'nur Zahlnwerte, BACKSPACE, Komma und Enter akzeptieren
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Zero means cancelled or not numeric.
    ''' </summary>
    Public ReadOnly Property Menge() As Double
        Get
            Return _Menge
        End Get
    End Property

    Public Property Positionstext() As String
        Get
            Return _Positionstext
        End Get
        Set(ByVal value As String)
            _Positionstext = value
        End Set
    End Property

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        If IsNumeric(TextBoxMenge.Text) Then
            _Menge = Val(Replace(TextBoxMenge.Text, ",", "."))
            _Positionstext = TextBox1.Text
        Else
            _Menge = 0
            _Positionstext = TextBox1.Text
        End If
        Me.Close()
    End Sub

    Private Sub ButtonAbbrechen_Click(sender As Object, e As EventArgs) Handles ButtonAbbrechen.Click
        ' Positionstext keeps its previous value.
        _Menge = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form has no control box, so this button closes it as a cancel.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        _Menge = 0
        Me.Close()
    End Sub

    Private Sub Labelplus_Click(sender As System.Object, e As System.EventArgs) Handles Labelplus.Click
        ' Steps from the typed quantity when numeric, else from the last stored _Menge; with VPE 2.5, 5 becomes 7.5.
        If IsNumeric(TextBoxMenge.Text) Then _Menge = Val(Replace(TextBoxMenge.Text, ",", "."))
        _Menge += _VPE
        TextBoxMenge.Text = _Menge
    End Sub

    Private Sub Labelminus_Click(sender As System.Object, e As System.EventArgs) Handles Labelminus.Click
        ' There is no lower limit, so the quantity can turn negative.
        If IsNumeric(TextBoxMenge.Text) Then _Menge = Val(Replace(TextBoxMenge.Text, ",", "."))
        _Menge -= _VPE
        TextBoxMenge.Text = _Menge
    End Sub

    ''' <summary>
    ''' The form has no border, so both toolstrips serve as drag handles.
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        ' Die Position des Mauszeigers und der Position des Formulars speichern
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        ' wenn die linke Maustaste gedrückt wird, dann Form verschieben
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Example: form at (100,100), pressed at screen (150,110), mouse now at (170,130)
            ' moves the form to (120,120).
            Dim current As Point = New Point(e.X, e.Y)
            ' zum Ergebnis soll die Eingabe eines absoluten Wertes benötigt werden
            current = Me.PointToScreen(current)
            ' dann die Verschiebungsdifferenz einfach auf die Position anrechnen
            Me.Location = New Point(Me.StartLocation.X + current.X - Me.StartDragLocation.X, Me.StartLocation.Y + current.Y - Me.StartDragLocation.Y)
        End If
    End Sub

    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        ' Die Position des Mauszeigers und der Position des Formulars speichern
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        ' wenn die linke Maustaste gedrückt wird, dann Form verschieben
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim current As Point = New Point(e.X, e.Y)
            ' zum Ergebnis soll die Eingabe eines absoluten Wertes benötigt werden
            current = Me.PointToScreen(current)
            ' dann die Verschiebungsdifferenz einfach auf die Position anrechnen
            Me.Location = New Point(Me.StartLocation.X + current.X - Me.StartDragLocation.X, Me.StartLocation.Y + current.Y - Me.StartDragLocation.Y)
        End If
    End Sub

    Private Sub CheckBoxPositionstext_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxPositionstext.CheckedChanged

        Label3.Visible = CheckBoxPositionstext.Checked
        TextBox1.Visible = CheckBoxPositionstext.Checked

    End Sub

End Class
