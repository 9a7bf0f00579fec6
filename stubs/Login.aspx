<%@ Page Language="VB" %>
<%--
    Stand-in for the application's sign-in page, which is not part of this code. It checks nothing:
    it keeps the user code and head office typed in the session, as the real sign-in does, and goes
    on to the marking page. The site serves it as ~/Login.aspx through the link src/Login.aspx.
--%>
<script runat="server">
    Protected Sub btSignIn_Click(ByVal sender As Object, ByVal e As EventArgs)
        Session("UserCode") = txtUserCode.Text
        Session("HoCode") = txtHoCode.Text
        Response.Redirect("~/FAInterface/SaleAndVatHeadMarking.aspx")
    End Sub
</script>
<html>
<head><title>Sign in</title></head>
<body>
    <form id="form1" runat="server">
        User code <asp:TextBox ID="txtUserCode" runat="server" />
        Head office <asp:TextBox ID="txtHoCode" runat="server" />
        <asp:Button ID="btSignIn" runat="server" Text="Sign in" OnClick="btSignIn_Click" />
    </form>
</body>
</html>
