' Three click handlers each make a fresh client for the windowsill configuration web service and
' call one operation on it. Each writes the string the service returns into a text box: Button1
' fetches a configuration id, Button2 sends the text of TextBox2, and Button3 sends the text of
' TextBox4. Before the call, each handler can route the client through a proxy built from
' application settings, using either the system default proxy or a host, port and optional
' credentials. All three handlers repeat the same proxy block, so a change to it must be made in
' each of them.
Option Explicit On
Public Class FensterbankZuschnitt

    ''' <summary>
    ''' Puts the configuration id returned by the service into TextBox1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim WindowsillConfig As ws_belsaro24_Fensterbank.WindowsillConfigService
        WindowsillConfig = New ws_belsaro24_Fensterbank.WindowsillConfigService
        ' This Try covers only the proxy setup, and its empty Catch swallows every error. If any
        ' step fails before the Proxy assignment, the client keeps its own default proxy and the
        ' service call below still runs.
        Try

            If My.Settings.ProxyBetriebAn = True Then

                Dim proxyObject As System.Net.IWebProxy
                Dim defaultCredentials As System.Net.ICredentials

                ' With this setting on, the system default proxy is used as it stands, and the
                ' user, password and domain settings are never read.
                If My.Settings.ProxyStandardUebernehmen = True Then
                    proxyObject = System.Net.WebRequest.DefaultWebProxy()
                Else
                    ' If the address and port can't form a valid proxy URI, this constructor
                    ' throws and the outer Catch leaves the client without this proxy.
                    proxyObject = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim user As String
                        Dim password As String
                        Dim domain As String
                        user = My.Settings.ProxyBenutzer
                        Dim pc1 As passwordcrypt
                        Dim pw As String = String.Empty


                        ' A failed decryption leaves pw empty. The proxy credential is then still
                        ' built, with the user name and an empty password, instead of the proxy
                        ' being dropped.
                        Try
                            pc1 = New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                            pw = pc1.passwortentschluesseln(My.Settings.ProxyPasswort)


                        Catch ex As Exception
                            pw = String.Empty
                        End Try
                        password = pw
                        domain = My.Settings.ProxyDomaen

                        ' The domain is passed only when it is not empty. In Visual Basic a
                        ' Nothing string also compares equal to "", so an unset domain takes the
                        ' two-argument branch as well.
                        If domain <> "" Then
                            defaultCredentials = New System.Net.NetworkCredential(user, password, domain)
                        Else
                            defaultCredentials = New System.Net.NetworkCredential(user, password)
                        End If
                        proxyObject.Credentials = defaultCredentials
                    End If
                End If
                WindowsillConfig.Proxy = proxyObject
            End If
        Catch
        End Try

        ' The service call sits outside the Try, so network or service errors are not caught here
        ' and propagate out of the click handler.
        TextBox1.Text = WindowsillConfig.getConfigurationId()

    End Sub

    ''' <summary>
    ''' Sends the text of TextBox2 to the service and shows the response in TextBox3, after the same
    ''' proxy setup as Button1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim WindowsillConfig As ws_belsaro24_Fensterbank.WindowsillConfigService
        WindowsillConfig = New ws_belsaro24_Fensterbank.WindowsillConfigService
        Try

            If My.Settings.ProxyBetriebAn = True Then

                Dim proxyObject As System.Net.IWebProxy
                Dim defaultCredentials As System.Net.ICredentials

                If My.Settings.ProxyStandardUebernehmen = True Then
                    proxyObject = System.Net.WebRequest.DefaultWebProxy()
                Else
                    proxyObject = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim user As String
                        Dim password As String
                        Dim domain As String
                        user = My.Settings.ProxyBenutzer
                        Dim pc1 As passwordcrypt
                        Dim pw As String = String.Empty


                        Try
                            pc1 = New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                            pw = pc1.passwortentschluesseln(My.Settings.ProxyPasswort)


                        Catch ex As Exception
                            pw = String.Empty
                        End Try
                        password = pw
                        domain = My.Settings.ProxyDomaen

                        If domain <> "" Then
                            defaultCredentials = New System.Net.NetworkCredential(user, password, domain)
                        Else
                            defaultCredentials = New System.Net.NetworkCredential(user, password)
                        End If
                        proxyObject.Credentials = defaultCredentials
                    End If
                End If
                WindowsillConfig.Proxy = proxyObject
            End If
        Catch
        End Try

        ' The text box contents are passed unchanged, with no check for empty input, so an empty
        ' TextBox2 sends an empty string to the service.
        TextBox3.Text = WindowsillConfig.getWindowsillRequest(TextBox2.Text)

    End Sub

    ''' <summary>
    ''' Sends the text of TextBox4 to the service and shows the returned configuration in TextBox5,
    ''' after the same proxy setup as the other handlers.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim WindowsillConfig As ws_belsaro24_Fensterbank.WindowsillConfigService
        WindowsillConfig = New ws_belsaro24_Fensterbank.WindowsillConfigService
        Try

            If My.Settings.ProxyBetriebAn = True Then

                Dim proxyObject As System.Net.IWebProxy
                Dim defaultCredentials As System.Net.ICredentials

                If My.Settings.ProxyStandardUebernehmen = True Then
                    proxyObject = System.Net.WebRequest.DefaultWebProxy()
                Else
                    proxyObject = New System.Net.WebProxy(My.Settings.Proxyadresse, My.Settings.ProxyPort)

                    If My.Settings.ProxyBenutzerdatenAn = True Then
                        Dim user As String
                        Dim password As String
                        Dim domain As String
                        user = My.Settings.ProxyBenutzer
                        Dim pc1 As passwordcrypt
                        Dim pw As String = String.Empty


                        Try
                            pc1 = New passwordcrypt("CRYPT_KEY_PLACEHOLDER")
                            pw = pc1.passwortentschluesseln(My.Settings.ProxyPasswort)


                        Catch ex As Exception
                            pw = String.Empty
                        End Try
                        password = pw
                        domain = My.Settings.ProxyDomaen

                        If domain <> "" Then
                            defaultCredentials = New System.Net.NetworkCredential(user, password, domain)
                        Else
                            defaultCredentials = New System.Net.NetworkCredential(user, password)
                        End If
                        proxyObject.Credentials = defaultCredentials
                    End If
                End If
                WindowsillConfig.Proxy = proxyObject
            End If
        Catch
        End Try

        ' As in the other handlers, service errors raised by this call are not caught by the Try
        ' above.
        TextBox5.Text = WindowsillConfig.getConfiguration(TextBox4.Text)

    End Sub
End Class
