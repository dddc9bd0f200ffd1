<%-- Stand-in (kein Teil des Programms) für ws_lorvinix_OrderV1.belsaroTransOrder (Bestellungen, Inventur, Bestellvorschläge) --%>
<%@ WebService Class="StubServices.BelsaroTransOrder" %>
