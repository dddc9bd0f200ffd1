<%@ WebService Class="StubServices.CalculatePriceService" %>
