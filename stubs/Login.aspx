<%-- Stand-in for the hospital system's sign-in page: no password and no user list; the name typed
     becomes Session("UserName") and the user goes back to ReturnUrl. --%>
<%@ Page Language="VB" %>
<script runat="server">
    Protected Sub btnSignIn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtUserName.Text.Trim = "" Then
            lblMessage.Text = "Enter your user name."
            Return
        End If
        Session("UserName") = txtUserName.Text.Trim
        Response.Redirect(If(Request.QueryString("ReturnUrl"), "~/Insurance/InsPreApprovalRequestList.aspx"))
    End Sub
</script>
<!DOCTYPE html>
<html>
<head><title>Sign in</title></head>
<body>
    <form id="form1" runat="server">
        User name <asp:TextBox ID="txtUserName" runat="server" />
        <asp:Button ID="btnSignIn" runat="server" Text="Sign in" OnClick="btnSignIn_Click" />
        <asp:Label ID="lblMessage" runat="server" ForeColor="Red" />
    </form>
</body>
</html>
