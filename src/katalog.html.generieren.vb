' Writes a list of Artikel objects to a file as a product catalogue. It can write either an XML
' document that links an XSL stylesheet or a hand-built HTML page. Both methods read the image
' base address from application settings. Any exception is only shown in a message box, so callers
' get no sign that writing failed.
Imports System.Xml
Imports System.Xml.Linq
Public Class htmlKatalog
    Sub New()

    End Sub

    ''' <summary>
    ''' Builds one Artikel child per list entry under Artikelliste and places it under the root
    ''' element; an empty list still writes a file with an empty Artikelliste.
    ''' </summary>
    Sub styleDefault(ByVal Artikelliste As List(Of Artikel), ByVal zielDateipfad As String)
        Try


            Dim artikellisteElement As XElement
            Dim artikelElement As XElement

            Dim wurzelElement As XElement


            'Aktueller Artikelstamm
            artikellisteElement = New XElement("Artikelliste")
            For Each at In Artikelliste

                'Artikel
                artikelElement = New XElement("Artikel")

                'Attribute
                artikelElement.Add(New XElement("Bestellnummer", at.BELSAROArtikelnummer))
                artikelElement.Add(New XElement("Bezeichnung", at.Bezeichnung))
                artikelElement.Add(New XElement("Produzentenartikelnummer", at.Lieferantenartikelnummer))
                artikelElement.Add(New XElement("G-Tin", at.EAN))
                artikelElement.Add(New XElement("Verpackungseinheit", at.VPE))
                artikelElement.Add(New XElement("Mengeneinheit", at.Mengeneinheit))
                ' The image address comes from the article number: with number 4711 it becomes the
                ' configured root URL followed by /vbhpictures/PIC/PIC4711.jpg, the same pattern
                ' the HTML variant uses.
                artikelElement.Add(New XElement("BildURL", My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & at.BELSAROArtikelnummer & ".jpg"))
                artikelElement.Add(New XElement("Preis", at.Preis))

                artikellisteElement.Add(artikelElement)
            Next


            Dim Kopfdaten As XElement
            Kopfdaten = New XElement("Kopfdaten")

            Kopfdaten.Add(New XElement("Erstellungsdatum", Now.ToString))

            Dim docr As XDocument
            docr = New XDocument

            ' The stylesheet instruction is added before the root element so that it precedes the
            ' root in the saved file.
            docr.Add(New XProcessingInstruction("xml-stylesheet", "type='text/xsl' href='http://katalog.example/stylesheets/lorvinixDefaultStyle.xsl'"))
            wurzelElement = New XElement("belsaro-lorvinix")

            wurzelElement.Add(artikellisteElement)


            docr.Add(wurzelElement)


            ' Save overwrites any existing file at the target path.
            docr.Save(zielDateipfad)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Concatenates the page as one string, with one div per article holding name, number, price
    ''' and image; the page title is read from the Startform text box, and default.css is imported
    ''' relative to the page's location.
    ''' </summary>
    Sub styleDefaultHTML(ByVal Artikelliste As List(Of Artikel), ByVal zielDateipfad As String)
        Try
            Dim qu As String
            Dim gr As String

            ' ChrW(34) is the double quote, kept in qu to wrap attribute values.
            qu = ChrW(34)
            gr = "<html><head><title>" & Startform.TextBoxKommission.Text & "</title><style type=" & qu & "text/css" & qu & ">@import url(default.css);</style></head>"

            For Each at In Artikelliste
                gr = gr & "<div id=" & qu & "artikel" & qu & ">"
                gr = gr & "<p><a id=" & qu & "bezeichnung" & qu & ">" & at.Bezeichnung & "</a></p>"
                gr = gr & "<p><a id=" & qu & "artikelnummer" & qu & ">" & at.BELSAROArtikelnummer & "</a></p>"
                gr = gr & "<p><a id=" & qu & "preis" & qu & ">" & at.Preis & "</a></p>"
                gr = gr & "<p><img src=" & qu & My.Settings.Belsaro24RootUrl & "/vbhpictures/PIC/PIC" & at.BELSAROArtikelnummer & ".jpg" & qu & " alt=" & qu & at.BELSAROArtikelnummer & qu & "></p>"
                gr = gr & "</div>"

            Next

            gr = gr & "</html>"

            ' False as the append flag replaces existing file content.
            My.Computer.FileSystem.WriteAllText(zielDateipfad, gr, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
