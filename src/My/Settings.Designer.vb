Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.8.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Automatische My.Settings-Speicherfunktion"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.shop.example//order/services/order")>  _
        Public ReadOnly Property BelriLin_ws_belsaro24_order_OrderService() As String
            Get
                Return CType(Me("BelriLin_ws_belsaro24_order_OrderService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.shop.example//logincheck/services/logincheck")>  _
        Public ReadOnly Property BelriLin_ws_belsaro24LogInCheck_LogincheckService() As String
            Get
                Return CType(Me("BelriLin_ws_belsaro24LogInCheck_LogincheckService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.shop.example//calculate_price/services/calculate_price")>  _
        Public ReadOnly Property BelriLin_ws_belsaro24_CalculatePrice_CalculatePriceService() As String
            Get
                Return CType(Me("BelriLin_ws_belsaro24_CalculatePrice_CalculatePriceService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.shop.example//assortment/services/assortment")>  _
        Public ReadOnly Property BelriLin_ws_belsaro24_Assortment_AssortmentService() As String
            Get
                Return CType(Me("BelriLin_ws_belsaro24_Assortment_AssortmentService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\assortment")>  _
        Public Property OrdnerSortimente() As String
            Get
                Return CType(Me("OrdnerSortimente"),String)
            End Get
            Set
                Me("OrdnerSortimente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\belsaro")>  _
        Public Property OrdnerStamm() As String
            Get
                Return CType(Me("OrdnerStamm"),String)
            End Get
            Set
                Me("OrdnerStamm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\settings")>  _
        Public Property OrdnerSettings() As String
            Get
                Return CType(Me("OrdnerSettings"),String)
            End Get
            Set
                Me("OrdnerSettings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\pics")>  _
        Public Property OrdnerBilder() As String
            Get
                Return CType(Me("OrdnerBilder"),String)
            End Get
            Set
                Me("OrdnerBilder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\temp")>  _
        Public Property OrdnerTempBilder() As String
            Get
                Return CType(Me("OrdnerTempBilder"),String)
            End Get
            Set
                Me("OrdnerTempBilder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\orders")>  _
        Public Property OrdnerBestellungenStamm() As String
            Get
                Return CType(Me("OrdnerBestellungenStamm"),String)
            End Get
            Set
                Me("OrdnerBestellungenStamm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\outstanding")>  _
        Public Property OrdnerOffeneBestellungen() As String
            Get
                Return CType(Me("OrdnerOffeneBestellungen"),String)
            End Get
            Set
                Me("OrdnerOffeneBestellungen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\template")>  _
        Public Property OrdnerBestellungenVorlage() As String
            Get
                Return CType(Me("OrdnerBestellungenVorlage"),String)
            End Get
            Set
                Me("OrdnerBestellungenVorlage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("noname")>  _
        Public Property ComPortName() As String
            Get
                Return CType(Me("ComPortName"),String)
            End Get
            Set
                Me("ComPortName") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/order/belsaroTransOrder.asmx")>  _
        Public ReadOnly Property BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder() As String
            Get
                Return CType(Me("BelriLin_ws_lorvinix_OrderV1_belsaroTransOrder"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\booked")>  _
        Public Property OrdnerBestellungenHistory() As String
            Get
                Return CType(Me("OrdnerBestellungenHistory"),String)
            End Get
            Set
                Me("OrdnerBestellungenHistory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("630")>  _
        Public Property BreiteVomSplitter() As Integer
            Get
                Return CType(Me("BreiteVomSplitter"),Integer)
            End Get
            Set
                Me("BreiteVomSplitter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BELSARO24Benutzername() As String
            Get
                Return CType(Me("BELSARO24Benutzername"),String)
            End Get
            Set
                Me("BELSARO24Benutzername") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BELSARO24Benutzepasswort() As String
            Get
                Return CType(Me("BELSARO24Benutzepasswort"),String)
            End Get
            Set
                Me("BELSARO24Benutzepasswort") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.shop.example//windowsill_configuration/services/windowsill_configuration")>  _
        Public ReadOnly Property lorvinixEasyScan_ws_belsaro24_Fensterbank_WindowsillConfigService() As String
            Get
                Return CType(Me("lorvinixEasyScan_ws_belsaro24_Fensterbank_WindowsillConfigService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property vpeScan() As Boolean
            Get
                Return CType(Me("vpeScan"),Boolean)
            End Get
            Set
                Me("vpeScan") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\assemblykits")>  _
        Public Property OrdnerBausaetze() As String
            Get
                Return CType(Me("OrdnerBausaetze"),String)
            End Get
            Set
                Me("OrdnerBausaetze") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/bausaetze/bausaetze.asmx")>  _
        Public ReadOnly Property lorvinixVer_2_0_ws_logs_Bausaetze_bausaetze() As String
            Get
                Return CType(Me("lorvinixVer_2_0_ws_logs_Bausaetze_bausaetze"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\logo")>  _
        Public Property OrdnerFirmenLogo() As String
            Get
                Return CType(Me("OrdnerFirmenLogo"),String)
            End Get
            Set
                Me("OrdnerFirmenLogo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FirmenlogoAn() As Boolean
            Get
                Return CType(Me("FirmenlogoAn"),Boolean)
            End Get
            Set
                Me("FirmenlogoAn") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/private/emailVorlauf/mailSystemVorlauf.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_lorvinix_vorlauf_mailSystemVorlauf() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_lorvinix_vorlauf_mailSystemVorlauf"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StandardLieferadresse() As Integer
            Get
                Return CType(Me("StandardLieferadresse"),Integer)
            End Get
            Set
                Me("StandardLieferadresse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ProxyBetriebAn() As Boolean
            Get
                Return CType(Me("ProxyBetriebAn"),Boolean)
            End Get
            Set
                Me("ProxyBetriebAn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ProxyBenutzerdatenAn() As Boolean
            Get
                Return CType(Me("ProxyBenutzerdatenAn"),Boolean)
            End Get
            Set
                Me("ProxyBenutzerdatenAn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Proxyadresse() As String
            Get
                Return CType(Me("Proxyadresse"),String)
            End Get
            Set
                Me("Proxyadresse") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("80")>  _
        Public Property ProxyPort() As Integer
            Get
                Return CType(Me("ProxyPort"),Integer)
            End Get
            Set
                Me("ProxyPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyBenutzer() As String
            Get
                Return CType(Me("ProxyBenutzer"),String)
            End Get
            Set
                Me("ProxyBenutzer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyPasswort() As String
            Get
                Return CType(Me("ProxyPasswort"),String)
            End Get
            Set
                Me("ProxyPasswort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyDomaen() As String
            Get
                Return CType(Me("ProxyDomaen"),String)
            End Get
            Set
                Me("ProxyDomaen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ScannersystemAnAus() As Boolean
            Get
                Return CType(Me("ScannersystemAnAus"),Boolean)
            End Get
            Set
                Me("ScannersystemAnAus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ProxyStandardUebernehmen() As Boolean
            Get
                Return CType(Me("ProxyStandardUebernehmen"),Boolean)
            End Get
            Set
                Me("ProxyStandardUebernehmen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("deutsch")>  _
        Public Property EingestellteSprache() As String
            Get
                Return CType(Me("EingestellteSprache"),String)
            End Get
            Set
                Me("EingestellteSprache") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/belgium/ArtikelInformationen.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro24_be_ArtikelInformationen_ArtikelInformationen() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro24_be_ArtikelInformationen_ArtikelInformationen"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/belgium/orderSystemBelgium.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro24_be_OrderSystem_orderSystemBelgium() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro24_be_OrderSystem_orderSystemBelgium"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/griechenland/ArtikelInformationenGriechenlan"& _ 
            "d.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro24_gr_ArtikelInformation_ArtikelInformationenGriechenland() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro24_gr_ArtikelInformation_ArtikelInformationenGriechenland"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/griechenland/orderSystemGriechenland.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro24_gr_OrderSystem_orderSystemGriechenland() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro24_gr_OrderSystem_orderSystemGriechenland"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PseudoArtikeleingabeZulassen() As Boolean
            Get
                Return CType(Me("PseudoArtikeleingabeZulassen"),Boolean)
            End Get
            Set
                Me("PseudoArtikeleingabeZulassen") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/niederlande/ArtikelInformationenNiederlande.as"& _ 
            "mx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro24_nl_ArtikelInformationen_ArtikelInformationenNiederlande() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro24_nl_ArtikelInformationen_ArtikelInformationenNiederlande"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/niederlande/orderSystemNiederlande.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro24_nl_OrderSystem_orderSystemNiederlande() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro24_nl_OrderSystem_orderSystemNiederlande"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WunschlieferdatumDrucken() As Boolean
            Get
                Return CType(Me("WunschlieferdatumDrucken"),Boolean)
            End Get
            Set
                Me("WunschlieferdatumDrucken") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\importsettings")>  _
        Public Property OrdnerImporteinstellungendateien() As String
            Get
                Return CType(Me("OrdnerImporteinstellungendateien"),String)
            End Get
            Set
                Me("OrdnerImporteinstellungendateien") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FesterKommissionstextAnAus() As Boolean
            Get
                Return CType(Me("FesterKommissionstextAnAus"),Boolean)
            End Get
            Set
                Me("FesterKommissionstextAnAus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MAN")>  _
        Public Property FesterKommissionstextValue() As String
            Get
                Return CType(Me("FesterKommissionstextValue"),String)
            End Get
            Set
                Me("FesterKommissionstextValue") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/england/ArtikelInformationenEngland.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_lorvinix_england_artikelinfo_ArtikelInformationenEngland() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_lorvinix_england_artikelinfo_ArtikelInformationenEngland"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/italien/ArtikelInformationenItalien.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_lorvinix_italien_artikelinfo_ArtikelInformationenItalien() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_lorvinix_italien_artikelinfo_ArtikelInformationenItalien"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/international/tschechien/ArtikelInformationenTschechien.as"& _ 
            "mx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_lorvinix_tschechien_artikelinfo_ArtikelInformationenTschechien() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_lorvinix_tschechien_artikelinfo_ArtikelInformationenTschechien"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/article/artikelAktionenEasyScan.asmx")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_lorvinix_belsaro_artikelAktion_artikelAktionenEasyScan() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_lorvinix_belsaro_artikelAktion_artikelAktionenEasyScan"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportfunktionAnAus() As Boolean
            Get
                Return CType(Me("ExportfunktionAnAus"),Boolean)
            End Get
            Set
                Me("ExportfunktionAnAus") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://mobile.vendor.example//iPhone/services/article")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro_lorvinix_article_ArticleService() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro_lorvinix_article_ArticleService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property KundenartikeldatenAbrufen() As Boolean
            Get
                Return CType(Me("KundenartikeldatenAbrufen"),Boolean)
            End Get
            Set
                Me("KundenartikeldatenAbrufen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property belsaroInternPass() As String
            Get
                Return CType(Me("belsaroInternPass"),String)
            End Get
            Set
                Me("belsaroInternPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://mobile.vendor.example//iPhone/services/user")>  _
        Public ReadOnly Property BELSARO_lorvinix_easyScan_ws_belsaro_lorvinix_com_user_UserManagementService() As String
            Get
                Return CType(Me("BELSARO_lorvinix_easyScan_ws_belsaro_lorvinix_com_user_UserManagementService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\")>  _
        Public Property ExportEingestellterPfad() As String
            Get
                Return CType(Me("ExportEingestellterPfad"),String)
            End Get
            Set
                Me("ExportEingestellterPfad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Keine automatische Exportfunktion")>  _
        Public Property AutomatischerExport() As String
            Get
                Return CType(Me("AutomatischerExport"),String)
            End Get
            Set
                Me("AutomatischerExport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\catalogs")>  _
        Public Property OrdnerKataloge() As String
            Get
                Return CType(Me("OrdnerKataloge"),String)
            End Get
            Set
                Me("OrdnerKataloge") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RichtmengeSammelkorbAn() As Boolean
            Get
                Return CType(Me("RichtmengeSammelkorbAn"),Boolean)
            End Get
            Set
                Me("RichtmengeSammelkorbAn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Version1Modus() As Boolean
            Get
                Return CType(Me("Version1Modus"),Boolean)
            End Get
            Set
                Me("Version1Modus") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://mobile.vendor.example//iPhone/services/order")>  _
        Public ReadOnly Property BELSARO_LORVINIX_easyScan_ws_belsaro_lorvinix_order_OrderService() As String
            Get
                Return CType(Me("BELSARO_LORVINIX_easyScan_ws_belsaro_lorvinix_order_OrderService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://mobile.vendor.example//iPhone/services/ordertracking")>  _
        Public ReadOnly Property BELSARO_LORVINIX_easyScan_ws_belsaro_lorvinix_OrderTracking_OrderTrackingService() As String
            Get
                Return CType(Me("BELSARO_LORVINIX_easyScan_ws_belsaro_lorvinix_OrderTracking_OrderTrackingService"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\manufacture")>  _
        Public Property OrdnerFertigung() As String
            Get
                Return CType(Me("OrdnerFertigung"),String)
            End Get
            Set
                Me("OrdnerFertigung") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://services.vendor.example/public/manufacture/manufacture.asmx")>  _
        Public ReadOnly Property BELSARO_LORVINIX_easyScan_ws_lorvinix_manufacture_manufacture() As String
            Get
                Return CType(Me("BELSARO_LORVINIX_easyScan_ws_lorvinix_manufacture_manufacture"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("123456")>  _
        Public Property RolleNullNullPasswort() As String
            Get
                Return CType(Me("RolleNullNullPasswort"),String)
            End Get
            Set
                Me("RolleNullNullPasswort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FertigungsauftragPositionstextAn() As Boolean
            Get
                Return CType(Me("FertigungsauftragPositionstextAn"),Boolean)
            End Get
            Set
                Me("FertigungsauftragPositionstextAn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LagerauftragPositionstextAn() As Boolean
            Get
                Return CType(Me("LagerauftragPositionstextAn"),Boolean)
            End Get
            Set
                Me("LagerauftragPositionstextAn") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ws.shop.example")>  _
        Public ReadOnly Property Belsaro24RootUrl() As String
            Get
                Return CType(Me("Belsaro24RootUrl"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.BelriLin.My.MySettings
            Get
                Return Global.BelriLin.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
