<%@ WebService Class="StubServices.Manufacture" %>
