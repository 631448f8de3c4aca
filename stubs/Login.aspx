<%-- Stand-in for the program's sign-in page. --%>
<%@ Page Language="VB" %>
<%
If Request.Form("HoCode") <> "" Then
    Session("HoCode") = Request.Form("HoCode")
    Response.Redirect(Request("ReturnUrl"))
End If
%>
<form method="post"><input name="HoCode" /><input type="submit" /></form>
