<%@ Page Language="C#" AutoEventWireup="false" EnableEventValidation="false" ValidateRequest="false"
    Inherits="ASP.newcase_aspx" ClassName="newcase_markup" %>
<%@ Import Namespace = "InnovaStudio" %>
<%@ Register Assembly="WYSIWYGEditor" Namespace="InnovaStudio" TagPrefix="is" %>
<%@ Register Assembly="App002" Namespace="ASP" TagPrefix="uc" %>
<%@ Register Assembly="App005" Namespace="ASP" TagPrefix="uf" %>

    
<head>
    


<script type="text/javascript" language="javascript">
<!--
function AddTechnician()
{
document.getElementById('txtTechnicianList').value = document.getElementById('txtTechnicianList').value + document.getElementById('ddlTechnicians').options[document.getElementById('ddlTechnicians').selectedIndex].text + '\r\n';
}
function tdbtn_onclick() {

}

// -->
var last_highlighted_node = null;
		var oCM = new windowsXPEffect();
		var nodeCached = null;



function UploadFile(){
    //alert ("Uploading " + document.getElementById('MainContent_FileUpload1').value);
   //document.getElementById('MainContent_lblUploadFilename').Text  = document.getElementById('MainContent_FileUpload1').value ;
   document.getElementById('MainContent_btnUpload').click();
    return false;
}


</script>

<style type="text/css">
    .style1
    {
        width: 28px;
    }
    .style2
    {
        width: 231px;
    }
    .style4
    {
        width: 157px;
    }
    .style5
    {
        width: 129px;
    }
    .style6
    {
        width: 29px;
    }
    .style7
    {
        width: 508px;
    }
    .style9
    {
        width: 374px;
    }
    .style10
    {
        width: 721px;
    }
</style>
</head>

