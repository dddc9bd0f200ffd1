<%-- Stand-in (kein Teil des Programms) für ws_lorvinix_vorlauf.mailSystemVorlauf (Mail in einen Ordner) --%>
<%@ WebService Class="StubServices.MailSystemVorlauf" %>
