<%@ Control Inherits="Controls_ProgressLoader" %>
<div id="Div5" runat="server">
    <asp:Image ID="imgProgressMain" runat="server" ImageUrl="~/progress.gif" />
    <asp:Image ID="imgProgress1" runat="server" ImageUrl="~/progress.gif" />
    <asp:Label ID="lblUpdating2" runat="server" Text="Updating..." />
</div>
