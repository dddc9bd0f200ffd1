''' <summary>
''' Klasse zum Erstellen eines Code128-Barcode-Bildes 'Public Function getBarcode128(ByVal zeichen As String) As System.Drawing.Bitmap'
''' Code Subtyp C für Zahlen mit gerader Stellenanzahl bis 30 Stellen, sonst Code Subtyp B (Buchstaben, Sonderzeichen, Zahlen)
''' </summary>
''' <remarks>Erstellt am 26.09.2010</remarks>
Public Class code128
    ''' <summary>Prüfzahl für die Prüfsumme der Barcode-Zeichen</summary>
    Private pruefZahl As Integer
    ''' <summary>Prüfsumme zum bilden der Prüfziffer</summary>
    Private pruefSumme As Integer = 0

    ''' <summary>
    ''' Prüfsumme und Prüfzahl auf null setzen
    ''' </summary>
    Public Sub New()
        ' Only the check value is set here; pruefSumme starts at 0 through its field initializer.
        ' The barcode methods only ever add to pruefSumme and none of them resets it, so one
        ' instance carries its running sum from one call to the next.
        pruefZahl = 0
    End Sub
#Region "Barcode-Generator"

#Region "CodeB"
    ''' <summary>
    ''' generierter Barcode-B-String erstellen
    ''' </summary>
    ''' <param name="zeichen">String für Barcode128B</param>
    ''' <returns>Barcode128B-String</returns>
    ''' <remarks>Für Barcode128B</remarks>
    Private Function getbarcode128String(ByVal zeichen As String) As String
        ' Builds the module text ('b' for a bar column, 'w' for a space column) for the input
        ' without drawing it. It uses the same Code C or Code B choice as getbarcode128 and the
        ' same lookup tables. On any exception it returns the literal text "Fehler" in place of a
        ' pattern.
        Dim returnstring As String = ""
        ' nurZahlen stays True only if every character passes Char.IsDigit, and an empty input
        ' leaves it True. Char.IsDigit also accepts non-ASCII decimal digits, while the pair
        ' tables below only have keys made of 0 to 9.
        Dim nurZahlen As Boolean = True
        For ind As Integer = 0 To (zeichen.Length - 1)
            If Char.IsDigit(zeichen.Chars(ind)) = False Then
                nurZahlen = False
            End If
        Next
        ' Code C packs two digits into one symbol, so odd lengths and lengths over 30 fall back to
        ' Code B. For example "1234" keeps nurZahlen True, while "12345" (length 5) and a 32-digit
        ' string do not. Length 0 matches no branch and stays in Code C.
        Dim zeichenLenght As Integer = zeichen.Length
        If zeichenLenght = 1 Then
            nurZahlen = False
        ElseIf zeichenLenght = 3 Then
            nurZahlen = False
        ElseIf zeichenLenght = 5 Then
            nurZahlen = False
        ElseIf zeichenLenght = 7 Then
            nurZahlen = False
        ElseIf zeichenLenght = 9 Then
            nurZahlen = False
        ElseIf zeichenLenght = 11 Then
            nurZahlen = False
        ElseIf zeichenLenght = 13 Then
            nurZahlen = False
        ElseIf zeichenLenght = 15 Then
            nurZahlen = False
        ElseIf zeichenLenght = 17 Then
            nurZahlen = False
        ElseIf zeichenLenght = 19 Then
            nurZahlen = False
        ElseIf zeichenLenght = 21 Then
            nurZahlen = False
        ElseIf zeichenLenght = 23 Then
            nurZahlen = False
        ElseIf zeichenLenght = 25 Then
            nurZahlen = False
        ElseIf zeichenLenght = 27 Then
            nurZahlen = False
        ElseIf zeichenLenght = 29 Then
            nurZahlen = False
        ElseIf zeichenLenght > 30 Then
            nurZahlen = False
        End If
        If nurZahlen Then
            Try
                Dim barcodezeichnenzahlen As New ArrayList
                Dim returnzahlenstringCode128c As String = ""

                ' Splits the digits into two-character pairs, so "1234" gives "12" and "34". The
                ' even-length test above is what keeps Chars(ind + 1) inside the string.
                For ind As Integer = 0 To (zeichen.Length - 1) Step 2
                    barcodezeichnenzahlen.Add(zeichen.Chars(ind) & zeichen.Chars(ind + 1))
                Next
                ' Start C comes first in the pattern. Its value 105 is added to the sum only after
                ' the loop, which gives the same total as adding it first.
                returnzahlenstringCode128c = strichcode_ausZahl("StartC").ToString

                For ind As Integer = 0 To (barcodezeichnenzahlen.Count - 1)
                    returnzahlenstringCode128c &= strichcode_ausZahl(barcodezeichnenzahlen(ind).ToString).ToString
                    ' Each pair's value is weighted by its 1-based position among the data
                    ' symbols, so for "1234" this adds 12*1 and then 34*2.
                    pruefSumme += pruefzahl_zaehler(barcodezeichnenzahlen(ind).ToString) * (ind + 1)
                Next

                pruefSumme += pruefzahl_zaehler("StartC")

                ' With a fresh sum, "1234" gives 105 + 12 + 68 = 185, and 185 Mod 103 = 82, so the
                ' check symbol is the pattern stored under "82".
                pruefZahl = pruefSumme Mod 103
                ' The Integer check value reaches the String parameter through implicit conversion
                ' to its decimal text. Values 100 to 102 match the numeric keys at the end of
                ' strichcode_ausZahl.
                returnzahlenstringCode128c &= strichcode_ausZahl(pruefZahl).ToString
                ' Stop is appended last. It has 13 modules instead of 11 and ends in two bars.
                returnzahlenstringCode128c &= strichcode_ausZahl("Stop").ToString
                Return returnzahlenstringCode128c
            Catch
                ' Any exception in this branch yields the text "Fehler" instead of a pattern
                ' string, so callers must compare against it before using the result as modules.
                Return "Fehler"
            End Try
        Else
            ' Code B branch, taken for any non-digit, an odd length, or more than 30 characters.
            Try
                Dim barcodezeichnenbuchstaben As New ArrayList
                Dim returnbuchstabenstringCode128b As String = ""

                ' Code B encodes one character per symbol. The start symbol's value 104 is added
                ' after the loop, unweighted.
                returnbuchstabenstringCode128b = strichcode_ausZahl("StartB").ToString
                For ind As Integer = 0 To (zeichen.Length - 1)
                    ' Each character is looked up as a one-character string, so input can never
                    ' hit the multi-letter keys such as "StartB" or "Stop". A character with no
                    ' case yields the text "false", which contains neither 'b' nor 'w'.
                    returnbuchstabenstringCode128b &= strichcode_ausZeichen(zeichen.Chars(ind).ToString).ToString
                    ' Character values run from 0 for a space to 94 for '~' and are weighted by
                    ' position. For "AB" this adds 33*1 + 34*2 = 101. A character with no case
                    ' contributes 0.
                    pruefSumme += pruefzaehler_zeichen(zeichen.Chars(ind).ToString) * (ind + 1)
                Next
                pruefSumme += pruefzaehler_zeichen("StartB")

                ' For "AB" on a fresh sum, 104 + 101 = 205 and 205 Mod 103 = 102, which is looked
                ' up under the numeric key "102".
                pruefZahl = pruefSumme Mod 103
                ' Code B check values are looked up in the number table because symbol value n has
                ' the same pattern in both tables; for example value 33 is both "A" and "33".
                returnbuchstabenstringCode128b &= strichcode_ausZahl(pruefZahl).ToString
                returnbuchstabenstringCode128b &= strichcode_ausZeichen("Stop").ToString
                Return returnbuchstabenstringCode128b
            Catch
                Return "Fehler"
            End Try
        End If
    End Function

    ''' <summary>
    ''' Barcode128b an Aufrufer senden
    ''' </summary>
    ''' <param name="zeichen">String für Barcode128b</param>
    ''' <returns>128b</returns>
    ''' <remarks>beliebiger String (Buchstaben, Zahlen, Sonderzeichen)</remarks>
    Public Function getbarcode128(ByVal zeichen As String) As Bitmap
        ' Public entry point. Inputs of 0 to 30 digits with an even length go to Code C, and
        ' everything else goes to Code B; the chosen builder returns the drawn Bitmap. The test
        ' below repeats the one in getbarcode128String, so a change to the rule has to be made in
        ' both places to keep them in step.
        Dim nurZahlen As Boolean = True
        For ind As Integer = 0 To (zeichen.Length - 1)
            If Char.IsDigit(zeichen.Chars(ind)) = False Then
                nurZahlen = False
            End If
        Next
        ' Examples: "123456" (6 digits) goes to Code C. "12345" (odd length) and "A1" (contains a
        ' letter) go to Code B, and so does a 32-digit number, through the > 30 branch.
        Dim zeichenLenght As Integer = zeichen.Length
        If zeichenLenght = 1 Then
            nurZahlen = False
        ElseIf zeichenLenght = 3 Then
            nurZahlen = False
        ElseIf zeichenLenght = 5 Then
            nurZahlen = False
        ElseIf zeichenLenght = 7 Then
            nurZahlen = False
        ElseIf zeichenLenght = 9 Then
            nurZahlen = False
        ElseIf zeichenLenght = 11 Then
            nurZahlen = False
        ElseIf zeichenLenght = 13 Then
            nurZahlen = False
        ElseIf zeichenLenght = 15 Then
            nurZahlen = False
        ElseIf zeichenLenght = 17 Then
            nurZahlen = False
        ElseIf zeichenLenght = 19 Then
            nurZahlen = False
        ElseIf zeichenLenght = 21 Then
            nurZahlen = False
        ElseIf zeichenLenght = 23 Then
            nurZahlen = False
        ElseIf zeichenLenght = 25 Then
            nurZahlen = False
        ElseIf zeichenLenght = 27 Then
            nurZahlen = False
        ElseIf zeichenLenght = 29 Then
            nurZahlen = False
        ElseIf zeichenLenght > 30 Then
            nurZahlen = False
        End If
        ' Neither builder lets an exception reach the caller. Each one catches its own errors and
        ' returns a small bitmap reading "Fehler", so this method always hands back a Bitmap.
        If nurZahlen = True Then
            Return getBarcode128c(zeichen)
        Else
            Return getbarcode128b(zeichen)
        End If
    End Function

    ''' <summary>
    ''' Barcode 128b erstellen
    ''' </summary>
    ''' <param name="barcodezeichen_alleZeichen">String von getbarcode128(zeichen)</param>
    ''' <returns>Bitmap für Barcode128b aufbauen</returns>
    ''' <remarks>beliebige Zeichen</remarks>
    Private Function getbarcode128b(ByVal barcodezeichen_alleZeichen As String) As Bitmap
        ' Builds the Code B module string in the order start, one symbol per character, check,
        ' stop. It then renders the string as one pixel column per module.
        Try
            Dim barcodezeichenBuchstabenArray As New ArrayList
            Dim returnbuchstabenstringCode128b As String = ""

            returnbuchstabenstringCode128b = strichcode_ausZahl("StartB").ToString

            ' Start B's value 104 enters the running sum before the data symbols. For "AB" the sum
            ' becomes 104 + 33*1 + 34*2 = 205.
            pruefSumme += pruefzaehler_zeichen("StartB")

            ' Positions are 1-based (ind + 1), so the first character has weight 1. The start
            ' symbol gets no weight factor.
            For ind As Integer = 0 To (barcodezeichen_alleZeichen.Length - 1)
                returnbuchstabenstringCode128b &= strichcode_ausZeichen(barcodezeichen_alleZeichen.Chars(ind).ToString).ToString
                pruefSumme += pruefzaehler_zeichen(barcodezeichen_alleZeichen.Chars(ind).ToString) * (ind + 1)
            Next
            ' Mod 103 keeps the check value in the range 0 to 102. For "AB", 205 Mod 103 = 102.
            pruefZahl = pruefSumme Mod 103

            Dim pruefzahlstring As String = String.Empty
            ' strichcode_ausZahl is keyed by two-digit text for values 0 to 99, so values below 10
            ' need a leading zero: 5 becomes "05". Values from 10 to 102 use ToString directly,
            ' and 100 to 102 match the numeric keys near the end of that table.
            Select Case pruefZahl
                Case 0 : pruefzahlstring = "00"
                Case 1 : pruefzahlstring = "01"
                Case 2 : pruefzahlstring = "02"
                Case 3 : pruefzahlstring = "03"
                Case 4 : pruefzahlstring = "04"
                Case 5 : pruefzahlstring = "05"
                Case 6 : pruefzahlstring = "06"
                Case 7 : pruefzahlstring = "07"
                Case 8 : pruefzahlstring = "08"
                Case 9 : pruefzahlstring = "09"
                Case Else : pruefzahlstring = pruefZahl.ToString
            End Select

            returnbuchstabenstringCode128b &= strichcode_ausZahl(pruefzahlstring).ToString
            ' Here Stop comes from the character table, while getBarcode128c takes it from the
            ' number table. Both tables hold the same 13-module pattern.
            returnbuchstabenstringCode128b &= strichcode_ausZeichen("Stop").ToString

            ' The width is one pixel per module plus 3 extra columns, and the height is 25 pixels.
            ' For "AB" there are 11 (start) + 22 (two characters) + 11 (check) + 13 (stop) = 57
            ' modules, giving a 60 by 25 bitmap. Each further input character adds 11 pixels.
            Dim returnBarcodeBitmap As New Bitmap(returnbuchstabenstringCode128b.Length + 3, 25)
            Dim grafToBM As Graphics = Graphics.FromImage(returnBarcodeBitmap)

            ' Both pens are one pixel wide, so each DrawLine colours exactly one column.
            Dim stift As New Pen(Color.Black, 1)
            Dim stift2 As New Pen(Color.White, 1)
            ' Clearing to white first leaves the 3 extra columns at the right edge as a white
            ' margin.
            grafToBM.Clear(Color.White) 'Hintergrund auf Weiß setzen

            ' XvonTOP and XvonBOTTOM start equal and are always incremented together, so each
            ' DrawLine is a vertical line at that column, running from y 0 to 25.
            Dim XvonTOP As Integer = 0
            Dim XvonBOTTOM As Integer = 0

            ' Every letter advances one column, whether or not anything is drawn. A character
            ' without a table entry contributes the five letters of "false", none of which is 'b'
            ' or 'w'. Those five columns stay white, and all later modules shift right by five.
            For ind As Integer = 0 To (returnbuchstabenstringCode128b.Length - 1)
                If returnbuchstabenstringCode128b.Chars(ind) = "b" Then
                    grafToBM.DrawLine(stift, XvonTOP, 0, XvonBOTTOM, 25)
                ElseIf returnbuchstabenstringCode128b.Chars(ind) = "w" Then
                    grafToBM.DrawLine(stift2, XvonTOP, 0, XvonBOTTOM, 25)
                End If
                XvonTOP += 1
                XvonBOTTOM += 1
            Next

            ' The pens and the Graphics are released here. The Bitmap is not disposed because it
            ' is the return value.
            stift.Dispose()
            stift2.Dispose()
            grafToBM.Dispose()
            Return returnBarcodeBitmap
        Catch
            ' On any exception the method returns a 50 by 25 bitmap with the word "Fehler" drawn
            ' at (1, 1) instead of a barcode, so callers get an image rather than an exception.
            ' This bitmap is not cleared to white first.
            Dim returnBarcodeBitmap As New Bitmap(50, 25)
            Dim grafToBM As Graphics = Graphics.FromImage(returnBarcodeBitmap)
            grafToBM.DrawString("Fehler", New Font("Arial", 12, FontStyle.Regular), Brushes.Black, 1, 1)


            Return returnBarcodeBitmap
        End Try
    End Function
