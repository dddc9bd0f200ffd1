Option Strict Off
Option Explicit On

Partial Public Class dsLorvinixDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ArtikelRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetVerpackungseinheitNull()
            Me(Me.tableArtikel.VerpackungseinheitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsMengeneinheitNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.MengeneinheitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetMengeneinheitNull()
            Me(Me.tableArtikel.MengeneinheitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsBezeichnungKurzNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.BezeichnungKurzColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetBezeichnungKurzNull()
            Me(Me.tableArtikel.BezeichnungKurzColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsBezeichnung_langNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.Bezeichnung_langColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetBezeichnung_langNull()
            Me(Me.tableArtikel.Bezeichnung_langColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsBeschreibungNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.BeschreibungColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetBeschreibungNull()
            Me(Me.tableArtikel.BeschreibungColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsArtikelbildNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.ArtikelbildColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetArtikelbildNull()
            Me(Me.tableArtikel.ArtikelbildColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsEANNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.EANColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetEANNull()
            Me(Me.tableArtikel.EANColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsArtikelkennzeichenNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.ArtikelkennzeichenColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetArtikelkennzeichenNull()
            Me(Me.tableArtikel.ArtikelkennzeichenColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsLagerortNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.LagerortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetLagerortNull()
            Me(Me.tableArtikel.LagerortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsMinNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.MinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetMinNull()
            Me(Me.tableArtikel.MinColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsMaxNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.MaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetMaxNull()
            Me(Me.tableArtikel.MaxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsRichtmengeNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.RichtmengeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetRichtmengeNull()
            Me(Me.tableArtikel.RichtmengeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsLieferantenArtikelnummerNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.LieferantenArtikelnummerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetLieferantenArtikelnummerNull()
            Me(Me.tableArtikel.LieferantenArtikelnummerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsKategorieNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.KategorieColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetKategorieNull()
            Me(Me.tableArtikel.KategorieColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsProduktgruppeNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.ProduktgruppeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetProduktgruppeNull()
            Me(Me.tableArtikel.ProduktgruppeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Function IsPositionNull() As Boolean
            Return Me.IsNull(Me.tableArtikel.PositionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Sub SetPositionNull()
            Me(Me.tableArtikel.PositionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AuftragspositionenRow
        Inherits Global.System.Data.DataRow

        Private tableAuftragspositionen As AuftragspositionenDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAuftragspositionen = CType(Me.Table, AuftragspositionenDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property ID() As Long
            Get
                Return CType(Me(Me.tableAuftragspositionen.IDColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableAuftragspositionen.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property BELSAROArtikelnummer() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.BELSAROArtikelnummerColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BELSAROArtikelnummer in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.BELSAROArtikelnummerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property ProduzentenArtikelnummer() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.ProduzentenArtikelnummerColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ProduzentenArtikelnummer in Tabelle Auftragspositionen is" & _
                            "t DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.ProduzentenArtikelnummerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property EAN() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.EANColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EAN in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.EANColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property EigeneArtikelnummer() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.EigeneArtikelnummerColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EigeneArtikelnummer in Tabelle Auftragspositionen ist DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.EigeneArtikelnummerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Bezeichnungkurz() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.BezeichnungkurzColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bezeichnungkurz in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.BezeichnungkurzColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Bestellmenge() As Double
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.BestellmengeColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bestellmenge in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableAuftragspositionen.BestellmengeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Preis() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.PreisColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Preis in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.PreisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Informationen() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.InformationenColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Informationen in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.InformationenColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property LieferbareMenge() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.LieferbareMengeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte LieferbareMenge in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.LieferbareMengeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property BELSAROInformation() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.BELSAROInformationColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte BELSAROInformation in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.BELSAROInformationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Artikelkommission() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.ArtikelkommissionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Artikelkommission in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.ArtikelkommissionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Preisdimension() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.PreisdimensionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Preisdimension in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.PreisdimensionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property VPE() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.VPEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VPE in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.VPEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property MngEn() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.MngEnColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MngEn in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.MngEnColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Artikelzusatzbemerkung() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.ArtikelzusatzbemerkungColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Artikelzusatzbemerkung in Tabelle Auftragspositionen ist DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.ArtikelzusatzbemerkungColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Breite() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.BreiteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Breite in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.BreiteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Hoehe() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.HoeheColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Hoehe in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.HoeheColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Min() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.MinColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Min in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.MinColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Max() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.MaxColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Max in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.MaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Richtmenge() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.RichtmengeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Richtmenge in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.RichtmengeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Lagerort() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.LagerortColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Lagerort in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.LagerortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Artikelkennzeichen() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.ArtikelkennzeichenColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Artikelkennzeichen in Tabelle Auftragspositionen ist DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.ArtikelkennzeichenColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
         Public Property Artikelauftragsart() As String
            Get
                Try
                    Return CType(Me(Me.tableAuftragspositionen.ArtikelauftragsartColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Artikelauftragsart in Tabelle Auftragspositionen ist DBNull" & _
                            ".", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAuftragspositionen.ArtikelauftragsartColumn) = value
            End Set
        End Property

    End Class

End Class
