<%@ WebService Language="VB" Class="WebServiceStandIn.WebService_Pagination" %>
