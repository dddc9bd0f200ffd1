' Fills the languageModule variables whose names start with lang_ with Russian interface text, so
' the forms, message boxes and printouts that read them show Russian wording. One private
' procedure does all the work as a flat run of assignments, grouped under comments named after the
' form or feature each variable serves; nothing is computed, checked or branched on. Because the
' module is partial, only code inside languageModule, in any of its partial parts, can call the
' procedure. Each assignment overwrites the variable's current value, so the texts hold only until
' something assigns them again.
Partial Module languageModule

#Region "Russisch"

    ''' <summary>
    ''' Assigns every listed variable without condition and returns nothing, so calling it a second
    ''' time leaves the same state as the first call and needs no reset beforehand.
    ''' </summary>
    Private Sub russisch()

        'Messages:'
        lang_messages_KeinBenutzerGewaehlt = "Пользователь не выбран!"
        ' Message-box texts start here; each message has its own variable, even where two wordings
        ' match, so rewording one message never changes another.
        lang_messages_ArtikelHinzugefuegt = "Артикул добавлен!"
        lang_messages_ArtikelDatenbankKopieren = "Добавить Артикул в базу данных"
        ' The whole notice is one string literal, so the box that shows it decides where lines
        ' wrap; it tells the user that the copy time grows with the number of articles.
        lang_messages_AlleArtikelInDBKopieren = "Все артикулы из ассортимента будут добавлены в базу данных. Длительность копирования зависит от количества артикулов."
        lang_messages_BitteZugangsdatenPruefen = "Проверьте данные для авторизации!"
        lang_messages_BitteLogoWaehlen = "Выберите логотип"
        lang_messages_BitteDenStammordnerWaehlen = "Выберите корневой каталог"
        lang_messages_ErstEinenNamenEingeben = "Сначала необходимо ввести имя!"
        ' Load and delete failures for saved order suggestions use separate variables, so each can
        ' be reworded without touching the other.
        lang_messages_BestellvorschlagKonnteNichtGeladenWerden = "Заказ не может быть загружен!"
        lang_messages_EineGueltigeMengeEingeben = "Введите разрешенное количество!"
        lang_messages_BitteEingabePruefenAlleFelderMuessenGefuelltSein = "Проверьте введенные данные! Все поля должны быть заполнены."
        lang_messages_ScannerdatenGehenVerloren = "Данные сканера будут утеряны!"
        lang_messages_BitteRichtigeMengeEingeben = "Введите правильное количество!"
        lang_messages_WennSieAbbrechenWirdKeinArtikelUebernommen = "При подтверждении отмены товары не будут перенесены!"
        ' The same cancel word appears again in several form sections, each under its own
        ' variable; changing it here affects only message boxes that read this one.
        lang_messages_Abbruch = "Отмена"
        ' This text goes with the multiple-match column captions in the next section, which list
        ' the candidate articles for a scanned code.
        lang_messages_ArtikelMehrfachAuswahl = "Для отсканированного артикула имеется несколько товаров. Выберите нужнвый Вам товар."
        lang_messages_ArtikelnummerNichtGefunden = "Артикул не найден"
        lang_messages_ArtikelnummerInbekanntMoechtenSieDenArtikelDennochHinzufuegen = "Неизвестный артикул! Вы хотите все равно добавить этот товар?"
        lang_messages_AuftragErfolgreichAlsOfflineWarenkorbGespeichert = "Заявка успешно сохранена какв шаблон корзины!"
        lang_messages_BestellvorschlagKonnteNichtGeloeschtWerden = "Заявка не была удалена!"
        ' Ends with a colon and a space so a list can be appended directly; appending "4711, 4712"
        ' gives the prefix followed by "4711, 4712" with no extra separator.
        lang_messages_FolgendeArtikelKonntenNicht = "Следующие товары не могут быть обработаны: "
        lang_messages_SammelkorbPruefen = "Проверьте корзину! Ошибка в данных."
        lang_messages_KommissionEingeben = "Введите комиссию!"
        lang_messages_KeineArtikelVorhanden = "Товары отсутствуют!"
        lang_messages_LieferadressePruefen = "Проверьте адрес поставки!"
        lang_messages_AuftragErfolgreichUebermittelt = "Заявка успешно обработана!"
        ' The trailing space after the colon lets a formatted amount follow at once; concatenating
        ' "125,40" yields "Сумма: 125,40".
        lang_messages_Gesamtwert = "Сумма: "
        lang_messages_GesamtAuftragswert = "Общая сумма заказа"
        ' Reports that the first delivery address was taken as the default, the same
        ' choose-and-store-as-default idea that the address selection form's second caption
        ' offers.
        lang_messages_ErsteLieferadresseGewaehlt = "Первый адрес поставки выбран как адрес по умолчанию"
        ' The trailing space keeps this sentence apart from any text concatenated after it in the
        ' same message.
        lang_messages_SieHabenEinenZuschnittartikelGewaehlt = "Вы выбрали товар, который можешь быть обрезан! "
        lang_messages_MochtenSieDenArtikelZuschneidenLassen = "Вы хотите отдать товар на резку?"
        lang_messages_keineArtikelHinzufuegenDatenWerdenVerarbeitet = "Товары не могут быть добавлены! В данный момент обрабатываются данные."

        'artikelMehrfachauswahlForm'
        lang_artikelMehrfachauswahlForm_label_name_artikelbezeichnung = "Описание"
        ' Column captions for the list shown when a scanned code matches several articles; the EAN
        ' caption stays in Latin letters.
        lang_artikelMehrfachauswahlForm_label_name_belsaroArtikelnummer = "артикул BELSARO"
        lang_artikelMehrfachauswahlForm_label_name_produzentenArtikelnummer = "артикул производителя"
        lang_artikelMehrfachauswahlForm_label_name_ean = "EAN"

        'BHT300ArtikelAnzeigeForm'
        lang_BHT300ArtikelAnzeigeForm_button_name_speichern = "Сохранить список товаров в виде Заявки"
        lang_BHT300ArtikelAnzeigeForm_button_name_hinzufuegen = "Добавить список товаров в корзину"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bezeichnung = "Описание"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Artikelnummer = "Артикул"
        ' The packaging-unit wording recurs in the quantity-entry form, the assortment view and
        ' the article database, each through its own variable.
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_VPE = "Норма упаковки"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Mengeneinheit = "Единица измерения"
        lang_BHT300ArtikelAnzeigeForm_datagrid_column_name_Bestellmenge = "Количество"

        'mengeneingabeForm'
        lang_MengeneingabeForm_label_name_Verpackungseinheit = "Норма упаковки:"
        lang_MengeneingabeForm_label_name_Bestellmenge = "Количество:"
        lang_MengeneingabeForm_label_button_ok = "ОК"
        lang_MengeneingabeForm_label_button_abbrechen = "Отмена"

        'PseudoartikelEingabeForm'
        lang_PseudoartikelEingabeForm_label_name_ArtikelHinzufuegen = "Добавить товар"
        lang_PseudoartikelEingabeForm_label_name_Artikelnummer = "артикул"
        lang_PseudoartikelEingabeForm_label_name_Artikelbeschreibung = "Описание"
        lang_PseudoartikelEingabeForm_label_name_Menge = "Количество"
        lang_PseudoartikelEingabeForm_button_name_hinzufuegen = "Добавить"
        lang_PseudoartikelEingabeForm_button_name_abbrechen = "Отмена"

        'ScannerArtikeldatenWerdenVerarbeitetForm'
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_label_name_ScannerdatenWerdenVerarbeitet = "Данные сканера обрабатываются. Пожалуйста, подождите!"
        lang_ScannerArtikeldatenWerdenVerarbeitetForm_button_name_Abbrechen = "Отмена"

        'bausatzfinderForm'
        lang_bausatzfinderForm_label_name_lorvinixBausatzfinder = "lorvinix поиск комплектующих"
        lang_bausatzfinderForm_label_name_bausatzdateien = "Файлы комплектующих"
        lang_bausatzfinderForm_label_name_artikelgruppen = "Группы товаров"
        lang_bausatzfinderForm_label_name_artikel = "Товар"
        lang_bausatzfinderForm_label_name_metadaten = "Мета-данные"
        lang_bausatzfinderForm_button_name_bausaetzeAktualisieren = "Обновить комплектующие"
        ' The leading space and the question mark are part of the caption text itself, so the
        ' button shows both exactly as written here.
        lang_bausatzfinderForm_button_name_alleAusgewaehltenArtikelInDenSammelkorbUebernehmen = " Отправить все ввыбранные товары в корзину?"
        lang_bausatzfinderForm_datagrid_column_name_verfuegbareBausatzdateien = "Доступные комплектующие"
        lang_bausatzfinderForm_datagrid_column_name_artikelnummer = "Артикул"
        lang_bausatzfinderForm_datagrid_column_name_bezeichung = "Описание"
        lang_bausatzfinderForm_datagrid_column_name_menge = "Количество"
        lang_bausatzfinderForm_datagrid_column_name_produzentenartikelnummer = "Артикул поставщика"
        lang_bausatzfinderForm_datagrid_column_name_bezeichungMetaDaten = "Описание"
        lang_bausatzfinderForm_datagrid_column_name_wertMetaDaten = "Значение"

        'UebermittelteAuftraegeAnzeigenForm'
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_auftraege = "Заявки"
        lang_UebermittelteAuftraegeAnzeigenForm_label_name_position = "Позиции"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragInSammelkorbLaden = "Загрузить заявку в корзину"
        lang_UebermittelteAuftraegeAnzeigenForm_button_name_auftragAusListeLoeschen = "Удалить заявку из списка"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_kommission = "Комиссия"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_datum = "Дата"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_information = "Информация"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_positionen = "Позиция"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_bezeichnung = "Описание"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_artikelnummer = "Артикул"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_menge = "Количество в заказе"
        lang_UebermittelteAuftraegeAnzeigenForm_datagrid_column_name_GelieferteMenge = "Доставленное количество"

        'bestellvorschlagForm'
        lang_bestellvorschlagForm_button_name_onlineScanBestellvorschlaegeLaden = "Загрузить онлайн заказы сканера"
        lang_bestellvorschlagForm_button_name_bestellvorschlaegeLoeschen = "Удалить заказ"
        lang_bestellvorschlagForm_button_name_ladenUndLoeschen = "Загрузить и удалить"
        lang_bestellvorschlagForm_button_name_nurLaden = "Только загрузить"
        lang_bestellvorschlagForm_datagrid_column_name_name = "Имя"
        lang_bestellvorschlagForm_datagrid_column_name_erstellungsdatum = "Дата создания"
        lang_bestellvorschlagForm_datagrid_column_name_anzahlDerPositionen = "Количество позиций"
        ' The last column caption names the file path of each listed suggestion.
        lang_bestellvorschlagForm_datagrid_column_name_Dateipfad = "Путь к файлу"

        'BestellvorschlagSpeichernForm'
        lang_BestellvorschlagSpeichernForm_label_name_NameBestellvorschlag = "Название заказа"
        lang_BestellvorschlagSpeichernForm_button_name_abbrechen = "Отмена"
        lang_BestellvorschlagSpeichernForm_button_name_weiter = "Дальше"

        'bht300einstellungenForm'
        lang_bht300einstellungenForm_label_name_name = "BHT300 Настройки"
        lang_bht300einstellungenForm_label_name_comportWaehlen = "Выбрать Comport"
        lang_bht300einstellungenForm_label_name_weitereEinstellungen = "Дальнейшие настройки"
        lang_bht300einstellungenForm_label_name_scannersystemAnAus = "Система сканера вкл./выкл."
        ' The caption tells the user that, with this option on, a scanned quantity is multiplied
        ' by the packaging unit; a scan of 3 with a unit of 10 reads as 30.
        lang_bht300einstellungenForm_label_name_scanmengeMitVerpackungseinheitMultiplizieren = "Количество со сканера умножить на норму упаковки"
        lang_bht300einstellungenForm_button_name_speichern = "Сохранить"

        'programmeinstellungenForm'
        lang_programmeinstellungenForm_groupBox_name_pfadEinstellungen = "Путь к настройкам"
        lang_programmeinstellungenForm_groupBox_name_logoEinstellungen = "Лого настройки"
        lang_programmeinstellungenForm_groupBox_name_proxy = "Прокси"
        ' This group caption is just the word for settings; the proxy group caption above it
        ' supplies the topic.
        lang_programmeinstellungenForm_groupBox_name_proxyEinstellungen = "Настройки"
        lang_programmeinstellungenForm_groupBox_name_benutzerdaten = "Данные пользователя"
        lang_programmeinstellungenForm_label_name_hauptpfad = "Корневой путь"
        lang_programmeinstellungenForm_label_name_logoAnAus = "Лого вкл./выкл."
        lang_programmeinstellungenForm_label_name_proxyAnAus = "Прокси вкл./выкл."
        lang_programmeinstellungenForm_label_name_proxyAdresse = "Прокси адрес"
        lang_programmeinstellungenForm_label_name_port = "Порт"
        lang_programmeinstellungenForm_label_name_benutzerAnAus = "Пользователь вкл./выкл."
        ' Login and password captions here have no colon, while the access-management form's
        ' versions further down end with one.
        lang_programmeinstellungenForm_label_name_benutzername = "Логин"
        lang_programmeinstellungenForm_label_name_passwort = "Пароль"
        lang_programmeinstellungenForm_label_name_domaen = "Домен"
        lang_programmeinstellungenForm_button_name_logoWaehlen = "выбрать Лого"
        lang_programmeinstellungenForm_button_name_speichern = "Сохранить"
        ' The variable name contains the letter Ü, which Visual Basic identifiers allow; any code
        ' that reads it has to spell the name with that same character.
        lang_programmeinstellungenForm_label_name_EinstellungenAusInternetExplorerÜbernehmen = "Импортировать настройки из Internet Explorer"

        'LieferanschriftWaehlenForm'
        lang_LieferanschriftWaehlenForm_label_name_Waehlen = "Выбрать"
        lang_LieferanschriftWaehlenForm_label_name_WaehlenUndAlsStandardSpeichern = "Выбрать адрес поставки и сохранить как адрес по умолчанию"

        'belsaroZugangsverwaltungForm'
        lang_belsaroZugangsverwaltungForm_label_name_belsaroZugangsverwaltung = "Управление данными BELSARO для входа"
        lang_belsaroZugangsverwaltungForm_label_name_name = "Имя:"
        lang_belsaroZugangsverwaltungForm_label_name_benutzername = "Логин:"
        lang_belsaroZugangsverwaltungForm_label_name_vbhkundennummer = "BELSARO номер клиента:"
        lang_belsaroZugangsverwaltungForm_label_name_passwort = "Пароль:"
        lang_belsaroZugangsverwaltungForm_groupbox_name_zugangHinzufuegen = "Добавить доступ"
        lang_belsaroZugangsverwaltungForm_button_name_markiertenZugangloeschen = "Удалить выбранный доступ"
        lang_belsaroZugangsverwaltungForm_button_name_hinzufuegen = "Добавить"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_name = "Имя"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_kundennummer = "Номер клиента"
        lang_belsaroZugangsverwaltungForm_datagrid_column_name_benutzername = "Логин"

        'WaitForm'
        lang_WaitForm_label_name_KstWerdenGeladen = "Пожалуйста, подождите - места рассчетов / Адреса поставок обновляются"
        lang_WaitForm_label_name_Abbrechen = "Отмена"

        'ZugangWaehlenForm'
        lang_ZugangWaehlenForm_label_name_Name = "Выберите доступ"
        lang_ZugangWaehlenForm_label_name_Weiter = "Дальше"
        lang_ZugangWaehlenForm_Column_name_Name = "Имя"
        lang_ZugangWaehlenForm_Column_name_Kundennummer = "Номер клиента"

        'SortimenteAnzeigenForm'
        lang_SortimenteAnzeigenForm_label_name_Name = "Обзор ассортимента"
        lang_SortimenteAnzeigenForm_label_name_SortimenteAktualisieren = "Обновить ассортимент"
        lang_SortimenteAnzeigenForm_label_name_SortimentDruckenBarcode = "Распечатать выбранный ассортимент в виде списка штрих-кодов"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInArtikelDBLaden = "Копировать все товары из ассортимента в товарную базу данных"
        lang_SortimenteAnzeigenForm_label_name_AlleArtikelInSammelkorbLaden = "Копировать все товары из ассортимента в корзину"
        lang_SortimenteAnzeigenForm_label_Column_Name = "Имя"
        lang_SortimenteAnzeigenForm_label_Column_Sortimentsnummer = "Номер ассортимента"
        lang_SortimenteAnzeigenForm_label_Column_Artikelbezeichnung = "Описание"
        lang_SortimenteAnzeigenForm_label_Column_BELSAROArtikelnummer = "артикул BELSARO"
        lang_SortimenteAnzeigenForm_label_Column_Verpackungseinheit = "Норма упаковки"
        lang_SortimenteAnzeigenForm_label_Column_Mengeneinheit = "Единица измерения"
        lang_SortimenteAnzeigenForm_label_Column_ProduzentenArtikelnummer = "артикул поставщика"
        ' The marking column uses the same Russian word as the marking column of the article
        ' database grid.
        lang_SortimenteAnzeigenForm_label_Column_KZ = "Маркировка"

        'WaitSortimentLadenForm'
        lang_WaitSortimentLadenForm_label_name_Aktualisieren = "Обновление ассортиментов"
        lang_WaitSortimentLadenForm_label_name_Abbrechen = "Отмена"

        'startform'
        lang_startform_grpBox_name_auftrag = "Заявка"
        lang_startform_grpBox_name_kundenArtikeldatenbank = "Товарная база данных клиентов"
        lang_startform_grpBox_name_kopfdaten = "Главные данные"
        lang_startform_grpBox_name_lieferanschrift = "Адрес поставки"
        lang_startform_grpBox_name_sammelkorb = "Корзина"
        ' The title ends in a space after the word for version, so a version number appended to it
        ' stays separated by exactly one space.
        lang_startform_titel = "lorvinix easyScan Версия "
        lang_startform_label_name_kommission = "Комиссия"
        lang_startform_label_name_wunschliefertermin = "Желаемая дата поставки"
        lang_startform_label_name_interneAuftragsbemerkung = "Комментарий к заявке"
        lang_startform_label_name_teillieferungErlaubt = "Допускается доставка частями"
        ' The address block labels all end with a colon; the two name lines are told apart only by
        ' the digit in the second caption.
        lang_startform_label_name_name = "Имя:"
        lang_startform_label_name_name2 = "Имя2:"
        lang_startform_label_name_strasseNr = "Адрес:"
        lang_startform_label_name_plzOrt = "Индекс / город:"
        lang_startform_label_name_land = "Страна:"
        lang_startform_label_name_nameTelefonnummer = "Имя / Тел.:"
        lang_startform_label_name_belsaroTour = "BELSARO Тур"
        lang_startform_label_name_paketdienst = "Служба доставки"
        lang_startform_label_name_lieferanschriftwaehlen = "Выбрать адрес поставки"

        ' Start form buttons; nested menu entries use the parent variable name plus an underscore
        ' suffix, as in the basket print entries below.
        lang_startform_button_name_artikelHinzufuegen = "Добавить товар"
        lang_startform_button_name_gespeicherteArtikeldatenUndListen = "Сохраненные данные и списки товаров"
        lang_startform_button_name_belsaroSortimenteAnzeigen = "Показать ассортименты"
        lang_startform_button_name_bausatzfinder = "Поиск комплектующих"
        lang_startform_button_name_bestellvorschlaegeAnzeigenUndLaden = "Показать и загрузить заказ"
        lang_startform_button_name_uebermittelteAuftraegeAnzeigen = "Показать переданные заявки"
        lang_startform_button_name_einstellungen = "Настройки"
        lang_startform_button_name_kostenstellenLieferadressenAktualisieren = "Обновить места рассчетов / Адреса поставок"
        lang_startform_button_name_bht300Einstellungen = "BHT 300 настройки сканера"
        lang_startform_button_name_belsaroZugangsdaten = "BELSARO данные доступа"
        lang_startform_button_name_einstellungenUntermenue = "Настройки"
        lang_startform_button_name_programmupdate = "Обновление программы"
        lang_startform_button_name_belsaroKundenportal = "Портал клиента BELSARO"
        lang_startform_button_name_sammelkorbFunktionen = "Функции корзины"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermitteln = "Отправить корзину как заявку BELSARO"
        lang_startform_button_name_sammelkorbAlsAuftragZurBelsaroUebermittelnUndDrucken = "Отправить и напечатать корзину как заявку BELSARO"
        lang_startform_button_name_preisLiefermengePruefen = "Запрос по цене и доставке"
        lang_startform_button_name_AufschlagrechnerFuerPreisspalte = "Расчет цены с наценкой"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern = "Сохранить корзину как заказ"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_standardAlsBestellvorschlagSpeichern = "Сохранить как заказ по умолчанию"
        lang_startform_button_name_SammelkorbAlsBestellvorschlagSpeichern_onlineAlsBelsaro24BestellvoschlagSpeichern = "Сохранить как онлайн заказ BELSARO24"
        lang_startform_button_name_SammelkorbDrucken = "Печать корзины"
        lang_startform_button_name_SammelkorbDrucken_liste = "Список"
        lang_startform_button_name_SammelkorbDrucken_barcodeliste = "Список штрих-кодов"
        lang_startform_button_name_SammelkorbDrucken_katalogseite = "Список каталогов"
        lang_startform_button_name_SammelkorbDrucken_etiketten = "Этикеки"
        ' The label sizes are written into the caption text itself; the three label options differ
        ' by size and by whether a price is included.
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandard = "BELSARO стандарт 105 x 25"
        lang_startform_button_name_SammelkorbDrucken_etiketten_vbhstandardMitPreis = "BELSARO стандарт 105 x 25 с ценой"
        lang_startform_button_name_SammelkorbDrucken_etiketten_belsaroGross = "BELSARO этикетка 105 x 35"
        lang_startform_button_name_SammelkorbLoeschen = "Удалить корзину"
        lang_startform_button_name_SammelkorbAlsauftragUebermittelnSchnellButton = "Отправить корзину как заявку"

        ' Basket grid columns; ordered and delivered quantity again use separate wordings.
        lang_startform_sammelkorb_column_name_bestMenge = "Заказанное количество"
        lang_startform_sammelkorb_column_name_liefMenge = "Поставляемое количество"
        lang_startform_sammelkorb_column_name_bezeichnung = "Описание"
        lang_startform_sammelkorb_column_name_preis = "Цена"
        lang_startform_sammelkorb_column_name_preisdimension = "Параметр цены"
        lang_startform_sammelkorb_column_name_belsaroInformation = "BELSARO Информация"
        lang_startform_sammelkorb_column_name_belsaroArtikelnummer = "BELSARO артикул"
        lang_startform_sammelkorb_column_name_produzentenartikelnummer = "Артикул поставщика"
        lang_startform_sammelkorb_column_name_mengeneinheit = "Единица измерения"

        ' Article database grid columns; the EAN, MIN and MAX captions stay in Latin letters.
        lang_startform_kundenArtikeldatenbank_column_name_artikelbild = "Фото товара"
        lang_startform_kundenArtikeldatenbank_column_name_bezeichnung = "Описание"
        lang_startform_kundenArtikeldatenbank_column_name_belsaroArtikelnummer = "артикул BELSARO"
        lang_startform_kundenArtikeldatenbank_column_name_vpe = "Норма упаковки"
        lang_startform_kundenArtikeldatenbank_column_name_mengeneinheit = "Единица измерения"
        lang_startform_kundenArtikeldatenbank_column_name_ean = "EAN"
        lang_startform_kundenArtikeldatenbank_column_name_produzentenartikelnummer = "Артикул поставщика"
        lang_startform_kundenArtikeldatenbank_column_name_lagerort = "Склад"
        lang_startform_kundenArtikeldatenbank_column_name_min = "MIN"
        lang_startform_kundenArtikeldatenbank_column_name_max = "MAX"
        lang_startform_kundenArtikeldatenbank_column_name_richtmenge = "Ориентировочное количество"
        lang_startform_kundenArtikeldatenbank_column_name_artikelkennzeichen = "Маркировка"

        'Drucken'
        lang_Drucken_Menge = "Количество"
        lang_Drucken_Artikelnummer = "Артикул"
        lang_Drucken_Bezeichnung = "Описание"
        lang_Drucken_Preis = "Цена"
        lang_Drucken_Preiseinheit = "Ед. цены"
        lang_Drucken_titel = "lorvinix easyScan"
        ' The page word carries a trailing space and the next text a space on each side, so
        ' joining them with page numbers gives "Страница 2 от 5".
        lang_Drucken_seite = "Страница "
        lang_Drucken_von = " от "
        lang_Drucken_Barcode = "Штрих-код"
        ' The Dateiname texts match the basket print menu captions word for word, so the two sets
        ' change together if names are to stay consistent.
        lang_Drucken_Dateiname_Artikelliste = "Список"
        lang_Drucken_Dateiname_Barcodeliste = "Список штрих-кодов"
        lang_Drucken_Dateiname_Katalog = "Список каталогов"
        lang_Drucken_Dateiname_Etiketten = "Этикеки"

        'Dialoge'
        lang_Dialoge_SpeichernUnter = "Сохранить как..."

        'artikelHinzufuegenForm'
        lang_artikelHinzufuegenForm_label_name_artikelnummer = "Артикул"
        lang_artikelHinzufuegenForm_label_name_artikelAuswahlbox = "Выбор товара"
        lang_artikelHinzufuegenForm_label_name_belsaroArtikelnummer = "артикул BELSARO"
        lang_artikelHinzufuegenForm_label_name_produzentenArtikelnummer = "Пртикул поставщика"
        lang_artikelHinzufuegenForm_label_name_verpackungseinheit = "Норма упаковки"
        lang_artikelHinzufuegenForm_label_name_bestellmenge = "Количество"
        lang_artikelHinzufuegenForm_button_name_suchen = "Поиск"
        lang_artikelHinzufuegenForm_button_name_hinzufuegen = "Добавить"

        ' ArtikelImportConfig Form '
        lang_ArtikelImportConfig_FormUeberschrift = "Импорт товара"
        lang_ArtikelImportConfig_Label_Gespeicherte_Einstellungen = "Сохраненные настройки"
        lang_ArtikelImportConfig_Label_Datei_Zeichencodierung = "Кодирование файла:"
        ' Label for the separator character that splits fields in the imported file.
        lang_ArtikelImportConfig_Label_Trennzeichen = "Разделающий знак:"
        lang_ArtikelImportConfig_Radiobutton_Artikeldatenbank = "Товарная база данных"
        lang_ArtikelImportConfig_Radiobutton_Sammelkorb = "Корзина"
        lang_ArtikelImportConfig_Label_Datenbankfelder = "Поля базы данных"
        lang_ArtikelImportConfig_Label_Dateifelder = "Поля файла"
        lang_ArtikelImportConfig_Label_Zusammenfuehrungen = "соединения"
        lang_ArtikelImportConfig_Button_Zusammenfuehren = "соединить"
        lang_ArtikelImportConfig_Button_DatenimportSpeichern = "Сохранить импорт данных"
        lang_ArtikelImportConfig_Button_DatenimportStarten = "Начать импорт данных"
        lang_ArtikelImportConfig_Button_DateiWaehlen = "Выбрать файл"

        ' The Texte variables hold prompts and messages for the import form; the naming prompt
        ' states that special characters are not allowed.
        lang_ArtikelImportConfig_Texte_DateiWaehlen = "Выбрать файл"
        lang_ArtikelImportConfig_Texte_nichtAlleArtikel = "Не все товары были импортированы!"
        lang_ArtikelImportConfig_Texte_GebenSieEinenNamenEin = "Введите имя. Спецсимволы не допускаются!"
        lang_ArtikelImportConfig_Texte_Einstellungsname = "Название настроек"
        ' Worded as a question so it fits a yes/no confirmation before a saved setting is removed.
        lang_ArtikelImportConfig_Texte_EinstellungWirklichLoeschen = "Удалить эти настройки?"
        lang_ArtikelImportConfig_Texte_Datenbankfeld = "Поле базы данных"
        lang_ArtikelImportConfig_Texte_Dateifeld = "Поел файла"
        lang_ArtikelImportConfig_Texte_Auftragsart = "Тип заявки"


        ' Import menu captions; in the accessory file caption only the leading Russian word is
        ' translated, the format name after it stays in Latin letters.
        lang_startform_button_name_Import = "Импортировать файлы"
        lang_startform_button_name_Import_KlaesZubehoer = "Комплектующие Klaes Z10 (hoffmann-datenservice)"
        lang_startform_OpenDialog_name_Import_KlaesZubehoer = "Выбрать файл комплектующих Klaes"

        ' Additional settings group and the checkbox caption for allowing pseudo-articles.
        lang_programmeinstellungenForm_groupBox_name_weitereEinstellungen = "Дополнительный настройки"
        lang_programmeinstellungenForm_checkbox_Pseudo_zulassen = "Добавить псевдотовар"
        ' The message quotes the kit finder's refresh button caption by its Russian wording, so
        ' both strings have to change together for the instruction to match the button.
        lang_bausaetze_msgbox_es_gibt_neue_Bausaetze = "Данные о комплектующих устарели. Нажмите кнопку Обновить комплектующие!"

        ' Captions for the import configurator entry and its CSV and preset import choices.
        lang_startform_Artikelimport_in_Kundenartikeldatenbank = "Конфигуратор импорта товаров"
        lang_startform_csv_Datei = "Файл CSV"
        lang_startform_Artikelimport_Voreingestellte_Importe = "Предварительно настроенный импорт"

        ' A second set of article database column captions; the supplier number text here matches
        ' the producer number caption used earlier.
        lang_startform_kundenArtikeldatenbank_column_name_LiefArtNr = "Артикул поставщика"
        lang_startform_kundenArtikeldatenbank_column_name_Beschreibung = "Описание"
        lang_startform_kundenArtikeldatenbank_column_name_EigenArtNr = "Собственный артикул"
        lang_startform_kundenArtikeldatenbank_column_name_Kennzeichen = "Маркировка"

        lang_bausatzfinder_msgbox_inhalt_erfolgsmeldung_Artikeluebernahme = ""

        ' Print caption for the article picture view, written in lowercase.
        lang_artikelbildanzeigen_drucken = "печать"
        ' Producer number text for printouts, worded the same as the add-article form's producer
        ' number label.
        lang_Drucken_ProduzentenArtikelnummer = "Пртикул поставщика"

    End Sub


#End Region

End Module 'Ende Modul
