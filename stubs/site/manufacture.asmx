<%-- Stand-in (kein Teil des Programms) für ws_lorvinix_manufacture.manufacture (Fertigungsdateien) --%>
<%@ WebService Class="StubServices.Manufacture" %>
