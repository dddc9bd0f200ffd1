<%-- Stand-in (kein Teil des Programms) für ws_logs_Bausaetze.bausaetze (Bausätze) --%>
<%@ WebService Class="StubServices.Bausaetze" %>
