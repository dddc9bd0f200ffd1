<%-- Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_order.OrderService (Preis und Verfügbarkeit) --%>
<%@ WebService Class="StubServices.LorvinixOrderService" %>
