<%-- Stand-in (kein Teil des Programms) für ws_belsaro24_order.OrderService (Artikelsuche, Lieferadressen, Mengeneinheiten) --%>
<%@ WebService Class="StubServices.Belsaro24OrderService" %>
