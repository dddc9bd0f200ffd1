<%@ WebService Class="StubServices.LorvinixOrderService" %>
