<%@ Page Language="C#" AutoEventWireup="false" EnableEventValidation="false" Inherits="_MyCases" %>
<%@ Register TagPrefix="tech" Namespace="ASP" Assembly="App002" %>
<%@ Register TagPrefix="part" Namespace="ASP" Assembly="App005" %>
<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>My Cases</title>
    <style type="text/css">body { font-family: Tahoma; font-size: 10pt; }</style>
</head>
<body>
    <form id="Form1" runat="server">
        <asp:ScriptManager ID="ScriptManager1" runat="server" />
        <div>
            <asp:Timer ID="TimerListAllMyCases" runat="server" Interval="7000" />
        </div>
        <table cellpadding="4" cellspacing="0">
            <tr>
                <td width="800" valign="top" bgcolor="#FFFFFF">
                    <tech:header ID="TopHeader" runat="server" />
                    <asp:UpdatePanel ID="UpdatePanelMyCases" runat="server" UpdateMode="Conditional">
                        <Triggers>
                            <asp:AsyncPostBackTrigger ControlID="TimerListAllMyCases" EventName="Tick" />
                        </Triggers>
                        <ContentTemplate>
                            <table width="800" cellpadding="2" cellspacing="0">
                                <tr>
                                    <td align="left" width="20%">
                                        <asp:HyperLink ID="hlOpenCase" runat="server" Font-Bold="True" Font-Size="Small">&nbsp;</asp:HyperLink>
                                    </td>
                                    <td align="right" width="80%">
                                        <asp:Button ID="cmdRefreshMyCases" runat="server" Height="24px" Text="Refresh list" Width="100px" />
                                        <asp:Label ID="lblTechnicianEmail" runat="server" Font-Bold="True" Text="[SessionID]" />
                                        <asp:Label ID="lblTimeOut" runat="server" Visible="False" />
                                    </td>
                                </tr>
                                <tr>
                                    <td colspan="2" valign="top">
                                        <asp:Label ID="lblDateList" runat="server" ForeColor="#FF3300" />
                                        &nbsp;<br />
                                        <asp:TreeView ID="tvMyCases" runat="server" Width="800px">
                                            <SelectedNodeStyle BackColor="#FFFFCC" />
                                            <RootNodeStyle Font-Bold="True" ForeColor="Black" />
                                            <NodeStyle HorizontalPadding="5px" />
                                        </asp:TreeView>
                                    </td>
                                </tr>
                                <tr>
                                    <td colspan="2">
                                        <span id="span2" runat="server" style="font-family: Tahoma; font-size: 8pt; width: 70px"></span>
                                        <img id="busyMyCases" runat="server" border="0" src="images/red.gif" alt="" />&nbsp;<asp:Label ID="lblMessage" runat="server" Font-Bold="True" ForeColor="#009933" Text="Please wait... processsing..." Width="600px" />
                                    </td>
                                </tr>
                                <tr>
                                    <td colspan="2">
                                        <span id="spanTimeOut" runat="server">
                                            <part:timeout ID="TimeOut1" runat="server" />
                                        </span>
                                    </td>
                                </tr>
                            </table>
                        </ContentTemplate>
                    </asp:UpdatePanel>
                    <part:footer ID="Footer" runat="server" />
                </td>
            </tr>
        </table>
    </form>
</body>
</html>
