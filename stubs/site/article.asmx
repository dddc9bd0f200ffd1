<%-- Stand-in (kein Teil des Programms) für ws_belsaro_lorvinix_article.ArticleService (Kundenartikeldaten) --%>
<%@ WebService Class="StubServices.ArticleService" %>
