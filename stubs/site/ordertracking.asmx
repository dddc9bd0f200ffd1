<%-- Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_OrderTracking.OrderTrackingService (Auftragsverfolgung) --%>
<%@ WebService Class="StubServices.OrderTrackingService" %>
