''' <summary>
''' Runs a shared loading routine from common on a BackgroundWorker while the form shows a localised
''' message and a cancel button. Load sets the texts, enables cancellation and starts the worker.
''' The form closes either when the work completes or when cancel is clicked, and it disposes the
''' worker in both cases.
''' </summary>
Public Class WaitFormBausaetzeLaden

    Private Sub BackgroundWorkerBausaetzeLaden_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerBausaetzeLaden.DoWork
        ' Refreshes the assortment and catalogue folders of the current account.
        common.sortimenteLadenvbh24(common.BELSAROKundennummer)
    End Sub

    Private Sub BackgroundWorkerBausaetzeLaden_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerBausaetzeLaden.RunWorkerCompleted
        Me.BackgroundWorkerBausaetzeLaden.Dispose()
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.BackgroundWorkerBausaetzeLaden.CancelAsync()
        Me.BackgroundWorkerBausaetzeLaden.Dispose()
        Me.Close()
    End Sub

    Private Sub waitformBausaetze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = lang_WaitSortimentLadenForm_label_name_Aktualisieren
        Me.ToolStripButton1.Text = lang_WaitSortimentLadenForm_label_name_Abbrechen
        ' This must be set before RunWorkerAsync, because CancelAsync throws when cancellation
        ' support is off.
        Me.BackgroundWorkerBausaetzeLaden.WorkerSupportsCancellation = True
        Me.BackgroundWorkerBausaetzeLaden.RunWorkerAsync()
    End Sub
End Class
