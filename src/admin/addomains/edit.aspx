<%@ Page Language="vb" AutoEventWireup="false" CodeFile="edit.aspx.vb" Inherits="admin_addomains_edit" strict="false" ViewStateEncryptionMode="Always" %>
<%@ Register Assembly="Telerik.Web.UI" Namespace="Telerik.Web.UI" TagPrefix="telerik" %>
<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />  
    <script type="text/javascript" src="/App_JScript/jquery-1.9.1.min.js"></script>
    <script type="text/javascript" src="/App_JScript/cs_library-8136.min.js"></script>
    <title></title>
    <asp:Literal runat="server" ID="litHead" />
</head>
<body>
    <form id="form1" runat="server">
    <telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600" />
    <telerik:RadAjaxManager ID="RadAjaxManager1" runat="server" AsyncPostBackTimeout="3600">
        <AjaxSettings>
            <telerik:AjaxSetting AjaxControlID="SaveButton">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="SaveButton" UpdatePanelRenderMode="Inline" />
                    <telerik:AjaxUpdatedControl ControlID="PrivilegedAccountRead" UpdatePanelRenderMode="Inline" />
                </UpdatedControls>
            </telerik:AjaxSetting>
        </AjaxSettings>
    </telerik:RadAjaxManager>
    <br />
    <div id="pageContainer" class="pageContainer" style="height: 100%">
         <div class="title"><asp:Image runat="server" ID="Image2" ImageUrl="~/images/black-active-directory-16.png" ImageAlign="Baseline" />&nbsp;Edit AD Domain</div>
         <div class="content">
                <table cellpadding="0" cellspacing="0">
                    <tr valign="top">
                        <td>
                        <table cellspacing="10" cellpadding="0">
                                <tr>
                                    <td style="height: 25px; width: 200px;"><asp:Label runat="server" ID="Label5" Text="AD Domain NetBIOS Name" /><span class="requiredField">*</span>
                                    </td>
                                    <td style="height: 25px;"><asp:TextBox runat="server" ID="ADDomainNetBIOS" Width="416" MaxLength="50" />
                                    </td>
                                </tr>
                                <tr>
                                    <td style="height: 25px; width: 200px;"><asp:Label runat="server" ID="Label2" Text="FQDN" />
                                    </td>
                                    <td style="height: 25px;">
                                        <asp:TextBox runat="server" ID="FQDN" Width="416" MaxLength="100" />
                                    </td>
                                </tr>
                                <tr>
                                    <td style="height: 25px; width: 200px;"><asp:Label runat="server" ID="Label1" Text="AD Domain LDAP Query String" /><span class="requiredField">*</span>
                                    </td>
                                    <td style="height: 25px;"><asp:TextBox runat="server" ID="ADDomainLDAP" Width="416" MaxLength="100" />
                                    </td>
                                </tr>
                                <tr>
                                    <td style="height: 25px; width: 200px;"><asp:Label runat="server" ID="Label7" Text="Site Location" />
                                    </td>
                                    <td style="height: 25px;">
                                         <telerik:RadComboBox runat="server" ID="Sites" Width="420" Skin="Metro" maxheight="300" DropDownWidth="380" NoWrap="true" AllowCustomText="false" MarkFirstMatch="false" Filter="Contains" />
                                    </td>
                                </tr>
                                <tr>
                                    <td style="height: 25px; width: 200px;"><asp:Label runat="server" ID="Label6" Text="Account with Read Access" />
                                    </td>
                                    <td style="height: 25px;">
                                         <telerik:RadComboBox runat="server" ID="PrivilegedAccountRead" Width="420" Skin="Metro" MaxHeight="300" DropDownWidth="380" NoWrap="true" />
                                    </td>
                                </tr>
                                <tr>
                                    <td style="height: 25px; width: 200px;"><asp:Label runat="server" ID="Label3" Text="Default Domain" />
                                    </td>
                                    <td style="height: 25px;">
                                         <asp:Image runat="server" ID="StatusImage" BorderWidth="0" ImageUrl="" Style="vertical-align: middle;" />
                                        <asp:Label runat="server" ID="StatusLabel" />
                                    </td>
                                </tr> 
                            <tr>
                                    <td style="height: 25px; width: 200px; vertical-align: top;"><asp:Label runat="server" ID="Label4" Text="Used For Authentication" />
                                    </td>
                                    <td style="height: 25px; vertical-align: top;">
                                        <asp:RadioButtonList runat="server" ID="UsedForAuthentication" RepeatDirection="Horizontal" style="float: left;">
                                            <asp:ListItem value="True" Selected="True">Yes</asp:ListItem>
                                            <asp:ListItem value="False">No</asp:ListItem>
                                        </asp:RadioButtonList>
                                        <asp:Label runat="server" ID="Label13" Text="(Show domain in dropdown list on Authentication Screens)" style="font-style: italic; color: #777777; float:left; padding-left: 5px; padding-top: 5px;" />
                                    </td>
                                </tr> 
                            <tr>
                                <td style="height: 25px; width: 200px; vertical-align: top;"><asp:Label runat="server" ID="Label8" Text="Protocol" />
                                </td>
                                <td style="height: 25px; vertical-align: top;">
                                    <asp:RadioButtonList runat="server" ID="LDAP" RepeatDirection="Horizontal" style="float: left;">
                                        <asp:ListItem value="True">LDAP (Port 389)</asp:ListItem>
                                        <asp:ListItem value="False">LDAPS (Port 636)</asp:ListItem>
                                    </asp:RadioButtonList>
                                </td>
                            </tr>
                            <tr valign="top">
                                <td colspan="2">
                                    <asp:LinkButton runat="server" ID="SaveButton" CssClass="stLink2">Save</asp:LinkButton>
                    <asp:LinkButton runat="server" ID="CancelButton" CssClass="stLink2" CausesValidation="false">Cancel</asp:LinkButton>
                    </td></tr>
                </table>
                </td>
            </tr>
        </table>
        <asp:RequiredFieldValidator runat="server" ID="RequiredFieldValidator1" ControlToValidate="ADDomainNetBIOS" Display="None" ErrorMessage="AD Domain NetBIOS Name is a required field"></asp:RequiredFieldValidator>
        <asp:RequiredFieldValidator runat="server" ID="RequiredFieldValidator2" ControlToValidate="ADDomainLDAP" Display="None" ErrorMessage="AD Domain LDAP Query String is a required field"></asp:RequiredFieldValidator>
        <asp:ValidationSummary runat="server" ID="ValidationSummary1" Height="67" ShowMessageBox="true" ShowSummary="false" />
        </div>
    </form>
</body>
</html>
