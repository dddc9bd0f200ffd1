<%-- Stand-in (kein Teil des Programms) für ws_belsaro24_Assortment.AssortmentService (Sortimente) --%>
<%@ WebService Class="StubServices.AssortmentService" %>
