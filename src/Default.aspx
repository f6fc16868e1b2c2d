<%@ Page Theme="BlueTheme" %>
<html><head runat="server"><title>Blue</title></head><body>Blue</body></html>
