''' <summary>
''' Shows a waiting dialog while scanner data is processed. Load starts a background worker, whose
''' DoWork marshals back to the UI thread to show BHT300Artikelanzeige modally over this form and
''' take its article list. When the worker completes, any error is shown and the form closes, and
''' the caller then reads Artikelliste.
''' </summary>
Public Class ScannerArtikeldatenWerdenVerarbeitet
    Private datenfromBHT As String = String.Empty
    Private artlist As List(Of Artikel)
    Private _DatenXMLPfad As String = String.Empty

    Public Sub New(ByVal DatenVomScanner As String, ByVal DatenXMLPfad As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        _DatenXMLPfad = DatenXMLPfad
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        datenfromBHT = DatenVomScanner
        ' Starts as an empty list, so Artikelliste is not Nothing if the form closes before the
        ' inner dialog supplies its list.
        artlist = New List(Of Artikel)
    End Sub

    Private Sub SpracheLaden()
        Label1.Text = lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet
        Button_Cancel.Text = lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen
    End Sub

    Private Sub ScannerArtikeldatenWerdenVerarbeitet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call SpracheLaden()
        ' Cancellation must be enabled before the worker starts. Without it, CancelAsync in the
        ' cancel button throws InvalidOperationException.
        BackgroundWorkerScannerdaten.WorkerSupportsCancellation = True
        BackgroundWorkerScannerdaten.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorkerScannerdaten_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerScannerdaten.DoWork
        ' This dialog is shown modally on the UI thread. Its list is read only after it
        ' closes.
        Me.Invoke(New MethodInvoker(Sub()
                                        Dim BHT300 As New BHT300Artikelanzeige(datenfromBHT, _DatenXMLPfad)
                                        BHT300.ShowDialog(Me)
                                        ' The field is assigned inside Invoke, so it is written on
                                        ' the UI thread and not on the worker thread.
                                        artlist = BHT300.Artikelliste
                                    End Sub))
    End Sub

    Private Sub BackgroundWorkerScannerdaten_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerScannerdaten.RunWorkerCompleted
        ' RunWorkerCompleted is raised on the UI thread, so showing the error and closing the form
        ' need no Invoke.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
        End If
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' The button acts only while the worker runs. CancelAsync merely requests cancellation,
        ' and Close then shuts this form.
        If BackgroundWorkerScannerdaten.IsBusy Then
            BackgroundWorkerScannerdaten.CancelAsync()
            Me.Close()
        End If
    End Sub

    Public ReadOnly Property Artikelliste() As List(Of Artikel)
        Get
            Return artlist
        End Get
    End Property
End Class
