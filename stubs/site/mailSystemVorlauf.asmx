<%@ WebService Class="StubServices.MailSystemVorlauf" %>
