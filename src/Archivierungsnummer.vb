''' <summary>
''' A dialog that asks for a seven-character entry that IsNumeric accepts. The caller reads weiter
''' and archivierungsnummer after it closes: weiter becomes True only on an accepted entry, and the
''' number stays empty otherwise.
''' </summary>
Public Class Archivierungsnummer

    Public weiter As Boolean = False
    Public archivierungsnummer As String = String.Empty

    Public Sub New()
        InitializeComponent()

        weiter = False
        archivierungsnummer = String.Empty
    End Sub

    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        weiter = False
        archivierungsnummer = String.Empty
        Me.Close()
    End Sub

    Private Sub ButtonWeiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWeiter.Click
        ' Length is checked first, so "12345" gets the length message even though it is numeric.
        If TextBoxArchivierungsnummer.TextLength = 7 Then
            If IsNumeric(TextBoxArchivierungsnummer.Text) Then
                weiter = True
                archivierungsnummer = TextBoxArchivierungsnummer.Text
                Me.Close()
            Else
                ' The form stays open on a rejected entry so the user can retry.
                LabelInfo.ForeColor = Color.Red
                LabelInfo.Text = "Nur Zahlen erlaubt! Bitte versuchen Sie es erneut."
            End If
        Else
            LabelInfo.ForeColor = Color.Red
            LabelInfo.Text = "Archivierungsnummer muss 7stellig sein! Bitte versuchen Sie es erneut."
        End If
    End Sub
End Class
