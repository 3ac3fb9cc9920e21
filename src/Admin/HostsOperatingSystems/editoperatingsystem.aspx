<%@ Page Language="vb" AutoEventWireup="false" Inherits="admin_hostsoperatingsystems_editoperatingsystem" ViewStateEncryptionMode="Always" CodeFile="editoperatingsystem.aspx.vb" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
<script type="text/javascript" src="/App_JScript/jquery-1.9.1.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8136.min.js"></script>
    <title></title>
    <asp:Literal ID="litHead" runat="server"></asp:Literal>
</head>
<body>
    <form id="form1" runat="server">
    <telerik:RadScriptManager ID="RadScriptManager1" AsyncPostBackTimeout="3600" runat="server">
    </telerik:RadScriptManager>
    <div id="outerPageContainer" class="outerPageContainer">
        <telerik:RadAjaxPanel ID="MainPanel" runat="server" Width="100%" Height="100%" CssClass="mainPanel">
        <div id="innerPageContainer" class="innerPageContainer" style="overflow: visible;">
            <div id="paddingContainer" class="paddingContainer">
         <div class="title"><asp:Image ID="Image2" runat="server" ImageUrl="~/images/black-hosts-os-16.png" ImageAlign="Baseline" />Edit Operating System</div>
                    <table>
                        <tr>
                            <td style="height: 30px; width: 125px; vertical-align: top;">
                                <asp:Label ID="Label1" runat="server" Text="Host Type" /><span class="requiredField">*</span>
                            </td>
                            <td style="height: 30px;"> <telerik:RadComboBox ID="HostTypes" runat="server" Skin="Metro"  Width="405"
                                    AutoPostBack="false" MaxHeight="300" CausesValidation="false" DropDownWidth="350"
                                    NoWrap="True" Filter="Contains" AllowCustomText="false" MarkFirstMatch="false">
                                </telerik:RadComboBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 30px; width: 125px; vertical-align: top;"><asp:Label ID="Label5" runat="server" Text="Operating System" /><span class="requiredField">*</span>
                            </td>
                            <td style="height: 30px; vertical-align: top;"><asp:TextBox ID="OperatingSystem" runat="server" Width="400" MaxLength="100"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 30px; width: 125px; vertical-align: top; vertical-align: top;"><asp:Label ID="Label2" runat="server" Text="AD Attribute" /><span class="requiredField">*</span>
                            </td>
                            <td style="height: 30px; vertical-align: top; vertical-align: top;"><asp:TextBox ID="ADAttribute" runat="server" Width="400" MaxLength="100"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td style="height: 30px; width: 125px; vertical-align: top;">
                                <asp:Label ID="Label3" runat="server" Text="Heartbeat Hours" /><span class="requiredField">*</span>
                            </td>
                            <td style="height: 30px; vertical-align: top;">
                                <telerik:RadTimePicker ID="HeartbeatStartHour" runat="server" Width="100" Skin="Metro" Enabled="true" Style="vertical-align: middle;">
                                    <DateInput runat="server" ID="DateEndPeriod">
                                    </DateInput>
                                </telerik:RadTimePicker>
                                 <telerik:RadTimePicker ID="HeartbeatEndHour" runat="server" Width="100" Skin="Metro" Enabled="true" Style="vertical-align: middle;">
                                    <DateInput runat="server" ID="DateInput1">
                                    </DateInput>
                                </telerik:RadTimePicker>
                            </td>
                        </tr>
                        <tr>
                            <td colspan="2">
                                <br />
                                <asp:LinkButton ID="SaveButton" runat="server" CssClass="stLink2">Save</asp:LinkButton>
                    <asp:LinkButton ID="CancelButton" runat="server" CssClass="stLink2" CausesValidation="false">Cancel</asp:LinkButton>
                    </td></tr>
                </table>
                </td>
            </tr>
        </table>
        <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ApplyStyleSheetSkin="False"
            ControlToValidate="OperatingSystem" Display="None" ErrorMessage="Operating System is a required field"></asp:RequiredFieldValidator>
        <asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ApplyStyleSheetSkin="False"
            ControlToValidate="ADAttribute" Display="None" ErrorMessage="AD Attribute is a required field"></asp:RequiredFieldValidator>
        <asp:ValidationSummary ID="ValidationSummary1" runat="server" ApplyStyleSheetSkin="False"
            Height="67px" ShowMessageBox="True" ShowSummary="False" />
        </div>
            </div>
        </telerik:RadAjaxPanel>
        <asp:TextBox ID="Hidden_HeartbeatStartHour" runat="server" Visible="false"></asp:TextBox>
        <asp:TextBox ID="Hidden_HeartbeatEndHour" runat="server" Visible="false"></asp:TextBox>
        </div>
    </form>
</body>
</html>