#End Region

#Region "CodeC"
    ''' <summary>
    ''' Barcode 128c erstellen
    ''' </summary>
    ''' <param name="barcodezeichen_nurZahlen">String von getbarcode128(zeichen) mit gerader Stellenanzahl bis 30 Stellen</param>
    ''' <returns>Bitmap für Barcode128c aufbauen</returns>
    ''' <remarks>gerade Anzahl von Ziffern, höchstens 30 Stellen</remarks>
    Private Function getBarcode128c(ByVal barcodezeichen_nurZahlen As String) As Bitmap
        ' Expects an even number of digits, which getbarcode128 ensures before calling. Each pair
        ' becomes one symbol, so 30 digits need 15 data symbols. An odd length would make
        ' Chars(ind + 1) throw and end in the catch block.
        Try
            Dim barcodezeichnenzahlen As New ArrayList
            Dim returnzahlenstringCode128c As String = ""

            ' Pairs are taken in order: "123456" gives "12", "34", "56".
            For ind As Integer = 0 To (barcodezeichen_nurZahlen.Length - 1) Step 2
                barcodezeichnenzahlen.Add(barcodezeichen_nurZahlen.Chars(ind) & barcodezeichen_nurZahlen.Chars(ind + 1))
            Next
            returnzahlenstringCode128c = strichcode_ausZahl("StartC").ToString
            ' Start C's value 105 enters the sum first, unweighted.
            pruefSumme += pruefzahl_zaehler("StartC")

            ' Pair values are weighted by their 1-based position. For "1234" the sum is 105 + 12*1
            ' + 34*2 = 185.
            For ind As Integer = 0 To (barcodezeichnenzahlen.Count - 1)
                returnzahlenstringCode128c &= strichcode_ausZahl(barcodezeichnenzahlen(ind).ToString).ToString
                pruefSumme += pruefzahl_zaehler(barcodezeichnenzahlen(ind).ToString) * (ind + 1)
            Next

            ' For "1234", 185 Mod 103 = 82. An empty input has no pairs and gives 105 Mod 103 = 2,
            ' which is drawn as "02".
            pruefZahl = pruefSumme Mod 103

            Dim pruefzahlstring As String = String.Empty
            ' This is the same zero padding as in getbarcode128b, because the number table is
            ' keyed by two-digit text.
            Select Case pruefZahl
                Case 0 : pruefzahlstring = "00"
                Case 1 : pruefzahlstring = "01"
                Case 2 : pruefzahlstring = "02"
                Case 3 : pruefzahlstring = "03"
                Case 4 : pruefzahlstring = "04"
                Case 5 : pruefzahlstring = "05"
                Case 6 : pruefzahlstring = "06"
                Case 7 : pruefzahlstring = "07"
                Case 8 : pruefzahlstring = "08"
                Case 9 : pruefzahlstring = "09"
                Case Else : pruefzahlstring = pruefZahl.ToString
            End Select

            returnzahlenstringCode128c &= strichcode_ausZahl(pruefzahlstring).ToString
            returnzahlenstringCode128c &= strichcode_ausZahl("Stop").ToString

            ' For "1234" there are 11 (start) + 22 (two pairs) + 11 (check) + 13 (stop) = 57
            ' modules, giving a 60 by 25 bitmap. Each digit pair costs 11 pixels, half of what
            ' Code B needs for the same two digits.
            Dim returnBarcodeBitmap As New Bitmap(returnzahlenstringCode128c.Length + 3, 25)
            Dim grafToBM As Graphics = Graphics.FromImage(returnBarcodeBitmap)

            Dim stift As New Pen(Color.Black, 1)
            Dim stift2 As New Pen(Color.White, 1)
            grafToBM.Clear(Color.White) 'Hintergrund auf Weiß setzen

            Dim XvonTOP As Integer = 0
            Dim XvonBOTTOM As Integer = 0

            ' This is the same column-per-module rendering as in getbarcode128b. If the drawing
            ' changes, keep the two loops alike so both modes produce matching images.
            For ind As Integer = 0 To (returnzahlenstringCode128c.Length - 1)
                If returnzahlenstringCode128c.Chars(ind) = "b" Then
                    grafToBM.DrawLine(stift, XvonTOP, 0, XvonBOTTOM, 25)
                ElseIf returnzahlenstringCode128c.Chars(ind) = "w" Then
                    grafToBM.DrawLine(stift2, XvonTOP, 0, XvonBOTTOM, 25)
                End If
                XvonTOP += 1
                XvonBOTTOM += 1
            Next

            stift.Dispose()
            stift2.Dispose()
            grafToBM.Dispose()
            Return returnBarcodeBitmap
        Catch
            Dim returnBarcodeBitmap As New Bitmap(50, 25)
            Dim grafToBM As Graphics = Graphics.FromImage(returnBarcodeBitmap)
            grafToBM.DrawString("Fehler", New Font("Arial", 12, FontStyle.Regular), Brushes.Black, 1, 1)


            Return returnBarcodeBitmap
        End Try
    End Function
