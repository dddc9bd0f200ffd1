<%@ WebService Class="StubServices.AssortmentService" %>
