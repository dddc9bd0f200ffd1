<%@ WebService Class="StubServices.Belsaro24OrderService" %>
