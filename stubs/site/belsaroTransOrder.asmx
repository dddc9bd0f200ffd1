<%@ WebService Class="StubServices.BelsaroTransOrder" %>
