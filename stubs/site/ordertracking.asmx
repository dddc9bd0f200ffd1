<%@ WebService Class="StubServices.OrderTrackingService" %>
