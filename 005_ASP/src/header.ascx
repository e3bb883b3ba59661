<%@ Control Language="C#" AutoEventWireup="true" CodeBehind="header.ascx.vb" Inherits="ASP.header" %>
<table cellpadding="0" cellspacing="0" style="border-color: #6699FF; border-style: solid; border-width: 1px;
    width: 100%; height: 65px; background-color:  #6699FF">
        <tr>
		<td width="50%" background="">
            <font size="6"><strong><a href="legal.htm">Homeland </a></strong></font> </td>
		
    <td>
    </td>

            <td style="font-size: x-small; width: 686px; text-align: center; color: #003399;">
                <font color="red" size="4"><em>Supporting Officer</em></font><br />
                            <b><asp:Label ID="lblSessionID" runat="server" Font-Bold="True" Text="[SessionID]"></asp:Label></b>
            </td>
            <td style="width: 531px">
<a id="aHome" runat="server" href="default.aspx">Member Home</a>&nbsp; |&nbsp;
                <a id="aNew" runat="server" href="newcase.aspx">New Case</a> |&nbsp; 
                <a id="aCases" runat="server" href="mycases.aspx">My Cases</a></b>&nbsp; |&nbsp; <b>
                <a id="aOtherCases" runat="server" href="othercases.aspx">Other Cases</a></b> |&nbsp;<b> 
                <a  href="login.aspx?cmd=logout">Log Out           
                <td class="style20" style="text-align: center" valign="middle">
                <span id="spanTitle" runat="server"></span> 
            </td>
        </tr>
    </table>
