<%@ WebService Class="StubServices.ArticleService" %>
