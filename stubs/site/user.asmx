<%@ WebService Class="StubServices.UserManagementService" %>
