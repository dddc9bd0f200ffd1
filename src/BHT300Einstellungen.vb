' A settings form for a serial-port scanner: on load it applies the localized captions, fills the
' list with the machine's serial port names and restores the saved port and both checkbox states
' from My.Settings. The save button writes these three values back into My.Settings and closes the
' form.
Imports System.IO.Ports

Public Class BHT300Einstellungen

    ''Comports anzeigen'''
    Private Sub comportAuflistung()
        ' Clearing first keeps repeated calls from adding the ports twice.
        ListBoxComPort.Items.Clear()
        ' Only ports present right now are returned, so an empty array leaves the list empty.
        Dim comports As String() = IO.Ports.SerialPort.GetPortNames()
        Dim i As Integer
        For i = 0 To comports.Length - 1
            ListBoxComPort.Items.Add(comports(i))
        Next
    End Sub

#Region "Sprachmodul"

    Private Sub spracheLaden()
        Me.Text = lang_bht300einstellungenForm_label_name_name
        GroupBox1.Text = lang_bht300einstellungenForm_label_name_comportWaehlen
        GroupBox2.Text = lang_bht300einstellungenForm_label_name_weitereEinstellungen
        CheckBoxScannersystemAnAus.Text = lang_bht300einstellungenForm_label_name_scannersystemAnAus
        CheckBoxVpeScan.Text = lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren
        Button_Save.Text = lang_bht300einstellungenForm_button_name_speichern
    End Sub

#End Region

    Private Sub BHT300Einstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            spracheLaden()
            comportAuflistung()

            ' Setting Text selects the item whose text matches the saved port name.
            ListBoxComPort.Text = My.Settings.ComPortName

            CheckBoxVpeScan.Checked = My.Settings.vpeScan

            CheckBoxScannersystemAnAus.Checked = My.Settings.ScannersystemAnAus

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        Try
            If CheckBoxVpeScan.Checked = True Then
                My.Settings.Item("vpeScan") = True
            Else
                My.Settings.Item("vpeScan") = False
            End If

            ' The port is stored by name, which is how the load handler reselects it.
            My.Settings.Item("ComPortName") = ListBoxComPort.Text

            If CheckBoxScannersystemAnAus.Checked = True Then
                My.Settings.Item("ScannersystemAnAus") = True
            Else
                My.Settings.Item("ScannersystemAnAus") = False
            End If

            ' On an exception the form stays open and only the message is shown.
            Me.Close()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
