''' <summary>
''' Closes the form from its close button only after the user confirms OK in a warning message box.
''' </summary>
Public Class EigeneSortimenteErstellen

    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        If MsgBox("Nicht gespeicherte Artikel gehen verloren!", vbOKCancel, "Abbruch") = MsgBoxResult.Ok Then
            Me.Close()
        End If
    End Sub
End Class
