' Renders a numeric string as an Interleaved 2 of 5 style barcode bitmap. getBarcodeBitmap checks
' the input. getStrichcodeFolge turns the digits into a string of element codes: a is a narrow
' bar, b a wide bar, c a narrow space and d a wide space. getBarcode measures that string and then
' draws each element as a vertical line. The Groesse setter scales bar width, bar height and left
' offset together; until it is set, bars are 1 px narrow and 20 px high with no offset.
Imports System.Drawing
Imports System.Math
Public Class interleaved25
    ''' <summary>
    ''' Bar height in pixels; the Groesse setter makes it 20 times the scale.
    ''' </summary>
    Private _strHoehe As Integer = 20
    ''' <summary>
    ''' Width of a narrow element in pixels; wide elements are 2.5 times this.
    ''' </summary>
    Private _strBreite As Single = 1
    ''' <summary>
    ''' Scale factor; getBarcode also uses it for the left offset of 5 times its value, where
    ''' drawing starts.
    ''' </summary>
    Private _Groesse As Integer
    Public Function getBarcodeBitmap(ByVal Zahlenreihe As String, ByVal PruefzifferAnAus As Boolean) As Bitmap
        ' IsNumeric also accepts text with signs or a decimal point; a digit pair that contains
        ' such a character is dropped when the sequence is built.
        If IsNumeric(Zahlenreihe) Then
            Return getBarcode(getStrichcodeFolge(Zahlenreihe, PruefzifferAnAus), _strBreite, _strHoehe)
        Else
            ' Non-numeric input yields a blank 10 by 10 bitmap instead of throwing.
            Return New Bitmap(10, 10)
        End If
    End Function

    ''' <summary>
    ''' Maps one digit to its five-element pattern of b (wide) and s (narrow), each with exactly two
    ''' wide elements; any other character gives the marker "false".
    ''' </summary>
    Private Function getStrichCodeVonZahl(ByVal Zahl As String) As String
        Dim toreturn As String = String.Empty
        Try
            Select Case Zahl
                Case "0"
                    toreturn = "ssbbs"
                Case "1"
                    toreturn = "bsssb"
                Case "2"
                    toreturn = "sbssb"
                Case "3"
                    toreturn = "bbsss"
                Case "4"
                    toreturn = "ssbsb"
                Case "5"
                    toreturn = "bsbss"
                Case "6"
                    toreturn = "sbbss"
                Case "7"
                    toreturn = "sssbb"
                Case "8"
                    toreturn = "bssbs"
                Case "9"
                    toreturn = "sbsbs"
                Case Else
                    toreturn = "false"
            End Select
        Catch ex As Exception
            toreturn = "false"
        End Try
        Return toreturn
    End Function

    ''' <summary>
    ''' Takes the digits in pairs: the first digit's pattern gives the bars and the second digit's
    ''' pattern gives the spaces, alternating bar and space five times per pair.
    ''' </summary>
    Private Function getStrichcodeFolge(ByVal Zahlenkette As String, ByVal pruefzifferAnAus As Boolean) As String
        Dim toreturn As String = String.Empty
        Try
            ' Start pattern: narrow bar, narrow space, narrow bar, narrow space.
            toreturn = "acac"
            If pruefzifferAnAus Then
                ' The appended digit is the number's own value mod 10, so "123" becomes "1233".
                Zahlenkette += (CDbl(Zahlenkette) Mod 10).ToString
            End If
            ' Digits are consumed in pairs, so an odd-length string gets a leading zero, for
            ' example "12345" becomes "012345".
            If Zahlenkette.Length Mod 2 <> 0 Then
                Zahlenkette = "0" + Zahlenkette
            End If
            Dim stück1 As String = String.Empty
            Dim stück2 As String = String.Empty
            For i = 0 To Zahlenkette.Length - 1 Step 2
                stück1 = getStrichCodeVonZahl(Zahlenkette(i))
                stück2 = getStrichCodeVonZahl(Zahlenkette(i + 1))
                ' A pair containing a non-digit is skipped whole, which keeps bars and spaces
                ' paired.
                If stück1 <> "false" And stück2 <> "false" Then
                    ' Example pair "12": 1 = bsssb and 2 = sbssb interleave to "bcadacacbd".
                    For Zeichenstelle As Integer = 0 To 4
                        Select Case stück1(Zeichenstelle)
                            Case "b"
                                toreturn += "b"
                            Case "s"
                                toreturn += "a"
                            Case Else
                                toreturn += "x"
                        End Select
                        Select Case stück2(Zeichenstelle)
                            Case "b"
                                toreturn += "d"
                            Case "s"
                                toreturn += "c"
                            Case Else
                                toreturn += "x"
                        End Select
                    Next
                End If
            Next
            ' Stop pattern: wide bar, narrow space, narrow bar.
            toreturn = toreturn & "bca"
        Catch ex As Exception
            toreturn = "false"
        End Try
        Return toreturn
    End Function

    ''' <summary>
    ''' Computes the width first so the bitmap fits the code. Every digit pair adds 4 wide and 6
    ''' narrow elements, which is 16 narrow widths.
    ''' </summary>
    Private Function getBarcode(ByVal strichCodeFolge As String, ByVal strichbreite As Single, ByVal strichHoehe As Integer) As Bitmap
        Try
            Dim NSS As Single = 1 * strichbreite
            Dim WSS As Single = 2.5 * strichbreite
            ' Fixed margin of 8.5 narrow widths plus 5 px. For "1233" at width 1: 13.5 + 4 for the
            ' start + 32 for two pairs + 4.5 for the stop = 54 px.
            Dim gesamtbreite As Single = 6 * strichbreite + 2.5 * strichbreite + 5
            For Strich As Integer = 0 To strichCodeFolge.Length - 1
                Select Case strichCodeFolge(Strich)
                    Case "a"
                        gesamtbreite += NSS
                    Case "b"
                        gesamtbreite += WSS
                    Case "c"
                        gesamtbreite += NSS
                    Case "d"
                        gesamtbreite += WSS
                End Select
            Next


            ' CInt rounds a fractional total width to a whole pixel count.
            Dim img As Bitmap = New Bitmap(CInt(gesamtbreite), strichHoehe)
            Dim g As Graphics = Graphics.FromImage(img)
            Dim pSW_VS As Pen = New Pen(Color.Black, NSS)
            Dim pSW_BS As Pen = New Pen(Color.Black, WSS)
            Dim pWS_VS As Pen = New Pen(Color.White, NSS)
            Dim pWS_BS As Pen = New Pen(Color.White, WSS)

            g.Clear(Color.White)
            ' The left offset scales with Groesse and is 0 until Groesse is set.
            Dim AnfangsX As Single = 5 * _Groesse
            For Strich As Integer = 0 To strichCodeFolge.Length - 1
                Select Case strichCodeFolge(Strich)
                    Case "a"
                        ' Each line is drawn at the centre of its slot with a pen as wide as the
                        ' slot, so it fills the slot exactly; spaces are drawn in white over the
                        ' white background.
                        g.DrawLine(pSW_VS, AnfangsX + NSS / 2, 0, AnfangsX + NSS / 2, strichHoehe)
                        AnfangsX += NSS
                    Case "b"
                        g.DrawLine(pSW_BS, AnfangsX + WSS / 2, 0, AnfangsX + WSS / 2, strichHoehe)
                        AnfangsX += WSS
                    Case "c"
                        g.DrawLine(pWS_VS, AnfangsX + NSS / 2, 0, AnfangsX + NSS / 2, strichHoehe)
                        AnfangsX += NSS
                    Case "d"
                        g.DrawLine(pWS_BS, AnfangsX + WSS / 2, 0, AnfangsX + WSS / 2, strichHoehe)
                        AnfangsX += WSS
                End Select
            Next

            pSW_VS.Dispose()
            pSW_BS.Dispose()
            pWS_VS.Dispose()
            pWS_BS.Dispose()
            g.Dispose()
            Return img
        Catch ex As Exception
            ' Any failure while building or drawing yields a blank bitmap 10 px wide at the
            ' requested height.
            Return New Bitmap(10, strichHoehe)
        End Try
    End Function

    Public Property Groesse() As Integer
        Get
            Return _Groesse
        End Get
        Set(ByVal value As Integer)
            _Groesse = value
            ' Narrow width equals the scale, so Groesse = 2 gives bars 2 px narrow, 5 px wide and
            ' 40 px high, starting at x = 10.
            _strBreite = value * 1
            _strHoehe = value * 20
        End Set
    End Property
End Class
