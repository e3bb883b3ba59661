<%@ Page Language="C#" AutoEventWireup="false" Inherits="_newCase" EnableEventValidation="false" ValidateRequest="false" %>
<%@ Register Namespace="ASP" Assembly="App001" TagPrefix="uc1" %>
<%@ Register Assembly="WYSIWYGEditor" Namespace="InnovaStudio" TagPrefix="innovaeditor" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title>Case Registration Form</title>
    <link href="css/wks.css" type="text/css" rel="stylesheet" />
    <link href="css/renewal.css" type="text/css" rel="stylesheet" />
    <script type="text/javascript" src="scripts/innovaeditor.js"></script>
    
    <style type="text/css">
        .style6
        {
            height: 20px;
            font-weight: bold;
        }
    </style>
    
</head>
<body background="Images/bg.jpg" bgcolor="#7F9EC9" style="overflow-x:hidden;">
    <form id="Form1" runat="server">
		<asp:ScriptManager ID="ScriptManager1" runat="server" />
        <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate>
            <table cellpadding="4" cellspacing="0" width="800">
                <tr>
                    <td colspan="2">
                       <uc1:headerMyArea ID="TopHeader" runat="server" />
                       <font face="Arial" size="2">Complaint Type: New
                       <asp:Label ID="lblCustomerEmail" runat="server" Font-Bold="True" Text="[SessionID]"></asp:Label>
                       </font>
                       <br /><asp:Label ID="lblCaseWarning" runat="server" Font-Bold="True" 
                               ForeColor="#FF3300" Text="Mandatory fields not filled!" Visible="False" 
                               Width="700px"></asp:Label>
                       <font face="Arial" size="2"><br />Subject<br /><asp:TextBox ID="txtSubject" runat="server" Height="15px" 
                               Width="620px"></asp:TextBox></font>
                     </td>
                </tr>
                <tr>
                    <td bgcolor="#E0DFE3" colspan="2">
                        Description<br />
                        <innovaeditor:wysiwygeditor ID="oEdit1" runat="server" scriptPath="scripts/" Height="400px" UseTab="False" Width="807px"></innovaeditor:wysiwygeditor>
                    </td>
                </tr>
                <tr>
                    <td valign="top" bgcolor="#E0DFE3" width= "360px" rowspan="2">
                        <table id="TableMyFields" runat="server" border="0" cellpadding="0" cellspacing="0" 
                            width= "300" >
                            <tr>
                                <td class="style6" align="left" colspan="3">
                                   Custom Fields<hr />
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    <asp:Label ID="lblMyField1" runat="server" Text="My Field1"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField1" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    <asp:Label ID="lblMyField2" runat="server" Text="My Field2"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField2" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    &nbsp;<asp:Label ID="lblMyField3" runat="server" Text="My Field3"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField3" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    <asp:Label ID="lblMyField4" runat="server" Text="My Field4"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlMyField4" runat="server" Height="24px" Width="175px">
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    <asp:Label ID="lblMyField5" runat="server" Text="My Field5"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlMyField5" runat="server" Height="24px" Width="175px">
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    <asp:Label ID="lblMyField6" runat="server" Text="My Field6"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlMyField6" runat="server" Height="24px" Width="175px">
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    &nbsp;<asp:Label ID="lblMyField7" runat="server" Text="My Field7"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField7" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    &nbsp;<asp:Label ID="lblMyField8" runat="server" Text="My Field8"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField8" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    &nbsp;<asp:Label ID="lblMyField9" runat="server" Text="My Field9"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField9" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td align="right" class="styleCaption">
                                    &nbsp;<asp:Label ID="lblMyField10" runat="server" Text="My Field10"></asp:Label>
                                </td>
                                <td align="right" height="26px" width="6px">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtMyField10" runat="server" BorderStyle="Groove" Height="18px" 
                                        Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                        </table>
                        
                        <br />
                        <br />
                        
                        <table id="tableAsset" runat="server" border="0" cellpadding="0" cellspacing="0" 
                            width= "300" >
                            <tr>
                                <td class="style6" colspan="3">
                                    Asset Information<hr />
                                </td>
                            </tr>
                            <tr>
                                <td class="styleCaption">
                                    Select an asset type
                                </td>
                                <td class="styleCaption">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlAsset" runat="server" AutoPostBack="True" Height="22px" 
                                        Width="180px">
                                        <asp:ListItem Text="Existing"></asp:ListItem>
                                        <asp:ListItem Text="New"></asp:ListItem>
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td class="styleCaption">
                                    <asp:Label ID="lblAssetName" runat="server" Text="Asset Name"></asp:Label>
                                </td>
                                <td class="styleCaption">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlAssetName" runat="server" Height="24px" Width="180px">
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td class="styleCaption">
                                    <asp:Label ID="lblAssetField2" runat="server" Text="Asset Field2"></asp:Label>
                                </td>
                                <td class="styleCaption">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlAssetField2" runat="server" Height="24px" Width="180px">
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td class="styleCaption">
                                    <asp:Label ID="lblAssetField3" runat="server" Text="Asset Field3"></asp:Label>
                                </td>
                                <td class="styleCaption">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:DropDownList ID="ddlAssetField3" runat="server" Height="24px" Width="180px">
                                    </asp:DropDownList>
                                </td>
                            </tr>
                            <tr>
                                <td class="styleCaption">
                                    <asp:Label ID="lblAssetField4" runat="server" Text="Asset Field4"></asp:Label>
                                </td>
                                <td class="styleCaption">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtAssetField4" runat="server" Height="18px" Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="styleCaption">
                                    <asp:Label ID="lblAssetField5" runat="server" Text="Asset Field5"></asp:Label>
                                </td>
                                <td class="styleCaption">
                                    &nbsp;</td>
                                <td class="styleData">
                                    <asp:TextBox ID="txtAssetField5" runat="server" Height="18px" Width="175px"></asp:TextBox>
                                </td>
                            </tr>
                        </table>
                    </td>
                    <td width="500" valign="middle" bgcolor="#E0DFE3" align="right">
                         <table><tr><td>Click Submit to post the support request&gt;&gt;</td><td>                         <asp:Button ID="btnSubmit" runat="server" Height="24px" Text="Submit" 
                                Width="140px" />
                         <input size="24" style="font-size: 10pt; width: 80px;" type="reset" value="Clear" id="Reset1" runat="server"></td>
                    </tr>
                    <tr>
                        <td colspan="2">
                    Description<br />
                        <input type="hidden" id="CustomerName" value="aa"/>
                        By default a case's Contact name is the person logged in: <a href="">Click here to 
                        change the Contact name</a> on behalf of which the case is submitted.</td>
                    </tr>
                    <tr>
                        <td valign="top" bgcolor="#E0DFE3">
                            <table>
                                <tr>
                                    <td>
                        <b>Attachments</b><hr />
                        Choose a file and click "Upload file"; do it again for each further file.
                        The uploaded files are listed below and sent with the request.<br />
                        <iframe id="frameUpload" src="fileuploader.aspx" width="480" height="56" frameborder="0"
                            scrolling="no" onload="attachUpload(this)"></iframe>
                        <script type="text/javascript">
                        // The upload frame holds fileuploader.aspx: its "Upload file" button posts the chosen file,
                        // and the answer calls photoUploadComplete(name, isError) on this page.
                        function attachUpload(frame) {
                            var doc = frame.contentWindow.document;
                            var button = doc.getElementById('btnUpload');
                            if (!button) return;
                            button.onclick = function () {
                                if (doc.getElementById('filPhoto').value == '') return;
                                button.disabled = true;
                                button.value = 'Uploading...';
                                doc.forms[0].submit();
                            };
                        }
                        // Adds the uploaded file's name and a line break to HiddenField1 (the list that is sent)
                        // and shows the list in TextBox1.
                        function photoUploadComplete(name, isError) {
                            if (isError) {
                                alert('The file ' + name + ' could not be uploaded.');
                                return;
                            }
                            var list = document.getElementById('HiddenField1');
                            list.value = list.value + name + '\r\n';
                            document.getElementById('TextBox1').value = list.value.replace(/\r\n$/, '').replace(/\r\n/g, '; ');
                        }
                        // The page draws HiddenField1 again after each postback, and the browser then keeps LF alone
                        // for its line breaks; the page splits the list at CRLF, so put CRLF back each time.
                        Sys.WebForms.PageRequestManager.getInstance().add_pageLoaded(function () {
                            var list = document.getElementById('HiddenField1');
                            list.value = list.value.replace(/\r?\n/g, '\r\n');
                        });
                        </script>
                        <br />Attached files:<br />
                       <asp:TextBox ID="TextBox1" runat="server" Height="36px" Width="476px" 
                            BackColor="#E0DFE3" BorderStyle="None" Wrap="False"></asp:TextBox>
                        <asp:HiddenField ID="HiddenField1" runat="server" />
                                    </td>
                                </tr>
                            </table>
                        </td>
                        <td valign="top" bgcolor="#E0DFE3">
                        <asp:DropDownList ID="ddlProblemCategory" runat="server" AutoPostBack="True" Height="22px" 
                                    Width="240px" onselectedindexchanged="ddlProblemCategory_SelectedIndexChanged">
                        </asp:DropDownList>
                        <br />
                        <br />
                        <asp:DropDownList ID="ddlProblemType" runat="server" Enabled="False" 
                                    Height="22px" Width="240px" AutoPostBack="True">
                        </asp:DropDownList>
                        <hr />
                        <span id="spanKBs" runat="server"></span>
                        </td>
                    </tr>
                </table>
        </ContentTemplate>  
        </asp:UpdatePanel>
        </form>
	</body>
</html>
