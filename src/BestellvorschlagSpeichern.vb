''' <summary>
''' Asks the user for a name for an order proposal in a borderless dialog and keeps it for the
''' caller, who reads BestellvorschlagName after the form closes. Save and the Enter key both go
''' through save(), which stores a non-empty name and closes. Cancel stores an empty string. If the
''' window closes any other way, the field keeps its default of Nothing. The two tool strips act as
''' drag handles: MouseDown records the starting positions and MouseMove moves the form from them.
''' </summary>
Public Class BestellvorschlagSpeichern
    Private _name As String



    ''' <summary>
    ''' Sets the captions of the label and both buttons from the language string globals. It runs
    ''' once, when the form loads.
    ''' </summary>
    Private Sub spracheLaden()

        Me.Label1.Text = lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag
        Me.ButtonCancel.Text = lang_BestellvorschlagSpeichernForm_button_name_abbrechen
        Me.Button_Save.Text = lang_BestellvorschlagSpeichernForm_button_name_weiter

    End Sub

    Private Sub BestellvorschlagSpeichern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        spracheLaden()
    End Sub


    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Stores an empty string rather than Nothing, so a caller can tell a cancel apart from a
        ' name by checking the length.
        _name = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the entered name after Save, an empty string after Cancel, or Nothing if the form
    ''' closed any other way.
    ''' </summary>
    Public ReadOnly Property BestellvorschlagName() As String
        Get
            Return _name
        End Get
    End Property

    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        save()
    End Sub

    ''' <summary>
    ''' Both the Save button and the Enter key call this, so they apply the same check.
    ''' </summary>
    Private Sub save()
        'when a name was entered, save just the name to the variable and close
        If Me.TextBox_name.Text.Length > 0 Then
            ' Only the length is checked, so a name made of spaces alone is accepted as it stands.
            _name = Me.TextBox_name.Text
            Me.Close()
        Else
            MsgBox(lang_messages_ErstEinenNamenEingeben)
        End If
    End Sub

    ''' <summary>
    ''' KeyUp fires when Enter is released, which sends the user down the same path as the Save
    ''' button.
    ''' </summary>
    Private Sub TextBox_name_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_name.KeyUp
        If e.KeyCode = Keys.Enter Then
            save()
        End If
    End Sub


    ' allows the borderless window to be moved around
    Protected StartLocation, StartDragLocation As Point
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Records the form's position and the cursor's screen position at the press, as the
            ' fixed reference for every later move.
            StartLocation = Me.Location
            StartDragLocation = PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim pt As Point = New Point(e.X, e.Y)
            pt = PointToScreen(pt)
            ' The form moves by the cursor's offset since the press. For example, start (100,50),
            ' press at (300,60) and cursor now at (320,70) give (120,60).
            Me.Location = New Point(StartLocation.X + pt.X - StartDragLocation.X, StartLocation.Y + pt.Y - StartDragLocation.Y)
        End If
    End Sub

    ' allows the borderless window to be moved around
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        ' Duplicates the ToolStrip1 handlers and shares the same start fields, so either strip
        ' drags the window.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            StartLocation = Me.Location
            StartDragLocation = PointToScreen(New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim pt As Point = New Point(e.X, e.Y)
            pt = PointToScreen(pt)
            Me.Location = New Point(StartLocation.X + pt.X - StartDragLocation.X, StartLocation.Y + pt.Y - StartDragLocation.Y)
        End If
    End Sub
End Class
