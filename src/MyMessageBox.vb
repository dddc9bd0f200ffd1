''' <summary>
''' Shows the given text in a label and closes the form when the OK button is clicked.
''' </summary>
Public Class MyMessageBox
#Region "Konstruktor"
    Public Sub New(ByVal anzeigeText As String)
        InitializeComponent()
        Me.Label1.Text = anzeigeText
    End Sub
#End Region

#Region "Ereignisbehandlung"
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
#End Region
End Class