<body>

	    <form id="Form1" runat="server">
		    <asp:ScriptManager ID="ScriptManager1" runat="server">
		    </asp:ScriptManager>
		    
                        <%-- No UpdatePanel, and no runat="server" on the tables round the technician list: Mono indents the
                             content of a text area inside them with tabs, which a browser sends back (one more each postback). --%>
                    <table cellpadding="4" style="width: 800px" cellspacing="0">
                        <tr>
                            <td width="800" valign="top" colspan="2">
                                <uc:header id="TopHeader" runat="server" />
                                &nbsp; New Case
                                <br />Subject&nbsp;<asp:TextBox ID="txtSubject" runat="server" Height="15px" Width="600px"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td bgcolor="#E0DFE3" colspan="2" valign="top" width="800">
                                Description<br />
                                <is:wysiwygeditor Height="102px" id="oEdit1" runat="server" 
                                    scriptPath="scripts/" UseTab="false" Width="800px"></is:wysiwygeditor>
                            </td>
                        </tr>
                        <tr>
                            <td bgcolor="#E0DFE3" colspan="2" align="right"  valign="top" width="800">
                            <asp:Label ID="lblCaseWarning" runat="server" Font-Bold="True" 
                                    ForeColor="#009933" Text="Mandatory fields not filled!" 
                                    Visible="False" Width="300px"></asp:Label>
                                    
                                    
                            <asp:Button ID="btnSubmit" runat="server" onclick="btnSubmit_Click" 
                                    Text="Submit" width="91px" Height="24px" />
					        <input id="Reset1" runat="server" type="reset" value="Clear" 
                                    size="24" style="font-size: 10pt" />
                            </td>
                        </tr>
                    </table>
                    
                    <table style="width: 800px">
                        <tr>
                            <td bgcolor="#E0DFE3" valign="top" width="500">
                                Caller&nbsp;<asp:DropDownList ID="ddlCaller" runat="server" AutoPostBack="True" 
                                    Height="22px" Width="205px">
                                    <asp:ListItem>Existing</asp:ListItem>
                                    <asp:ListItem>New</asp:ListItem>
                                </asp:DropDownList>
                                &nbsp;<asp:Label ID="lblCallerEmailExisting" runat="server" Text="Email"></asp:Label>
                                &nbsp;<asp:DropDownList ID="ddlCallerEmail" runat="server" AutoPostBack="True" 
                                    AppendDataBoundItems="True" Height="22px" Width="205px" 
                                    onselectedindexchanged="ddlCallerEmail_SelectedIndexChanged">
                                </asp:DropDownList>
                                <asp:Label ID="lblCallerEmailNew" runat="server" Text="Email"></asp:Label>
                                                        <br />
                                                        <asp:RegularExpressionValidator ID="reg2" runat="server" 
                                                            ControlToValidate="txtCallerEmail" ErrorMessage="Invalid Email" 
                                                            ValidationExpression="\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"></asp:RegularExpressionValidator>
                                <asp:TextBox ID="txtCallerEmail" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                &nbsp;<asp:RequiredFieldValidator ID="req4" runat="server" 
                                    ControlToValidate="txtCallerName" ErrorMessage="Name is required"></asp:RequiredFieldValidator>
                                    
                                    
                                    <br />Name&nbsp;
                                    <asp:TextBox ID="txtCallerName" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />Address&nbsp;
                                    <asp:TextBox ID="txtCallerAddress" runat="server" Height="70px" 
                                        TextMode="MultiLine" Width="200px"></asp:TextBox>
                                    <br />Phone&nbsp;
                                    <asp:TextBox ID="txtCallerPhone" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />Mobile&nbsp;
                                    <asp:TextBox ID="txtCallerMobile" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />Company&nbsp;
                                    <asp:TextBox ID="txtCallerCompany" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />Department&nbsp;
                                    <asp:DropDownList ID="ddlCallerDepartment" runat="server" Height="22px" 
                                        Width="205px">
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblMyField1" runat="server" Text="My Field1"></asp:Label>
                                    <asp:TextBox ID="txtMyField1" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblMyField2" runat="server" Text="My Field2"></asp:Label>
                                    <asp:TextBox ID="txtMyField2" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblMyField3" runat="server" Text="My Field3"></asp:Label>
                                    <asp:TextBox ID="txtMyField3" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblMyField4" runat="server" Text="My Field4"></asp:Label>
                                    <asp:DropDownList ID="ddlMyField4" runat="server" Height="24px" Width="205px">
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblMyField5" runat="server" Text="My Field5"></asp:Label>
                                    <asp:DropDownList ID="ddlMyField5" runat="server" Height="24px" Width="205px">
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblMyField6" runat="server" Text="My Field6"></asp:Label>
                                    <asp:DropDownList ID="ddlMyField6" runat="server" Height="24px" Width="205px">
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblMyField7" runat="server" Text="My Field7"></asp:Label>
                                    <asp:TextBox ID="txtMyField7" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblMyField8" runat="server" Text="My Field8"></asp:Label>
                                    <asp:TextBox ID="txtMyField8" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblMyField9" runat="server" Text="My Field9"></asp:Label>
                                    <asp:TextBox ID="txtMyField9" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblMyField10" runat="server" Text="My Field10"></asp:Label>
                                    <asp:TextBox ID="txtMyField10" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br /><br />Asset&nbsp;
                                    <asp:DropDownList ID="ddlAsset" runat="server" AutoPostBack="True" 
                                        Height="22px" Width="205px">
                                        <asp:ListItem>Existing</asp:ListItem>
                                        <asp:ListItem>New</asp:ListItem>
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblAssetNameExisting" runat="server" Text="Asset Name"></asp:Label>
                                    <asp:DropDownList ID="ddlAssetName" runat="server" Height="24px" Width="205px" 
                                        AutoPostBack="True" >
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblAssetNameNew" runat="server" Text="Asset Name"></asp:Label>
                                    <asp:TextBox ID="txtAssetName" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblAssetField2" runat="server" Text="Asset Field2"></asp:Label>
                                    <asp:DropDownList ID="ddlAssetField2" runat="server" Height="24px" Width="205px" 
                                        AppendDataBoundItems="True">
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblAssetField3" runat="server" Text="Asset Field3"></asp:Label>
                                    <asp:DropDownList ID="ddlAssetField3" runat="server" Height="24px" Width="205px" 
                                        AppendDataBoundItems="True">
                                    </asp:DropDownList>
                                    <br />
                                    <asp:Label ID="lblAssetField4" runat="server" Text="Asset Field4"></asp:Label>
                                    <asp:TextBox ID="txtAssetField4" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <br />
                                    <asp:Label ID="lblAssetField5" runat="server" Text="Asset Field5"></asp:Label>
                                    <asp:TextBox ID="txtAssetField5" runat="server" Height="18px" Width="200px"></asp:TextBox>
                                    <table width="100%" id="tableTechnicians" align="left">
                                        <tr>
                                            <td width="95px">
                                                Origin&nbsp;</td>
                                            <td width="224px" align="left">
                                                <asp:DropDownList ID="ddlOrigin" runat="server" Height="21px" Width="240px">
                                                </asp:DropDownList>
                                            </td>
                                        </tr>
                                        <tr>
                                            <td colspan="2">
                                                <b>Assign Technicians<hr style="width: 100%" />
                                                </b></td>
                                        </tr>
                                        <tr>
                                            <td width="95px">
                                                Select Technician&nbsp;&nbsp;<br />
                                                &nbsp;</td>
                                            <td align="left">
                                                <asp:DropDownList ID="ddlTechnicians" runat="server" Height="21px" Width="240px">
                                                </asp:DropDownList>
                                            </td>
                                        </tr>
                                        <tr>
                                            <td colspan="2">
                                                <table width="100%" id="tableTechniciansMultiple">
                                                    <tr>
                                                        <td colspan="2" style="width: 100%" width="70%">
                                                            Technicians assigned to this case</td>
                                                    </tr>
                                                    <tr>
                                                        <td align="right" style="width: 70%">
                                                            <font face="Verdana" size="2">
                                                            <asp:TextBox ID="txtTechnicianList" runat="server" BackColor="#E0DFE3" 
                                                                BorderStyle="Groove" Height="82px" TextMode="MultiLine" Width="273px"></asp:TextBox>
                                                            </font>
                                                        </td>
                                                        <td align="left" valign="top">
                                                            <input ID="Button1" onclick="AddTechnician()" type="button" value="Add +" /></td>
                                                    </tr>
                                                </table>
                                            </td>
                                        </tr>
                                    </table>
					     </td>
                  </tr>
                        <tr>
                            <td bgcolor="#E0DFE3" valign="top" width="500">

                               
                                <table width="100%" id="tableProblems" runat="server">
                                    <tr>
                                        <td colspan="2">
                                            <b>Problem<b> Details<hr />
                                            </b></b>
                                        </td>
                                    </tr>
                                    <tr>
                                        <td width="95px">
                                            Category
                                        </td>
                                        <td>
                                            <asp:DropDownList ID="ddlProblemCategory" runat="server" Height="22px" 
                                                AutoPostBack="True" Width="240px">
                                            </asp:DropDownList>
                                        </td>
                                    </tr>
                                    <tr>
                                        <td width="95px">
                                            Type</td>
                                        <td>
                                            <asp:DropDownList ID="ddlProblemType" runat="server" Enabled="False" 
                                                Height="22px" Width="240px">
                                            </asp:DropDownList>
                                        </td>
                                    </tr>
                                    <tr>
                                        <td width="95px">
                                            Priority</td>
                                        <td>
                                            <asp:DropDownList ID="ddlPriority" runat="server" Height="22px" Width="100px">
                                                <asp:ListItem>Low</asp:ListItem>
                                                <asp:ListItem>Normal</asp:ListItem>
                                                <asp:ListItem>High</asp:ListItem>
                                            </asp:DropDownList>
                                            <asp:Label ID="lblTechnicianEmail" runat="server" Font-Bold="True" 
                                                Text="[SessionID]" Visible="False"></asp:Label>
                                        </td>
                                    </tr>
                                </table>
                                <br />
                                
                                                                <table width="100%" id="tableSLA" runat="server">
                                    <tr>
                                        <td colspan="2">
                                            &nbsp;</td>
                                    </tr>
                                    <tr>
                                        <td colspan="2">
                                            <b>Service Level<b> Agreement (SLA)<hr />
                                            </b></b>
                                        </td>
                                    </tr>
                                    <tr>
                                        <td width="95px">
                                            <asp:Label ID="lblSLA" runat="server" Text="Service Level"></asp:Label>
                                        </td>
                                        <td>
                                            <asp:DropDownList ID="ddlSLA" runat="server" Height="24px" Width="240px">
                                            </asp:DropDownList>
                                        </td>
                                    </tr>
                                    <tr>
                                        <td width="95px">
                                            &nbsp;</td>
                                        <td>
                                            <asp:CheckBox ID="chkSetDueDateSLA" runat="server" 
                                                Text="Set/update &#39;Due date&#39; and &#39;Priority&#39; as dictated by the selected SLA" 
                                                Checked="True" />
                                        </td>
                                    </tr>
                                </table>
                                <br />
                                
                                 <table width="100%" id="tableDueDate" runat="server">
                                    <tr>
                                        <td>
                                            <b>Specify a due date<b><hr />
                                            </b></b></td>
                                    </tr>
                                    <tr>
                                        <td>
                                            <asp:Calendar ID="calDueDate" runat="server" ShowGridLines="True" 
                                                Width="339px" >
                                                <SelectedDayStyle BackColor="#FF3300" BorderColor="#333300" 
                                                    BorderStyle="Groove" />
                                            </asp:Calendar>
                                        </td>
                                    </tr>
                                </table>
                                <br /><b>Attachments</b><br />
                                <asp:TextBox ID="TextBox1" runat="server" BackColor="#FFFFCC" 
                                    BorderStyle="Groove" Height="54px" Width="485px" Wrap="False"></asp:TextBox>
                                                        <asp:HiddenField ID="HiddenField1" runat="server" />
                        </td>
                    </tr>
        </table>
        <%-- Upload frame: fileuploader.aspx saves the file into Temp\ and calls photoUploadComplete. --%>
        <iframe id="uploadFrame" src="fileuploader.aspx" frameborder="0" scrolling="no"
            style="width: 500px; height: 30px" onload="initUploadFrame(this)"></iframe>
        <script type="text/javascript">
        function initUploadFrame(frame) {
            var doc = frame.contentWindow.document;
            var btn = doc.getElementById('btnUpload');
            if (btn && !btn.onclick) btn.onclick = function () { doc.forms[0].submit(); return false; };
        }
        function photoUploadComplete(name, isError) {
            if (isError) { alert('Upload failed: ' + name); return; }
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
        <uf:footer ID="Footer" runat="server" />
	</form>	
 </body>
