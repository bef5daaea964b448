<%-- Stand-in for the accounting service that the client calls: serves CnEnlaceStub.CNEnlace from bin/. --%>
<%@ WebService Class="CnEnlaceStub.CNEnlace" %>
