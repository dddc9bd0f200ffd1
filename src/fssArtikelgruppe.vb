''' <summary>
''' When PictureBoxGruppenbild is clicked, passes the stored gruppenId to
''' Startform.frmFindenStattSuchen.fssUntergruppenLaden. gruppenId is Nothing until it is assigned,
''' so it must be set before the click.
''' </summary>
Public Class fssArtikelgruppe

    Private Sub PictureBoxGruppenbild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGruppenbild.Click
        Startform.frmFindenStattSuchen.fssUntergruppenLaden(_gruppenId)
    End Sub

    Private _gruppenId As String

    Public Property gruppenId() As String
        Get
            Return _gruppenId
        End Get
        Set(ByVal value As String)
            _gruppenId = value
        End Set
    End Property
End Class
