' Reads order positions from a barcode scanner on a serial port by answering its AT-style command
' lines. The constructor picks a port, ComPortAktivieren opens it and starts the timers, and
' Timer1 then feeds each waiting character into myComPort_DataReceived. That handler replies with
' OK or CONNECT and collects marked positions in allbstpos. An ATH line ends a transfer and raises
' alldataready, after which AllePositionenAbrufen hands the collected text out once. The character
' stack, the record buffers and the flags are fields shared between the handler and the public
' members.
Imports System.IO.Ports

''' <summary>
''' Diese Klasse liest einen Barcodescanner an einem ComPort aus.
''' </summary>
''' <remarks></remarks>
Public Class BHT300Read

    ''' <summary>
    ''' Declared WithEvents so the DataReceived, PinChanged and ErrorReceived handlers attach to
    ''' whichever SerialPort ComPortAktivieren assigns. It stays Nothing when GetPortNames finds no
    ''' port, so members using it need a port created first.
    ''' </summary>
    Private WithEvents myComPort As SerialPort
    Delegate Sub TextBoxCallback(ByVal text As String)

    ''' <summary>
    ''' Holds the result of the port search in the constructor, which MitComPortVerbunden returns;
    ''' once Timer2 runs, it overwrites this every 2.5 s with the port's open state.
    ''' </summary>
    Private erfolgreichcomportgefunden As Boolean

    ''' <summary>
    ''' Collects the ordinary characters of the current line and is compared as a whole against the
    ''' AT commands when a carriage return arrives; only the branches that send a reply empty it.
    ''' </summary>
    Private datensatz As String

    ''' <summary>
    ''' Holds all marked order positions, each closed by CRLF; an AT line resets it,
    ''' AllePositionenAbrufen does not.
    ''' </summary>
    Private allbstpos As String = String.Empty

    ''' <summary>
    ''' True from a control character 2 until the end of that position; while it is set, ordinary
    ''' characters are copied into allbstpos.
    ''' </summary>
    Private bstposwrite As Boolean

    ''' <summary>
    ''' Set by an AT line, cleared by ATH, and reported by DatenuebertragungAktiv.
    ''' </summary>
    Private DatenuebertragungvomScanneristAktiv As Boolean

    ''' <summary>
    ''' Set by ATH and cleared by AllePositionenAbrufen, so each transfer is handed out once.
    ''' </summary>
    Private alldataready As Boolean

    ''' <summary>
    ''' Polls the port every 25 ms and calls the receive handler for waiting characters.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Every 2500 ms copies the port's open state into erfolgreichcomportgefunden.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    Private cal As ArrayList

    Private ci As Integer

    Private Zeichen As String = String.Empty
    Private vorzeichen As String = String.Empty
    ''' <summary>
    ''' Both hold the tail of st as taken at the last carriage return, not the tail of datensatz.
    ''' </summary>
    Private letztenZweiZeichen As String = String.Empty
    Private letztenZehnZeichen As String = String.Empty

    ''' <summary>
    ''' Counts positions closed by a carriage return since construction and is never reset.
    ''' </summary>
    Private bestellpositionszaehler As Integer = 0

    ''' <summary>
    ''' Scratch slots for popping st: z1 ends up as the oldest and the last filled slot as the
    ''' newest character.
    ''' </summary>
    Private z1 As String = String.Empty
    Private z2 As String = String.Empty
    Private z3 As String = String.Empty
    Private z4 As String = String.Empty
    Private z5 As String = String.Empty
    Private z6 As String = String.Empty
    Private z7 As String = String.Empty
    Private z8 As String = String.Empty
    Private z9 As String = String.Empty
    Private z10 As String = String.Empty

    ''' <summary>
    ''' Ends the scanner's lines and most replies.
    ''' </summary>
    Private EndOfCommanddreizehn As String = ChrW(13)
    ''' <summary>
    ''' Ends the replies to control characters 3, 4 and 5.
    ''' </summary>
    Private EndOfCommandsechs As String = ChrW(6)

    ''' <summary>
    ''' Hex turns "01" into "1", which converts back to the integer 1, so these five fields hold the
    ''' characters 1 to 5; the handler treats them as control characters and keeps them out of
    ''' datensatz.
    ''' </summary>
    Private scannercmdeins As String = ChrW(Hex("01"))
    Private scannercmdzwei As String = ChrW(Hex("02"))
    Private scannercmddrei As String = ChrW(Hex("03"))
    Private scannercmdvier As String = ChrW(Hex("04"))
    Private scannercmdfuenf As String = ChrW(Hex("05"))

    Private letztendreizeichen As String = String.Empty

    ''' <summary>
    ''' Every received character except the carriage return is pushed here, control characters
    ''' included. Only an ATH line clears it, so its top holds the most recent characters, across
    ''' line ends.
    ''' </summary>
    Private st As Stack

    ''' <summary>
    ''' Port names from GetPortNames, indexed by the Integer overload of ComPortAktivieren.
    ''' </summary>
    Private str() As String

    ''' <summary>
    ''' Built through the non-public constructor with SerialData.Chars, so Timer1 can pass arguments
    ''' whose EventType selects the Chars branch of the handler.
    ''' </summary>
    Private zeichenEmpfangen As SerialDataReceivedEventArgs = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Object() {SerialData.Chars}, Nothing)

    ''' <summary>
    ''' Stops both timers and returns True only once the port reports closed; if it is still open,
    ''' it returns False and the timers keep running.
    ''' </summary>
    Public Function ComPortVerbindungtrennen() As Boolean

        If myComPort.IsOpen = True Then myComPort.Close()
        If myComPort.IsOpen = True Then
            Return False
        Else
            Timer1.Stop()
            Timer2.Stop()
            Return True
        End If


    End Function

    ''' <summary>
    ''' Opens the port if needed and starts both timers only when it is open, then returns the open
    ''' state. Open throws for a missing or busy port instead of returning False.
    ''' </summary>
    Public Function ComPortVerbindungherstellen() As Boolean

        If myComPort.IsOpen = False Then myComPort.Open()
        If myComPort.IsOpen = True Then
            Timer1.Start()
            Timer2.Start()
        End If
        Return myComPort.IsOpen

    End Function

    ''' <summary>
    ''' Sets up the flags, the timers and the port list, then tries one port. It uses the last name
    ''' from GetPortNames while the saved setting equals "noname", otherwise the saved name. With no
    ''' port listed nothing is opened.
    ''' </summary>
    Public Sub New()

        st = New Stack

        bstposwrite = False

        alldataready = False

        erfolgreichcomportgefunden = False

        DatenuebertragungvomScanneristAktiv = False

        bestellpositionszaehler = 0

        ' ------------------------------------ Programmteil zum Einlesen vom Scanner --------------------------------------------
        Timer1 = New Timer
        Timer1.Interval = 25
        Timer2 = New Timer
        Timer2.Interval = 2500
        cal = New ArrayList
        ' Serial ports vom System holen
        str = System.IO.Ports.SerialPort.GetPortNames()

        ' Liste mit den vorhandenen Ports anzeigen wenn Ports vorhanden sind.
        If (str.Length = 0) Then
        Else
            ' With COM1 and COM3 listed, str.Length - 1 is 1, so COM3 is tried.
            If My.Settings.ComPortName = "noname" Then
                If erfolgreichcomportgefunden = False Then
                    erfolgreichcomportgefunden = ComPortAktivieren(str.Length - 1)

                End If
            Else
                If erfolgreichcomportgefunden = False Then
                    erfolgreichcomportgefunden = ComPortAktivieren(My.Settings.ComPortName)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates the port named at index ComPort in str, sets 115200 baud with 8 data bits, one stop
    ''' bit and no parity, and opens it through ComPortVerbindungherstellen, which also starts both
    ''' timers. An index outside str, or a port that stays closed (DiscardInBuffer then throws),
    ''' ends in the Catch and returns False.
    ''' </summary>
    Public Function ComPortAktivieren(ByVal ComPort As Integer) As Boolean

        Try

            myComPort = New SerialPort(str(ComPort))

            With myComPort
                .BaudRate = BaudRate.CBR_115200
                .DataBits = 8
                .StopBits = StopBits.One
                .Parity = Parity.None
                ' Code page 862 decides how ReadChar turns bytes into characters and how Send
                ' encodes replies.
                .Encoding = System.Text.Encoding.GetEncoding(862)

                ComPortVerbindungherstellen()

                ' Drops whatever arrived before the connection, so the first handled character
                ' starts a fresh line.
                .DiscardInBuffer()
                .DiscardOutBuffer()

                ' Remembering the name makes the next constructor call use this port instead of
                ' searching by index.
                My.Settings.ComPortName = myComPort.PortName

                Return True

            End With

        Catch
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Same settings for a named port, but it opens the port directly and starts only Timer1.
    ''' Polling therefore runs while Timer2 does not refresh MitComPortVerbunden; an unknown or busy
    ''' name returns False.
    ''' </summary>
    Public Function ComPortAktivieren(ByVal ComPort As String) As Boolean

        Try

            myComPort = New SerialPort()

            With myComPort

                .BaudRate = BaudRate.CBR_115200
                .DataBits = 8
                .StopBits = StopBits.One
                .Parity = Parity.None
                .Encoding = System.Text.Encoding.GetEncoding(862)
                .PortName = ComPort

                .Open()

                .DiscardInBuffer()
                .DiscardOutBuffer()

                My.Settings.ComPortName = myComPort.PortName

                Timer1.Start()

                Return True
            End With

        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Das DataReceived Event wird immer dann gefeuert, wenn die input Queque
    ''' + Einen Character bzw. mehrere Characters empfängt.
    ''' + Eine neue Zeile empfängt(vorsichtig nutzen jedoch denn das Event wird sehr oft gefeuert!)
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub myComPort_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles myComPort.DataReceived

        ' Evtl. ist es ausreichend nur diesen Eventtype zu verwenden da hier der Input-Stream ausgewertet wird.
        ' Weiterbin wird feststellbar sein ob die output-queue voll.

        Select Case e.EventType
            ' Reached from the port event and from Timer1. One character is read per call, so
            ' Timer1 loops until BytesToRead is zero.
            Case SerialData.Chars
                ' Eventtype ermitteln
                ' hier noch den Inhalt holen und checken
                Zeichen = ChrW(myComPort.ReadChar)

                ' A carriage return is never pushed; instead the tail of st is taken for the
                ' command checks below.
                If Zeichen = EndOfCommanddreizehn Then

                    ' With fewer than three characters stacked, the previous letztendreizeichen
                    ' stays unchanged.
                    If st.Count >= 3 Then


                        ' After "ATH" and a carriage return, the top of st is "H", so z3 = "H", z2
                        ' = "T" and z1 = "A". This gives "ATH", and pushing z1 to z3 back restores
                        ' st unchanged; letztenZweiZeichen becomes "TH".
                        z3 = st.Pop
                        z2 = st.Pop
                        z1 = st.Pop

                        letztendreizeichen = z1 & z2 & z3

                        st.Push(z1)
                        st.Push(z2)
                        st.Push(z3)

                        letztenZweiZeichen = Mid(letztendreizeichen, 2)
                    End If

                    ' Same snapshot for ten characters; with fewer, letztenZehnZeichen keeps its
                    ' previous value.
                    If st.Count >= 10 Then


                        z10 = st.Pop
                        z9 = st.Pop
                        z8 = st.Pop
                        z7 = st.Pop
                        z6 = st.Pop
                        z5 = st.Pop
                        z4 = st.Pop
                        z3 = st.Pop
                        z2 = st.Pop
                        z1 = st.Pop

                        letztenZehnZeichen = z1 & z2 & z3 & z4 & z5 & z6 & z7 & z8 & z9 & z10

                        st.Push(z1)
                        st.Push(z2)
                        st.Push(z3)
                        st.Push(z4)
                        st.Push(z5)
                        st.Push(z6)
                        st.Push(z7)
                        st.Push(z8)
                        st.Push(z9)
                        st.Push(z10)

                    End If
                Else
                    ' Control characters 1 to 5 are pushed as well, so they can appear in the
                    ' three- and ten-character tails.
                    st.Push(Zeichen)
                End If

                Select Case Zeichen

                    ' Das Endzeichen hier wird dann installiert, wenn alle Daten eingelesn sind.
                    Case EndOfCommanddreizehn

                        ' Exact matches need datensatz to hold only the command, since it is
                        ' emptied only by the reply branches.
                        Select Case datensatz

                            'Wird vorerst nicht weiter bearbeitet, da eine weitere Verarbeitung derzeit nicht erforderlich ist.
                            'Wieter geht es aber automatisch Daten seitens des Scanners zu erhalten
                            Case "AT"
                                ' AT starts a transfer and discards the positions of the previous
                                ' one.
                                Send("OK" + EndOfCommanddreizehn)
                                datensatz = String.Empty
                                allbstpos = String.Empty
                                DatenuebertragungvomScanneristAktiv = True

                            Case "ATE0L1&W"
                                ' Standard Scan
                                Send("OK" + EndOfCommanddreizehn)
                                datensatz = String.Empty

                            Case "ATE0L0&W"
                                ' Multi Scan
                                Send("OK" + EndOfCommanddreizehn)
                                datensatz = String.Empty

                            Case "ATE0L3&W"
                                ' Auswertung Datensatz
                                Send("OK" + EndOfCommanddreizehn)
                                datensatz = String.Empty

                            Case Else
                                ' A line not matched above but ending in &W, e.g. "ATX&W", with
                                ' stack tail "X&W", is acknowledged the same way.
                                Select Case letztenZweiZeichen
                                    Case "&W"
                                        Send("OK" + EndOfCommanddreizehn)
                                        datensatz = String.Empty
                                        letztenZweiZeichen = String.Empty
                                End Select

                                ' When the ten stacked characters before the carriage return equal
                                ' either fixed digit string, the scanner gets CONNECT, a carriage
                                ' return and a C.
                                Select Case letztenZehnZeichen
                                    Case "0715015749"
                                        Send("CONNECT" + EndOfCommanddreizehn + "C")
                                        datensatz = String.Empty

                                    Case "9715015749"
                                        Send("CONNECT" + EndOfCommanddreizehn + "C")
                                        datensatz = String.Empty

                                End Select

                        End Select
                        ' A carriage return closes the current position: a C is sent, the line
                        ' gets CRLF and the counter rises. Positions closed by characters 3 or 5
                        ' get the CRLF but are not counted.
                        If bstposwrite = True Then
                            Send("C")
                            allbstpos += vbCrLf
                            ' hier kann erkannt werden das eine Zeile erfasst ist.
                            bestellpositionszaehler += 1
                            bstposwrite = False
                        End If
                        ' ATH is taken from the stack tail, not from datensatz, so it is found
                        ' even when datensatz holds other characters. It ends the transfer, clears
                        ' st and raises alldataready.
                        Select Case letztendreizeichen
                            Case "ATH"
                                Send("OK" + EndOfCommanddreizehn)
                                ' Löschen des Puffers - gegebenfalls löschen
                                datensatz = String.Empty
                                letztendreizeichen = String.Empty
                                st.Clear()

                                alldataready = True
                                DatenuebertragungvomScanneristAktiv = False
                        End Select

                    'Debug zum Anzeigen ob Datensätze anliegen
                    Case scannercmdeins

                    Case scannercmdzwei

                        ' Character 2 starts recording a position into allbstpos.
                        bstposwrite = True

                    Case scannercmddrei

                        ' The replies to 3, 4 and 5 end with character 6 instead of a carriage
                        ' return.
                        Send("OK" + EndOfCommandsechs)

                        If bstposwrite = True Then
                            allbstpos += vbCrLf
                            bstposwrite = False
                        End If

                    Case scannercmdfuenf

                        Send("OK" + EndOfCommandsechs)

                        If bstposwrite = True Then
                            allbstpos += vbCrLf
                            bstposwrite = False
                        End If

                    Case scannercmdvier

                        Send("OK" + EndOfCommandsechs)

                    Case Else

                        ' Ordinary characters go into the current line and, while a position is
                        ' open, into allbstpos.
                        vorzeichen = Zeichen

                        datensatz += Zeichen

                        If bstposwrite = True Then
                            allbstpos += Zeichen
                        End If

                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Pin changes arrive here but have no effect.
    ''' </summary>
    Private Sub myComPort_PinChanged(ByVal sender As Object, ByVal e As SerialPinChangedEventArgs) Handles myComPort.PinChanged

        Select Case e.EventType
            Case SerialPinChange.CDChanged, SerialPinChange.Break, SerialPinChange.CtsChanged
        End Select

    End Sub

    ''' <summary>
    ''' Every error type, listed or not, ends in the same message box; the Select changes nothing.
    ''' </summary>
    Private Sub myComPort_ErrorReceived(ByVal sender As Object, ByVal e As SerialErrorReceivedEventArgs) Handles myComPort.ErrorReceived

        Select Case e.EventType
            Case SerialError.Frame, SerialError.Overrun, SerialError.RXOver, SerialError.RXParity, SerialError.TXFull


        End Select

        MsgBox("error")

    End Sub

    ''' <summary>
    ''' Diese Funktion liefert wenn vorhanden alle Positionen zurück
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AllePositionenAbrufen() As String
        ' Once ATH has set the flag, the first call returns the text and resets the flag. Later
        ' calls return the string "false" until the next ATH, while allbstpos is kept until the
        ' next AT line.
        If SindDatenZumAbrufenVorhanden = True Then
            alldataready = False
            Return allbstpos
        Else
            Return "false"
        End If


    End Function

    ''' <summary>
    ''' Declared without a type, so the name is returned as Object.
    ''' </summary>
    Public ReadOnly Property NameVomVerbundenenComPort()

        Get
            Return myComPort.PortName
        End Get

    End Property

    Public ReadOnly Property SindDatenZumAbrufenVorhanden() As Boolean

        Get
            Return alldataready
        End Get

    End Property

    Public ReadOnly Property CounterDatensaetze() As Integer

        Get
            Return bestellpositionszaehler
        End Get

    End Property

    Public ReadOnly Property DatenuebertragungAktiv() As Boolean

        Get
            Return DatenuebertragungvomScanneristAktiv
        End Get

    End Property

    Public ReadOnly Property MitComPortVerbunden() As Boolean

        Get
            Return erfolgreichcomportgefunden
        End Get

    End Property

    ''' <summary>
    ''' Write encodes with the port's Encoding and adds no line end, so callers append a carriage
    ''' return or character 6.
    ''' </summary>
    Private Sub Send(ByVal command As String)

        myComPort.Write(command)

    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Mono raises no DataReceived and has no ReceivedBytesThreshold (whose setter raised the
        ' event here), so each tick hands the waiting characters to the handler itself.
        Do While myComPort.BytesToRead > 0
            ' Each call consumes one character, so the loop runs once per waiting character.
            myComPort_DataReceived(myComPort, zeichenEmpfangen)
        Loop

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' A port closed through the SerialPort object shows up in MitComPortVerbunden within about
        ' 2.5 s.
        erfolgreichcomportgefunden = myComPort.IsOpen


    End Sub

End Class

''' <summary>
''' Holds only this rate; ComPortAktivieren assigns it to SerialPort.BaudRate as the integer 115200.
''' </summary>
Public Enum BaudRate As Integer
    CBR_115200 = 115200
End Enum
