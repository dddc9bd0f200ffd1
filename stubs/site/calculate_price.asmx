<%-- Stand-in (kein Teil des Programms) für ws_belsaro24_CalculatePrice.CalculatePriceService (Aktionspreise) --%>
<%@ WebService Class="StubServices.CalculatePriceService" %>