#End Region

#Region ""
    ''' <summary>
    ''' Strich zu Buchstaben/SonderZeichen/Zahlen von ' ' bis '~' und Steuerzeichen
    ''' </summary>
    ''' <param name="auswahl">abzufragendes Zeichen</param>
    ''' <returns>Stingwert zum Zeichen auswahl</returns>
    ''' <remarks>Code128b</remarks>
    Private Function strichcode_ausZeichen(ByVal auswahl As String) As String
        ' Maps one Code B character, or a named control symbol, to its bar pattern, and returns
        ' "false" when no case matches. The cases follow the symbol values in
        ' pruefzaehler_zeichen, so an entry here and the entry with the same value there describe
        ' the same symbol.
        Dim returnString As String = "false"
        ' The double quote is held in its own variable because a literal has to write it as four
        ' quote characters.
        Dim doppelHochKommata As String = """"

        Select Case auswahl
            ' Patterns read left to right as modules, with 'b' a one-module bar and 'w' a
            ' one-module space. For example "bbwbbwwbbww" is bar 2, space 1, bar 2, space 2, bar
            ' 2, space 2, which totals 11 modules.
            Case " " : returnString = "bbwbbwwbbww"
            Case "!" : returnString = "bbwwbbwbbww"
            Case doppelHochKommata : returnString = "bbwwbbwwbbw"
            Case "#" : returnString = "bwwbwwbbwww"
            Case "$" : returnString = "bwwbwwwbbww"
            Case "%" : returnString = "bwwwbwwbbww"
            Case "&" : returnString = "bwwbbwwbwww"
            Case "'" : returnString = "bwwbbwwwbww"
            Case "(" : returnString = "bwwwbbwwbww"
            Case ")" : returnString = "bbwwbwwbwww"
            Case "*" : returnString = "bbwwbwwwbww"
            Case "+" : returnString = "bbwwwbwwbww"
            Case "," : returnString = "bwbbwwbbbww"
            Case "-" : returnString = "bwwbbwbbbww"
            Case "." : returnString = "bwwbbwwbbbw"
            Case "/" : returnString = "bwbbbwwbbww"

            Case "0" : returnString = "bwwbbbwbbww"
            Case "1" : returnString = "bwwbbbwwbbw"
            Case "2" : returnString = "bbwwbbbwwbw"
            Case "3" : returnString = "bbwwbwbbbww"
            Case "4" : returnString = "bbwwbwwbbbw"
            Case "5" : returnString = "bbwbbbwwbww"
            Case "6" : returnString = "bbwwbbbwbww"
            Case "7" : returnString = "bbbwbbwbbbw"
            Case "8" : returnString = "bbbwbwwbbww"
            Case "9" : returnString = "bbbwwbwbbww"
            Case ":" : returnString = "bbbwwbwwbbw"

            Case ";" : returnString = "bbbwbbwwbww"
            Case "<" : returnString = "bbbwwbbwbww"
            Case "=" : returnString = "bbbwwbbwwbw"
            Case ">" : returnString = "bbwbbwbbwww"
            Case "?" : returnString = "bbwbbwwwbbw"
            Case "@" : returnString = "bbwwwbbwbbw"
            Case "A" : returnString = "bwbwwwbbwww"
            Case "B" : returnString = "bwwwbwbbwww"
            Case "C" : returnString = "bwwwbwwwbbw"
            Case "D" : returnString = "bwbbwwwbwww"
            Case "E" : returnString = "bwwwbbwbwww"
            Case "F" : returnString = "bwwwbbwwwbw"
            Case "G" : returnString = "bbwbwwwbwww"
            Case "H" : returnString = "bbwwwbwbwww"
            Case "I" : returnString = "bbwwwbwwwbw"

            Case "J" : returnString = "bwbbwbbbwww"
            Case "K" : returnString = "bwbbwwwbbbw"
            Case "L" : returnString = "bwwwbbwbbbw"
            Case "M" : returnString = "bwbbbwbbwww"
            Case "N" : returnString = "bwbbbwwwbbw"
            Case "O" : returnString = "bwwwbbbwbbw"
            Case "P" : returnString = "bbbwbbbwbbw"
            Case "Q" : returnString = "bbwbwwwbbbw"
            Case "R" : returnString = "bbwwwbwbbbw"
            Case "S" : returnString = "bbwbbbwbwww"
            Case "T" : returnString = "bbwbbbwwwbw"
            Case "U" : returnString = "bbwbbbwbbbw"
            Case "V" : returnString = "bbbwbwbbwww"
            Case "W" : returnString = "bbbwbwwwbbw"
            Case "X" : returnString = "bbbwwwbwbbw"
            Case "Y" : returnString = "bbbwbbwbwww"
            Case "Z" : returnString = "bbbwbbwwwbw"
            Case "[" : returnString = "bbbwwwbbwbw"
            Case "\" : returnString = "bbbwbbbbwbw"
            Case "]" : returnString = "bbwwbwwwwbw"
            Case "^" : returnString = "bbbbwwwbwbw"

            Case "_" : returnString = "bwbwwbbwwww"
            Case "`" : returnString = "bwbwwwwbbww"
            Case "a" : returnString = "bwwbwbbwwww"
            Case "b" : returnString = "bwwbwwwwbbw"
            Case "c" : returnString = "bwwwwbwbbww"
            Case "d" : returnString = "bwwwwbwwbbw"
            Case "e" : returnString = "bwbbwwbwwww"
            Case "f" : returnString = "bwbbwwwwbww"
            Case "g" : returnString = "bwwbbwbwwww"
            Case "h" : returnString = "bwwbbwwwwbw"
            Case "i" : returnString = "bwwwwbbwbww"

            Case "j" : returnString = "bwwwwbbwwbw"
            Case "k" : returnString = "bbwwwwbwwbw"
            Case "l" : returnString = "bbwwbwbwwww"
            Case "m" : returnString = "bbbbwbbbwbw"
            Case "n" : returnString = "bbwwwwbwbww"
            Case "o" : returnString = "bwwwbbbbwbw"
            Case "p" : returnString = "bwbwwbbbbww"
            Case "q" : returnString = "bwwbwbbbbww"
            Case "r" : returnString = "bwwbwwbbbbw"
            Case "s" : returnString = "bwbbbbwwbww"

            Case "t" : returnString = "bwwbbbbwbww"
            Case "u" : returnString = "bwwbbbbwwbw"
            Case "v" : returnString = "bbbbwbwwbww"
            Case "w" : returnString = "bbbbwwbwbww"
            Case "x" : returnString = "bbbbwwbwwbw"
            Case "y" : returnString = "bbwbbwbbbbw"
            Case "z" : returnString = "bbwbbbbwbbw"
            Case "{" : returnString = "bbbbwbbwbbw"

            Case "|" : returnString = "bwbwbbbbwww"
            Case "}" : returnString = "bwbwwwbbbbw"
            Case "~" : returnString = "bwwwbwbbbbw" 'ganz rechts oben im Bild, horizontal gedreht (umgekehrt)
            ' The multi-letter keys from "del" to "Stop" are control, start and stop symbols.
            ' Input reaches this function one character at a time, and of these names the methods
            ' here pass only "Stop".
            Case "del" : returnString = "bwbbbbwbwww"
            Case "func3" : returnString = "bwbbbbwwwbw"

            Case "func2" : returnString = "bbbbwbwbwww"
            Case "Shift" : returnString = "bbbbwbwwwbw"
            Case "CodeC" : returnString = "bwbbbwbbbbw"
            Case "func4" : returnString = "bwbbbbwbbbw"

            Case "CodeA" : returnString = "bbbwbwbbbbw"
            Case "func1" : returnString = "bbbbwbwbbbw"

            Case "StartA" : returnString = "bbwbwwwwbww"
            Case "StartB" : returnString = "bbwbwwbwwww"
            Case "StartC" : returnString = "bbwbwwbbbww"
            ' Stop has 13 modules, two more than the symbols above, and ends in two bars.
            Case "Stop" : returnString = "bbwwwbbbwbwbb"
        End Select
        Return returnString
    End Function
#End Region

#Region "Prüfsumme"
    ''' <summary>
    ''' Zeichen zur Barcode-Prüfsumme
    ''' </summary>
    ''' <param name="auswahl">zu prüfendes Barcode-Zeichen</param>
    ''' <returns>Zahl zum Erstellen der Prüfsumme aufgrund des Prüfzahlzählers</returns>
    Private Function pruefzaehler_zeichen(ByVal auswahl As String) As Integer

        ' Returns the Code B symbol value used for the checksum: 0 for a space up to 94 for '~',
        ' then control symbols 95 to 102, and start and stop 103 to 106. There is no Case Else, so
        ' an unknown key returns the Integer default 0 and adds nothing to the sum.
        Dim returnprüfsumme As Integer
        Dim doppelHochKommata As String = """"

        ' For printable ASCII the value is the character code minus 32. For example "A" (code 65)
        ' gives 33, "0" (48) gives 16, and "~" (126) gives 94.
        Select Case auswahl
            Case " " : returnprüfsumme = 0
            Case "!" : returnprüfsumme = 1
            Case doppelHochKommata.ToString : returnprüfsumme = 2
            Case "#" : returnprüfsumme = 3
            Case "$" : returnprüfsumme = 4
            Case "%" : returnprüfsumme = 5
            Case "&" : returnprüfsumme = 6
            Case "'" : returnprüfsumme = 7
            Case "(" : returnprüfsumme = 8
            Case ")" : returnprüfsumme = 9
            Case "*" : returnprüfsumme = 10
            Case "+" : returnprüfsumme = 11
            Case "," : returnprüfsumme = 12
            Case "-" : returnprüfsumme = 13
            Case "." : returnprüfsumme = 14
            Case "/" : returnprüfsumme = 15

            Case "0" : returnprüfsumme = 16
            Case "1" : returnprüfsumme = 17
            Case "2" : returnprüfsumme = 18
            Case "3" : returnprüfsumme = 19
            Case "4" : returnprüfsumme = 20
            Case "5" : returnprüfsumme = 21
            Case "6" : returnprüfsumme = 22
            Case "7" : returnprüfsumme = 23
            Case "8" : returnprüfsumme = 24
            Case "9" : returnprüfsumme = 25
            Case ":" : returnprüfsumme = 26

            Case ";" : returnprüfsumme = 27
            Case "<" : returnprüfsumme = 28
            Case "=" : returnprüfsumme = 29
            Case ">" : returnprüfsumme = 30
            Case "?" : returnprüfsumme = 31
            Case "@" : returnprüfsumme = 32
            Case "A" : returnprüfsumme = 33
            Case "B" : returnprüfsumme = 34
            Case "C" : returnprüfsumme = 35
            Case "D" : returnprüfsumme = 36
            Case "E" : returnprüfsumme = 37
            Case "F" : returnprüfsumme = 38
            Case "G" : returnprüfsumme = 39
            Case "H" : returnprüfsumme = 40
            Case "I" : returnprüfsumme = 41

            Case "J" : returnprüfsumme = 42
            Case "K" : returnprüfsumme = 43
            Case "L" : returnprüfsumme = 44
            Case "M" : returnprüfsumme = 45
            Case "N" : returnprüfsumme = 46
            Case "O" : returnprüfsumme = 47
            Case "P" : returnprüfsumme = 48
            Case "Q" : returnprüfsumme = 49
            Case "R" : returnprüfsumme = 50
            Case "S" : returnprüfsumme = 51
            Case "T" : returnprüfsumme = 52
            Case "U" : returnprüfsumme = 53
            Case "V" : returnprüfsumme = 54
            Case "W" : returnprüfsumme = 55
            Case "X" : returnprüfsumme = 56
            Case "Y" : returnprüfsumme = 57
            Case "Z" : returnprüfsumme = 58
            Case "[" : returnprüfsumme = 59
            Case "\" : returnprüfsumme = 60
            Case "]" : returnprüfsumme = 61
            Case "^" : returnprüfsumme = 62

            Case "_" : returnprüfsumme = 63
            Case "`" : returnprüfsumme = 64
            Case "a" : returnprüfsumme = 65
            Case "b" : returnprüfsumme = 66
            Case "c" : returnprüfsumme = 67
            Case "d" : returnprüfsumme = 68
            Case "e" : returnprüfsumme = 69
            Case "f" : returnprüfsumme = 70
            Case "g" : returnprüfsumme = 71
            Case "h" : returnprüfsumme = 72
            Case "i" : returnprüfsumme = 73

            Case "j" : returnprüfsumme = 74
            Case "k" : returnprüfsumme = 75
            Case "l" : returnprüfsumme = 76
            Case "m" : returnprüfsumme = 77
            Case "n" : returnprüfsumme = 78
            Case "o" : returnprüfsumme = 79
            Case "p" : returnprüfsumme = 80
            Case "q" : returnprüfsumme = 81
            Case "r" : returnprüfsumme = 82
            Case "s" : returnprüfsumme = 83
            Case "t" : returnprüfsumme = 84
            Case "u" : returnprüfsumme = 85
            Case "v" : returnprüfsumme = 86
            Case "w" : returnprüfsumme = 87
            Case "x" : returnprüfsumme = 88
            Case "y" : returnprüfsumme = 89
            Case "z" : returnprüfsumme = 90
            Case "{" : returnprüfsumme = 91

            Case "|" : returnprüfsumme = 92
            Case "}" : returnprüfsumme = 93
            Case "~" : returnprüfsumme = 94 'ganz rechts oben im Bild, horizontal gedreht (umgekehrt)
            Case "del" : returnprüfsumme = 95
            Case "func3" : returnprüfsumme = 96

            Case "func2" : returnprüfsumme = 97
            Case "Shift" : returnprüfsumme = 98
            Case "CodeC" : returnprüfsumme = 99
            Case "func4" : returnprüfsumme = 100

            Case "CodeA" : returnprüfsumme = 101
            Case "func1" : returnprüfsumme = 102

            ' Of the start values, the builders look up only "StartB" here; Code C takes its start
            ' value from pruefzahl_zaehler.
            Case "StartA" : returnprüfsumme = 103
            Case "StartB" : returnprüfsumme = 104
            Case "StartC" : returnprüfsumme = 105
            Case "Stop" : returnprüfsumme = 106
        End Select
        Return returnprüfsumme
    End Function

    ''' <summary>
    ''' Methode zu zuordnung der Prüfsumme einer zweisstellingen Zahl für den Barcodeaufbau
    ''' </summary>
    ''' <param name="zweistelligeZahl">Die zu verarbeitende Zahl - 2 Stellen</param>
    ''' <returns>Die Prüfsumme zur zweistelligen Zahl</returns>
    Private Function pruefzahl_zaehler(ByVal zweistelligeZahl As String) As Integer

        ' Returns the Code C value of a two-digit pair, which is the pair read as a number ("07"
        ' gives 7), plus named entries for 100 to 106. The result is built as text and converted
        ' to the Integer return type on return.
        Dim returnprüfsumme As String = "false"

        Dim apostroph As String = "'"


        ' Keys must be exactly two characters, with a leading zero where needed, so "7" on its own
        ' matches no case.
        Select Case zweistelligeZahl
            Case "00" : returnprüfsumme = "0"
            Case "01" : returnprüfsumme = "1"
            Case "02" : apostroph.ToString()
                returnprüfsumme = "2"
            Case "03" : returnprüfsumme = "3"
            Case "04" : returnprüfsumme = "4"
            Case "05" : returnprüfsumme = "5"
            Case "06" : returnprüfsumme = "6"
            Case "07" : returnprüfsumme = "7"
            Case "08" : returnprüfsumme = "8"
            Case "09" : returnprüfsumme = "9"
            Case "10" : returnprüfsumme = "10"
            Case "11" : returnprüfsumme = "11"
            Case "12" : returnprüfsumme = "12"
            Case "13" : returnprüfsumme = "13"
            Case "14" : returnprüfsumme = "14"
            Case "15" : returnprüfsumme = "15"
            Case "16" : returnprüfsumme = "16"
            Case "17" : returnprüfsumme = "17"
            Case "18" : returnprüfsumme = "18"
            Case "19" : returnprüfsumme = "19"
            Case "20" : returnprüfsumme = "20"
            Case "21" : returnprüfsumme = "21"
            Case "22" : returnprüfsumme = "22"
            Case "23" : returnprüfsumme = "23"
            Case "24" : returnprüfsumme = "24"
            Case "25" : returnprüfsumme = "25"
            Case "26" : returnprüfsumme = "26"
            Case "27" : returnprüfsumme = "27"
            Case "28" : returnprüfsumme = "28"
            Case "29" : returnprüfsumme = "29"
            Case "30" : returnprüfsumme = "30"
            Case "31" : returnprüfsumme = "31"
            Case "32" : returnprüfsumme = "32"
            Case "33" : returnprüfsumme = "33"
            Case "34" : returnprüfsumme = "34"
            Case "35" : returnprüfsumme = "35"
            Case "36" : returnprüfsumme = "36"
            Case "37" : returnprüfsumme = "37"
            Case "38" : returnprüfsumme = "38"
            Case "39" : returnprüfsumme = "39"
            Case "40" : returnprüfsumme = "40"
            Case "41" : returnprüfsumme = "41"
            Case "42" : returnprüfsumme = "42"
            Case "43" : returnprüfsumme = "43"
            Case "44" : returnprüfsumme = "44"
            Case "45" : returnprüfsumme = "45"
            Case "46" : returnprüfsumme = "46"
            Case "47" : returnprüfsumme = "47"
            Case "48" : returnprüfsumme = "48"
            Case "49" : returnprüfsumme = "49"
            Case "50" : returnprüfsumme = "50"
            Case "51" : returnprüfsumme = "51"
            Case "52" : returnprüfsumme = "52"
            Case "53" : returnprüfsumme = "53"
            Case "54" : returnprüfsumme = "54"
            Case "55" : returnprüfsumme = "55"
            Case "56" : returnprüfsumme = "56"
            Case "57" : returnprüfsumme = "57"
            Case "58" : returnprüfsumme = "58"
            Case "59" : returnprüfsumme = "59"
            Case "60" : returnprüfsumme = "60"
            Case "61" : returnprüfsumme = "61"
            Case "62" : returnprüfsumme = "62"
            Case "63" : returnprüfsumme = "63"
            Case "64" : returnprüfsumme = "64"
            Case "65" : returnprüfsumme = "65"
            Case "66" : returnprüfsumme = "66"
            Case "67" : returnprüfsumme = "67"
            Case "68" : returnprüfsumme = "68"
            Case "69" : returnprüfsumme = "69"
            Case "70" : returnprüfsumme = "70"
            Case "71" : returnprüfsumme = "71"
            Case "72" : returnprüfsumme = "72"
            Case "73" : returnprüfsumme = "73"
            Case "74" : returnprüfsumme = "74"
            Case "75" : returnprüfsumme = "75"
            Case "76" : returnprüfsumme = "76"
            Case "77" : returnprüfsumme = "77"
            Case "78" : returnprüfsumme = "78"
            Case "79" : returnprüfsumme = "79"
            Case "80" : returnprüfsumme = "80"
            Case "81" : returnprüfsumme = "81"
            Case "82" : returnprüfsumme = "82"
            Case "83" : returnprüfsumme = "83"
            Case "84" : returnprüfsumme = "84"
            Case "85" : returnprüfsumme = "85"
            Case "86" : returnprüfsumme = "86"
            Case "87" : returnprüfsumme = "87"
            Case "88" : returnprüfsumme = "88"
            Case "89" : returnprüfsumme = "89"
            Case "90" : returnprüfsumme = "90"
            Case "91" : returnprüfsumme = "91"
            Case "92" : returnprüfsumme = "92"
            Case "93" : returnprüfsumme = "93"
            Case "94" : returnprüfsumme = "94"
            Case "95" : returnprüfsumme = "95"
            Case "96" : returnprüfsumme = "96"
            Case "97" : returnprüfsumme = "97"
            Case "98" : returnprüfsumme = "98"
            Case "99" : returnprüfsumme = "99"

            ' Entries 100 to 106 cover control, start and stop symbols. Of these, the builders
            ' look up only "StartC" here.
            Case "Code B" : returnprüfsumme = "100"
            Case "CodeA" : returnprüfsumme = "101"
            Case "func1" : returnprüfsumme = "102"

            Case "StartA" : returnprüfsumme = "103"
            Case "StartB" : returnprüfsumme = "104"
            Case "StartC" : returnprüfsumme = "105"
            Case "Stop" : returnprüfsumme = "106"
        End Select
        ' Returning the String through the Integer return type relies on implicit conversion, so
        ' "82" comes back as 82.
        Return returnprüfsumme
    End Function
#End Region

#Region "Strichcode"
    ''' <summary>
    ''' 2-Stellige Zahl wird verarbeitet und in einen String mit Striche weitergegeben
    ''' </summary>
    ''' <param name="zweistelligeZahl">Die 2-Stellige Zahl</param>
    ''' <returns>Die 11-Stellige Zahl mit Strichen und Abständen</returns>
    Private Function strichcode_ausZahl(ByVal zweistelligeZahl As String) As String
        ' Maps a symbol value written as text to its pattern, 11 modules long or 13 for stop. Keys
        ' "00" to "99" serve Code C pairs and check values. Keys "100" to "106" repeat the named
        ' entries, so a check value of 100 to 102 converted with ToString still finds a pattern.
        ' An unmatched key returns "false".
        Dim returnstrichcode As String = "false"
        Dim apostroph As String = "'"

        ' For "82" the result is "bwwbwwbbbbw". A single digit such as "5" has no key, which is
        ' why the builders pad check values below 10 to two digits.
        Select Case zweistelligeZahl
            ' Entries follow symbol value order, matching the character table: "00" and " " both
            ' give "bbwbbwwbbww", and "33" and "A" both give "bwbwwwbbwww".
            Case "00" : returnstrichcode = "bbwbbwwbbww"
            Case "01" : returnstrichcode = "bbwwbbwbbww"
            Case "02" : apostroph.ToString()
                returnstrichcode = "bbwwbbwwbbw"
            Case "03" : returnstrichcode = "bwwbwwbbwww"
            Case "04" : returnstrichcode = "bwwbwwwbbww"
            Case "05" : returnstrichcode = "bwwwbwwbbww"
            Case "06" : returnstrichcode = "bwwbbwwbwww"
            Case "07" : returnstrichcode = "bwwbbwwwbww"
            Case "08" : returnstrichcode = "bwwwbbwwbww"
            Case "09" : returnstrichcode = "bbwwbwwbwww"
            Case "10" : returnstrichcode = "bbwwbwwwbww"
            Case "11" : returnstrichcode = "bbwwwbwwbww"
            Case "12" : returnstrichcode = "bwbbwwbbbww"
            Case "13" : returnstrichcode = "bwwbbwbbbww"
            Case "14" : returnstrichcode = "bwwbbwwbbbw"
            Case "15" : returnstrichcode = "bwbbbwwbbww"
            Case "16" : returnstrichcode = "bwwbbbwbbww"
            Case "17" : returnstrichcode = "bwwbbbwwbbw"
            Case "18" : returnstrichcode = "bbwwbbbwwbw"
            Case "19" : returnstrichcode = "bbwwbwbbbww"
            Case "20" : returnstrichcode = "bbwwbwwbbbw"
            Case "21" : returnstrichcode = "bbwbbbwwbww"
            Case "22" : returnstrichcode = "bbwwbbbwbww"
            Case "23" : returnstrichcode = "bbbwbbwbbbw"
            Case "24" : returnstrichcode = "bbbwbwwbbww"
            Case "25" : returnstrichcode = "bbbwwbwbbww"
            Case "26" : returnstrichcode = "bbbwwbwwbbw"
            Case "27" : returnstrichcode = "bbbwbbwwbww"
            Case "28" : returnstrichcode = "bbbwwbbwbww"
            Case "29" : returnstrichcode = "bbbwwbbwwbw"
            Case "30" : returnstrichcode = "bbwbbwbbwww"
            Case "31" : returnstrichcode = "bbwbbwwwbbw"
            Case "32" : returnstrichcode = "bbwwwbbwbbw"
            Case "33" : returnstrichcode = "bwbwwwbbwww"
            Case "34" : returnstrichcode = "bwwwbwbbwww"
            Case "35" : returnstrichcode = "bwwwbwwwbbw"
            Case "36" : returnstrichcode = "bwbbwwwbwww"
            Case "37" : returnstrichcode = "bwwwbbwbwww"
            Case "38" : returnstrichcode = "bwwwbbwwwbw"
            Case "39" : returnstrichcode = "bbwbwwwbwww"
            Case "40" : returnstrichcode = "bbwwwbwbwww"
            Case "41" : returnstrichcode = "bbwwwbwwwbw"
            Case "42" : returnstrichcode = "bwbbwbbbwww"
            Case "43" : returnstrichcode = "bwbbwwwbbbw"
            Case "44" : returnstrichcode = "bwwwbbwbbbw"
            Case "45" : returnstrichcode = "bwbbbwbbwww"
            Case "46" : returnstrichcode = "bwbbbwwwbbw"
            Case "47" : returnstrichcode = "bwwwbbbwbbw"
            Case "48" : returnstrichcode = "bbbwbbbwbbw"
            Case "49" : returnstrichcode = "bbwbwwwbbbw"
            Case "50" : returnstrichcode = "bbwwwbwbbbw"
            Case "51" : returnstrichcode = "bbwbbbwbwww"
            Case "52" : returnstrichcode = "bbwbbbwwwbw"
            Case "53" : returnstrichcode = "bbwbbbwbbbw"
            Case "54" : returnstrichcode = "bbbwbwbbwww"
            Case "55" : returnstrichcode = "bbbwbwwwbbw"
            Case "56" : returnstrichcode = "bbbwwwbwbbw"
            Case "57" : returnstrichcode = "bbbwbbwbwww"
            Case "58" : returnstrichcode = "bbbwbbwwwbw"
            Case "59" : returnstrichcode = "bbbwwwbbwbw"
            Case "60" : returnstrichcode = "bbbwbbbbwbw"
            Case "61" : returnstrichcode = "bbwwbwwwwbw"
            Case "62" : returnstrichcode = "bbbbwwwbwbw"
            Case "63" : returnstrichcode = "bwbwwbbwwww"
            Case "64" : returnstrichcode = "bwbwwwwbbww"
            Case "65" : returnstrichcode = "bwwbwbbwwww"
            Case "66" : returnstrichcode = "bwwbwwwwbbw"
            Case "67" : returnstrichcode = "bwwwwbwbbww"
            Case "68" : returnstrichcode = "bwwwwbwwbbw"
            Case "69" : returnstrichcode = "bwbbwwbwwww"
            Case "70" : returnstrichcode = "bwbbwwwwbww"
            Case "71" : returnstrichcode = "bwwbbwbwwww"
            Case "72" : returnstrichcode = "bwwbbwwwwbw"
            Case "73" : returnstrichcode = "bwwwwbbwbww"
            Case "74" : returnstrichcode = "bwwwwbbwwbw"
            Case "75" : returnstrichcode = "bbwwwwbwwbw"
            Case "76" : returnstrichcode = "bbwwbwbwwww"
            Case "77" : returnstrichcode = "bbbbwbbbwbw"
            Case "78" : returnstrichcode = "bbwwwwbwbww"
            Case "79" : returnstrichcode = "bwwwbbbbwbw"
            Case "80" : returnstrichcode = "bwbwwbbbbww"
            Case "81" : returnstrichcode = "bwwbwbbbbww"
            Case "82" : returnstrichcode = "bwwbwwbbbbw"
            Case "83" : returnstrichcode = "bwbbbbwwbww"
            Case "84" : returnstrichcode = "bwwbbbbwbww"
            Case "85" : returnstrichcode = "bwwbbbbwwbw"
            Case "86" : returnstrichcode = "bbbbwbwwbww"
            Case "87" : returnstrichcode = "bbbbwwbwbww"
            Case "88" : returnstrichcode = "bbbbwwbwwbw"
            Case "89" : returnstrichcode = "bbwbbwbbbbw"
            Case "90" : returnstrichcode = "bbwbbbbwbbw"
            Case "91" : returnstrichcode = "bbbbwbbwbbw"
            Case "92" : returnstrichcode = "bwbwbbbbwww"
            Case "93" : returnstrichcode = "bwbwwwbbbbw"
            Case "94" : returnstrichcode = "bwwwbwbbbbw" 'ganz rechts oben im Bild, horizontal gedreht (umgekehrt)
            Case "95" : returnstrichcode = "bwbbbbwbwww"
            Case "96" : returnstrichcode = "bwbbbbwwwbw"
            Case "97" : returnstrichcode = "bbbbwbwbwww"
            Case "98" : returnstrichcode = "bbbbwbwwwbw"
            Case "99" : returnstrichcode = "bwbbbwbbbbw"

            Case "Code B" : returnstrichcode = "bwbbbbwbbbw"
            Case "CodeA" : returnstrichcode = "bbbwbwbbbbw"
            Case "func1" : returnstrichcode = "bbbbwbwbbbw"

            Case "StartA" : returnstrichcode = "bbwbwwwwbww"
            Case "StartB" : returnstrichcode = "bbwbwwbwwww"
            Case "StartC" : returnstrichcode = "bbwbwwbbbww"
            Case "Stop" : returnstrichcode = "bbwwwbbbwbwbb"

            ' The numeric keys 100 to 106 give the same patterns as "Code B", "CodeA", "func1",
            ' the three start symbols and "Stop" above. Of these, 100, 101 and 102 are the check
            ' values that Mod 103 can produce beyond 99.
            Case "100" : returnstrichcode = "bwbbbbwbbbw"
            Case "101" : returnstrichcode = "bbbwbwbbbbw"
            Case "102" : returnstrichcode = "bbbbwbwbbbw"
            Case "103" : returnstrichcode = "bbwbwwwwbww"
            Case "104" : returnstrichcode = "bbwbwwbwwww"
            Case "105" : returnstrichcode = "bbwbwwbbbww"
            Case "106" : returnstrichcode = "bbwwwbbbwbwbb"
        End Select

        ' Callers append the result as text without checking it, so an unmatched key ends up as
        ' the letters of "false" in the module string.
        Return returnstrichcode
    End Function
#End Region

#End Region
End Class
