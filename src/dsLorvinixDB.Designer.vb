Option Strict Off
Option Explicit On

Partial Public Class dsLorvinixDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AuftragspositionenDataTable
        Inherits Global.System.Data.TypedTableBase(Of AuftragspositionenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_W_ABSCHLUSS_RColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_W_ABSCHLUSS_R
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_W_FARBE_SKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_W_FARBE_SK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FB_POSITIONSTEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFB_POSITIONSTEXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_SPRELA_TYPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_SPRELA_TYP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_SPRELA_FARBEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_SPRELA_FARBE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_SPRELA_AUSLADUNGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_SPRELA_AUSLADUNG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_GTEQ_TYPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_GTEQ_TYP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_GTEQ_FARBEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_GTEQ_FARBE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFB_GTEQ_AUSLADUNGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFB_GTEQ_AUSLADUNG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FB_ANTIDROEHNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFB_ANTIDROEHN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ArtikelPositionstextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtikelPositionstext
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AuftragspositionenRow
            Get
                Return CType(Me.Rows(index),AuftragspositionenRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragspositionenRowChanging As AuftragspositionenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragspositionenRowChanged As AuftragspositionenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragspositionenRowDeleting As AuftragspositionenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragspositionenRowDeleted As AuftragspositionenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddAuftragspositionenRow(ByVal row As AuftragspositionenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAuftragspositionenRow(ByVal BELSAROArtikelnummer As String, ByVal ProduzentenArtikelnummer As String, ByVal EAN As String, ByVal EigeneArtikelnummer As String, ByVal Bezeichnungkurz As String, ByVal Bestellmenge As Double, ByVal Preis As String, ByVal Informationen As String, ByVal LieferbareMenge As String, ByVal BELSAROInformation As String, ByVal Artikelkommission As String, ByVal Preisdimension As String, ByVal VPE As String, ByVal MngEn As String, ByVal Artikelzusatzbemerkung As String, ByVal Breite As String, ByVal Hoehe As String, ByVal Min As String, ByVal Max As String, ByVal Richtmenge As String, ByVal Lagerort As String, ByVal Artikelkennzeichen As String, ByVal Artikelauftragsart As String, ByVal PreisSumme As String, ByVal LieferantenArtikelnummer As String, ByVal Kategorie As String, ByVal Produktgruppe As String, ByVal Strukturverlauf As String, ByVal RALWert As String, ByVal IFB_W_TYP As String, ByVal IFB_W_FARBE As String, ByVal IFB_W_AUSLADUNG As String, ByVal FB_FORM As String, ByVal FB_ANSCHRAUBSTEG As String, ByVal IFB_W_ABSCHLUSS_L As String, ByVal IFB_W_ABSCHLUSS_R As String, ByVal IFB_W_FARBE_SK As String, ByVal FB_POSITIONSTEXT As String, ByVal IFB_SPRELA_TYP As String, ByVal IFB_SPRELA_FARBE As String, ByVal IFB_SPRELA_AUSLADUNG As String, ByVal IFB_GTEQ_TYP As String, ByVal IFB_GTEQ_FARBE As String, ByVal IFB_GTEQ_AUSLADUNG As String, ByVal FB_ANTIDROEHN As String, ByVal ArtikelPositionstext As String) As AuftragspositionenRow
            Dim rowAuftragspositionenRow As AuftragspositionenRow = CType(Me.NewRow,AuftragspositionenRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, BELSAROArtikelnummer, ProduzentenArtikelnummer, EAN, EigeneArtikelnummer, Bezeichnungkurz, Bestellmenge, Preis, Informationen, LieferbareMenge, BELSAROInformation, Artikelkommission, Preisdimension, VPE, MngEn, Artikelzusatzbemerkung, Breite, Hoehe, Min, Max, Richtmenge, Lagerort, Artikelkennzeichen, Artikelauftragsart, PreisSumme, LieferantenArtikelnummer, Kategorie, Produktgruppe, Strukturverlauf, RALWert, IFB_W_TYP, IFB_W_FARBE, IFB_W_AUSLADUNG, FB_FORM, FB_ANSCHRAUBSTEG, IFB_W_ABSCHLUSS_L, IFB_W_ABSCHLUSS_R, IFB_W_FARBE_SK, FB_POSITIONSTEXT, IFB_SPRELA_TYP, IFB_SPRELA_FARBE, IFB_SPRELA_AUSLADUNG, IFB_GTEQ_TYP, IFB_GTEQ_FARBE, IFB_GTEQ_AUSLADUNG, FB_ANTIDROEHN, ArtikelPositionstext}
            rowAuftragspositionenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAuftragspositionenRow)
            Return rowAuftragspositionenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As AuftragspositionenRow
            Return CType(Me.Rows.Find(New Object() {ID}),AuftragspositionenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AuftragspositionenDataTable = CType(MyBase.Clone,AuftragspositionenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AuftragspositionenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnBELSAROArtikelnummer = MyBase.Columns("BELSAROArtikelnummer")
            Me.columnProduzentenArtikelnummer = MyBase.Columns("ProduzentenArtikelnummer")
            Me.columnEAN = MyBase.Columns("EAN")
            Me.columnEigeneArtikelnummer = MyBase.Columns("EigeneArtikelnummer")
            Me.columnBezeichnungkurz = MyBase.Columns("Bezeichnungkurz")
            Me.columnBestellmenge = MyBase.Columns("Bestellmenge")
            Me.columnPreis = MyBase.Columns("Preis")
            Me.columnInformationen = MyBase.Columns("Informationen")
            Me.columnLieferbareMenge = MyBase.Columns("LieferbareMenge")
            Me.columnBELSAROInformation = MyBase.Columns("BELSAROInformation")
            Me.columnArtikelkommission = MyBase.Columns("Artikelkommission")
            Me.columnPreisdimension = MyBase.Columns("Preisdimension")
            Me.columnVPE = MyBase.Columns("VPE")
            Me.columnMngEn = MyBase.Columns("MngEn")
            Me.columnArtikelzusatzbemerkung = MyBase.Columns("Artikelzusatzbemerkung")
            Me.columnBreite = MyBase.Columns("Breite")
            Me.columnHoehe = MyBase.Columns("Hoehe")
            Me.columnMin = MyBase.Columns("Min")
            Me.columnMax = MyBase.Columns("Max")
            Me.columnRichtmenge = MyBase.Columns("Richtmenge")
            Me.columnLagerort = MyBase.Columns("Lagerort")
            Me.columnArtikelkennzeichen = MyBase.Columns("Artikelkennzeichen")
            Me.columnArtikelauftragsart = MyBase.Columns("Artikelauftragsart")
            Me.columnPreisSumme = MyBase.Columns("PreisSumme")
            Me.columnLieferantenArtikelnummer = MyBase.Columns("LieferantenArtikelnummer")
            Me.columnKategorie = MyBase.Columns("Kategorie")
            Me.columnProduktgruppe = MyBase.Columns("Produktgruppe")
            Me.columnStrukturverlauf = MyBase.Columns("Strukturverlauf")
            Me.columnRALWert = MyBase.Columns("RALWert")
            Me.columnIFB_W_TYP = MyBase.Columns("IFB_W_TYP")
            Me.columnIFB_W_FARBE = MyBase.Columns("IFB_W_FARBE")
            Me.columnIFB_W_AUSLADUNG = MyBase.Columns("IFB_W_AUSLADUNG")
            Me.columnFB_FORM = MyBase.Columns("FB_FORM")
            Me.columnFB_ANSCHRAUBSTEG = MyBase.Columns("FB_ANSCHRAUBSTEG")
            Me.columnIFB_W_ABSCHLUSS_L = MyBase.Columns("IFB_W_ABSCHLUSS_L")
            Me.columnIFB_W_ABSCHLUSS_R = MyBase.Columns("IFB_W_ABSCHLUSS_R")
            Me.columnIFB_W_FARBE_SK = MyBase.Columns("IFB_W_FARBE_SK")
            Me.columnFB_POSITIONSTEXT = MyBase.Columns("FB_POSITIONSTEXT")
            Me.columnIFB_SPRELA_TYP = MyBase.Columns("IFB_SPRELA_TYP")
            Me.columnIFB_SPRELA_FARBE = MyBase.Columns("IFB_SPRELA_FARBE")
            Me.columnIFB_SPRELA_AUSLADUNG = MyBase.Columns("IFB_SPRELA_AUSLADUNG")
            Me.columnIFB_GTEQ_TYP = MyBase.Columns("IFB_GTEQ_TYP")
            Me.columnIFB_GTEQ_FARBE = MyBase.Columns("IFB_GTEQ_FARBE")
            Me.columnIFB_GTEQ_AUSLADUNG = MyBase.Columns("IFB_GTEQ_AUSLADUNG")
            Me.columnFB_ANTIDROEHN = MyBase.Columns("FB_ANTIDROEHN")
            Me.columnArtikelPositionstext = MyBase.Columns("ArtikelPositionstext")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnBELSAROArtikelnummer = New Global.System.Data.DataColumn("BELSAROArtikelnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBELSAROArtikelnummer)
            Me.columnProduzentenArtikelnummer = New Global.System.Data.DataColumn("ProduzentenArtikelnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduzentenArtikelnummer)
            Me.columnEAN = New Global.System.Data.DataColumn("EAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEAN)
            Me.columnEigeneArtikelnummer = New Global.System.Data.DataColumn("EigeneArtikelnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEigeneArtikelnummer)
            Me.columnBezeichnungkurz = New Global.System.Data.DataColumn("Bezeichnungkurz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBezeichnungkurz)
            Me.columnBestellmenge = New Global.System.Data.DataColumn("Bestellmenge", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBestellmenge)
            Me.columnPreis = New Global.System.Data.DataColumn("Preis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreis)
            Me.columnInformationen = New Global.System.Data.DataColumn("Informationen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInformationen)
            Me.columnLieferbareMenge = New Global.System.Data.DataColumn("LieferbareMenge", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLieferbareMenge)
            Me.columnBELSAROInformation = New Global.System.Data.DataColumn("BELSAROInformation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBELSAROInformation)
            Me.columnArtikelkommission = New Global.System.Data.DataColumn("Artikelkommission", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtikelkommission)
            Me.columnPreisdimension = New Global.System.Data.DataColumn("Preisdimension", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreisdimension)
            Me.columnVPE = New Global.System.Data.DataColumn("VPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPE)
            Me.columnMngEn = New Global.System.Data.DataColumn("MngEn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMngEn)
            Me.columnArtikelzusatzbemerkung = New Global.System.Data.DataColumn("Artikelzusatzbemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtikelzusatzbemerkung)
            Me.columnBreite = New Global.System.Data.DataColumn("Breite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreite)
            Me.columnHoehe = New Global.System.Data.DataColumn("Hoehe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoehe)
            Me.columnMin = New Global.System.Data.DataColumn("Min", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMin)
            Me.columnMax = New Global.System.Data.DataColumn("Max", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMax)
            Me.columnRichtmenge = New Global.System.Data.DataColumn("Richtmenge", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRichtmenge)
            Me.columnLagerort = New Global.System.Data.DataColumn("Lagerort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLagerort)
            Me.columnArtikelkennzeichen = New Global.System.Data.DataColumn("Artikelkennzeichen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtikelkennzeichen)
            Me.columnArtikelauftragsart = New Global.System.Data.DataColumn("Artikelauftragsart", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtikelauftragsart)
            Me.columnPreisSumme = New Global.System.Data.DataColumn("PreisSumme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreisSumme)
            Me.columnLieferantenArtikelnummer = New Global.System.Data.DataColumn("LieferantenArtikelnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLieferantenArtikelnummer)
            Me.columnKategorie = New Global.System.Data.DataColumn("Kategorie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKategorie)
            Me.columnProduktgruppe = New Global.System.Data.DataColumn("Produktgruppe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduktgruppe)
            Me.columnStrukturverlauf = New Global.System.Data.DataColumn("Strukturverlauf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStrukturverlauf)
            Me.columnRALWert = New Global.System.Data.DataColumn("RALWert", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRALWert)
            Me.columnIFB_W_TYP = New Global.System.Data.DataColumn("IFB_W_TYP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_W_TYP)
            Me.columnIFB_W_FARBE = New Global.System.Data.DataColumn("IFB_W_FARBE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_W_FARBE)
            Me.columnIFB_W_AUSLADUNG = New Global.System.Data.DataColumn("IFB_W_AUSLADUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_W_AUSLADUNG)
            Me.columnFB_FORM = New Global.System.Data.DataColumn("FB_FORM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFB_FORM)
            Me.columnFB_ANSCHRAUBSTEG = New Global.System.Data.DataColumn("FB_ANSCHRAUBSTEG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFB_ANSCHRAUBSTEG)
            Me.columnIFB_W_ABSCHLUSS_L = New Global.System.Data.DataColumn("IFB_W_ABSCHLUSS_L", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_W_ABSCHLUSS_L)
            Me.columnIFB_W_ABSCHLUSS_R = New Global.System.Data.DataColumn("IFB_W_ABSCHLUSS_R", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_W_ABSCHLUSS_R)
            Me.columnIFB_W_FARBE_SK = New Global.System.Data.DataColumn("IFB_W_FARBE_SK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_W_FARBE_SK)
            Me.columnFB_POSITIONSTEXT = New Global.System.Data.DataColumn("FB_POSITIONSTEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFB_POSITIONSTEXT)
            Me.columnIFB_SPRELA_TYP = New Global.System.Data.DataColumn("IFB_SPRELA_TYP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_SPRELA_TYP)
            Me.columnIFB_SPRELA_FARBE = New Global.System.Data.DataColumn("IFB_SPRELA_FARBE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_SPRELA_FARBE)
            Me.columnIFB_SPRELA_AUSLADUNG = New Global.System.Data.DataColumn("IFB_SPRELA_AUSLADUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_SPRELA_AUSLADUNG)
            Me.columnIFB_GTEQ_TYP = New Global.System.Data.DataColumn("IFB_GTEQ_TYP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_GTEQ_TYP)
            Me.columnIFB_GTEQ_FARBE = New Global.System.Data.DataColumn("IFB_GTEQ_FARBE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_GTEQ_FARBE)
            Me.columnIFB_GTEQ_AUSLADUNG = New Global.System.Data.DataColumn("IFB_GTEQ_AUSLADUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFB_GTEQ_AUSLADUNG)
            Me.columnFB_ANTIDROEHN = New Global.System.Data.DataColumn("FB_ANTIDROEHN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFB_ANTIDROEHN)
            Me.columnArtikelPositionstext = New Global.System.Data.DataColumn("ArtikelPositionstext", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtikelPositionstext)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnBELSAROArtikelnummer.MaxLength = 50
            Me.columnProduzentenArtikelnummer.MaxLength = 50
            Me.columnEAN.MaxLength = 20
            Me.columnEigeneArtikelnummer.MaxLength = 50
            Me.columnBezeichnungkurz.MaxLength = 2500
            Me.columnBestellmenge.DefaultValue = CType(0,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAuftragspositionenRow() As AuftragspositionenRow
            Return CType(Me.NewRow,AuftragspositionenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AuftragspositionenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AuftragspositionenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AuftragspositionenRowChanged(Me, New AuftragspositionenRowChangeEvent(CType(e.Row,AuftragspositionenRow), e.Action))
        End Sub
        
    End Class
    
End Class
