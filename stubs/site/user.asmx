<%-- Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_com_user.UserManagementService (Anmeldung) --%>
<%@ WebService Class="StubServices.UserManagementService" %>
