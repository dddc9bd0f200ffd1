''' <summary>
''' Collects a whole-number percentage in a small dialog. Keystrokes are filtered to digits, Enter
''' or the button closes the dialog, and the caller reads the parsed value through Prozentwert
''' afterwards.
''' </summary>
Public Class Prozenteingabeform

    Private _Prozentwert As Integer

    Private Sub TextBox1_KeyPress(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyPressEventArgs) _
Handles TextBox1.KeyPress
        Select Case Asc(e.KeyChar)
            ' Digits and backspace pass through unchanged. Any other key except Enter is
            ' suppressed, so typing cannot add a sign or a decimal point.
            Case 48 To 57, 8 'Zahlen
            Case 13 'Enter
                Call Abschluss()
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Abschluss()
    End Sub

    Private Sub Abschluss()
        Try
            'Ist die Eingabe eine Zahl?
            If IsNumeric(TextBox1.Text) Then
                _Prozentwert = CInt(TextBox1.Text)
            Else
                _Prozentwert = 0
            End If
        Catch
        Finally
            Me.Close()
        End Try
    End Sub

    Public ReadOnly Property Prozentwert() As Integer
        Get
            Return _Prozentwert
        End Get
    End Property

End Class
