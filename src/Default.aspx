<%@ Page %>
<%@ Register TagPrefix="uc" TagName="ProgressLoader" Src="~/ProgressLoader.ascx" %>
<html>
<body>
    <form runat="server">
        <uc:ProgressLoader runat="server" />
    </form>
</body>
</html>
