''' <summary>
''' Shows a web page for a URL passed to the constructor, loading it into the browser control only
''' when common.IsURLAvail returns True for it.
''' </summary>
Public Class artikelbildAnzeige

    Private _url As String

    Sub New(ByVal url As String)
        Me.InitializeComponent()
        Me._url = url
    End Sub

    Private Sub artikelbildAnzeige_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If common.IsURLAvail(Me._url) = True Then
            Me.WebBrowser1.Url = New Uri(Me._url)
        End If
    End Sub

End Class
