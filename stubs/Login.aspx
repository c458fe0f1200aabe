<%-- Stand-in for the hospital's sign-in page (sign-in is not rebuilt): no password is asked.
     Login.aspx?UserCode=<user>&HoCode=<hospital> signs that user in and goes on to the casualty home page. --%>
<%@ Page Language="VB" %>
<script runat="server">
    Protected Sub Page_Load(sender As Object, e As EventArgs)
        If Request("UserCode") & "" <> "" Then
            Session("UserCode") = Request("UserCode")
            Session("HoCode") = Request("HoCode")
            Response.Redirect("~/CasualtyHome.aspx")
        End If
    End Sub
</script>
<!DOCTYPE html>
<html>
<body>
    <form method="get" action="Login.aspx">
        User <input name="UserCode" /> Hospital <input name="HoCode" /> <input type="submit" value="Sign in" />
    </form>
</body>
</html>
