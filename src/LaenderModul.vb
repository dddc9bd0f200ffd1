Imports System.Data.SqlClient

''' <summary>
''' Holds country identifiers in two forms: descriptive key strings and short two-character codes.
''' Nothing in the module links a key to its code. The two public fields hold the current selection
''' and start as the German key and "01". They are independent module-wide variables, so code that
''' assigns one of them does not update the other. Both must be set together to stay consistent.
''' </summary>
Module LaenderModul

    Public Const LaenderkennzeichenDeutsch As String = "Deutschland"  ''B2C Shop
    Public Const LaenderkennzeichenDeutschThemenShopMontage As String = "DeutschlandThemenShopMontage"  ''B2C Shop
    Public Const LaenderkennzeichenDeutschVBHintern As String = "DeutschlandIntern"  ''VBHintern
    Public Const LaenderkennzeichenDeutschVBHinternNeu2014 As String = "DeutschlandInternNeu2014"  ''VBHintern
    Public Const LaenderkennzeichenBelgien As String = "Belgien"
    Public Const LaenderkennzeichenBelgienSylevio As String = "BelgienSylevio"
    Public Const LaenderkennzeichenGriechenland As String = "Griechenland"
    Public Const LaenderkennzeichenNiederlande As String = "Niederlande"
    Public Const LaenderkennzeichenItalien As String = "Italien"
    Public Const LaenderkennzeichenEngland As String = "England"
    Public Const LaenderkennzeichenTschechien As String = "Tschechien"


    Public Const LaenderkuerzelDeutschland As String = "01"
    Public Const LaenderkuerzelBelgienSylevio = "B3"
    Public Const LaenderkuerzelBelgien = "38"
    Public Const LaenderkuerzelNiederlande = "37"
    Public Const LaenderkuerzelItalienBozen = "16"
    Public Const LaenderkuerzelTschechien = "55"


    Public LaenderKennzeichen As String = LaenderkennzeichenDeutsch
    Public LaenderKuerzel As String = LaenderkuerzelDeutschland


End Module
