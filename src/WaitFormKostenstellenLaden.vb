''' <summary>
''' Borderless wait window of the delivery address refresh. The worker fetches the delivery
''' addresses and quantity units into the account's settings folder; the window closes when it
''' completes or when Abbrechen is clicked.
''' </summary>
Public Class WaitFormKostenstellenLaden

    Private Sub BackgroundWorkerKostenstellenLaden_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerKostenstellenLaden.DoWork
        ' DeliveryAddress.xml and AmountUnitDescription.xml, read afterwards by
        ' KostenstellenAuflisten and MengeneinheitAuslesenLangbezeichnung.
        common.KostenstellenLaden()
        common.MengeneinheitenLaden()
    End Sub

    Private Sub BackgroundWorkerKostenstellenLaden_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerKostenstellenLaden.RunWorkerCompleted
        Me.BackgroundWorkerKostenstellenLaden.Dispose()
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Closes the window at once; a web service call already running is not interrupted.
        Me.BackgroundWorkerKostenstellenLaden.CancelAsync()
        Me.BackgroundWorkerKostenstellenLaden.Dispose()
        Me.Close()
    End Sub

    Private Sub WaitFormKostenstellenLaden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = lang_WaitForm_label_name_KstWerdenGeladen
        Me.ToolStripButton1.Text = lang_WaitForm_label_name_Abbrechen
        ' This must be set before starting, otherwise CancelAsync throws
        ' InvalidOperationException.
        Me.BackgroundWorkerKostenstellenLaden.WorkerSupportsCancellation = True
        Me.BackgroundWorkerKostenstellenLaden.RunWorkerAsync()
    End Sub
End Class
