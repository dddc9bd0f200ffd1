Option Strict Off
Option Explicit On

Partial Public Class dsLorvinixDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AuftragspositionenRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PreisSumme() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.PreisSummeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PreisSumme in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.PreisSummeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LieferantenArtikelnummer() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.LieferantenArtikelnummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte LieferantenArtikelnummer in Tabelle Auftragspositionen ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.LieferantenArtikelnummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Kategorie() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.KategorieColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Kategorie in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.KategorieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Produktgruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.ProduktgruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Produktgruppe in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.ProduktgruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Strukturverlauf() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.StrukturverlaufColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Strukturverlauf in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.StrukturverlaufColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RALWert() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.RALWertColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte RALWert in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.RALWertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_W_TYP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_W_TYPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_W_TYP in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_W_TYPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_W_FARBE() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_W_FARBEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_W_FARBE in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_W_FARBEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_W_AUSLADUNG() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_W_AUSLADUNGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_W_AUSLADUNG in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_W_AUSLADUNGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FB_FORM() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.FB_FORMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FB_FORM in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.FB_FORMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FB_ANSCHRAUBSTEG() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.FB_ANSCHRAUBSTEGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FB_ANSCHRAUBSTEG in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.FB_ANSCHRAUBSTEGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_W_ABSCHLUSS_L() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_W_ABSCHLUSS_LColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_W_ABSCHLUSS_L in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_W_ABSCHLUSS_LColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_W_ABSCHLUSS_R() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_W_ABSCHLUSS_RColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_W_ABSCHLUSS_R in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_W_ABSCHLUSS_RColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_W_FARBE_SK() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_W_FARBE_SKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_W_FARBE_SK in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_W_FARBE_SKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FB_POSITIONSTEXT() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.FB_POSITIONSTEXTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FB_POSITIONSTEXT in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.FB_POSITIONSTEXTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_SPRELA_TYP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_SPRELA_TYPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_SPRELA_TYP in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_SPRELA_TYPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_SPRELA_FARBE() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_SPRELA_FARBEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_SPRELA_FARBE in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_SPRELA_FARBEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_SPRELA_AUSLADUNG() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_SPRELA_AUSLADUNGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_SPRELA_AUSLADUNG in Tabelle Auftragspositionen ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_SPRELA_AUSLADUNGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_GTEQ_TYP() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_GTEQ_TYPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_GTEQ_TYP in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_GTEQ_TYPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_GTEQ_FARBE() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_GTEQ_FARBEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_GTEQ_FARBE in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_GTEQ_FARBEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFB_GTEQ_AUSLADUNG() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.IFB_GTEQ_AUSLADUNGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IFB_GTEQ_AUSLADUNG in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.IFB_GTEQ_AUSLADUNGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FB_ANTIDROEHN() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.FB_ANTIDROEHNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte FB_ANTIDROEHN in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.FB_ANTIDROEHNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ArtikelPositionstext() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftragspositionen.ArtikelPositionstextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ArtikelPositionstext in Tabelle Auftragspositionen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftragspositionen.ArtikelPositionstextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBELSAROArtikelnummerNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.BELSAROArtikelnummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBELSAROArtikelnummerNull()
            Me(Me.tableAuftragspositionen.BELSAROArtikelnummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProduzentenArtikelnummerNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.ProduzentenArtikelnummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProduzentenArtikelnummerNull()
            Me(Me.tableAuftragspositionen.ProduzentenArtikelnummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEANNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.EANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEANNull()
            Me(Me.tableAuftragspositionen.EANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEigeneArtikelnummerNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.EigeneArtikelnummerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEigeneArtikelnummerNull()
            Me(Me.tableAuftragspositionen.EigeneArtikelnummerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBezeichnungkurzNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.BezeichnungkurzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBezeichnungkurzNull()
            Me(Me.tableAuftragspositionen.BezeichnungkurzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBestellmengeNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.BestellmengeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBestellmengeNull()
            Me(Me.tableAuftragspositionen.BestellmengeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPreisNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.PreisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPreisNull()
            Me(Me.tableAuftragspositionen.PreisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsInformationenNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.InformationenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetInformationenNull()
            Me(Me.tableAuftragspositionen.InformationenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLieferbareMengeNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.LieferbareMengeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLieferbareMengeNull()
            Me(Me.tableAuftragspositionen.LieferbareMengeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBELSAROInformationNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.BELSAROInformationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBELSAROInformationNull()
            Me(Me.tableAuftragspositionen.BELSAROInformationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsArtikelkommissionNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.ArtikelkommissionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetArtikelkommissionNull()
            Me(Me.tableAuftragspositionen.ArtikelkommissionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPreisdimensionNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.PreisdimensionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPreisdimensionNull()
            Me(Me.tableAuftragspositionen.PreisdimensionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVPENull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.VPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVPENull()
            Me(Me.tableAuftragspositionen.VPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMngEnNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.MngEnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMngEnNull()
            Me(Me.tableAuftragspositionen.MngEnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsArtikelzusatzbemerkungNull() As Boolean
            Return Me.IsNull(Me.tableAuftragspositionen.ArtikelzusatzbemerkungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetArtikelzusatzbemerkungNull()
            Me(Me.tableAuftragspositionen.ArtikelzusatzbemerkungColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
