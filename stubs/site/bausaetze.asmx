<%@ WebService Class="StubServices.Bausaetze" %>
