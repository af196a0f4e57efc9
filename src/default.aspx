<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="default.aspx.vb" Inherits="admin_powershellscripts_default" EnableViewState="True" ViewStateEncryptionMode="Always" %>

<%@ Register TagPrefix="telerik" Namespace="Telerik.Web.UI" Assembly="Telerik.Web.UI" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
<link rel="stylesheet" type="text/css" href="~/App_Themes/stylesheet-8000.css"/>
<script type="text/javascript" src="/App_JScript/jquery-1.9.1.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8397.min.js"></script>
<title></title>
<asp:Literal ID="litHead" runat="server" />
<style type="text/css">
    .rdContent:hover
    {
        background-color: #f0f8ff;
        cursor: pointer;
    }

    .rdLeft, .rdRight, .rdBottom
    {
        display: none !important;
    }
    .RadDock
    {
        border: 1px solid #b7d2e6;
        border-top: 0px;
    }
    
    .rdTitleBar
    {
         display: block;
         padding-left: 10px; 
    }

    .style3
    {
        width: 111px;
        height: 10px;
    }
    .style4
    {
        width: 420px;
    }
    .style5
    {
        width: 5px;
    }
    .style7
    {
        text-align: left;
        width: 12px;
    }
    .style8
    {
        text-align: left;
        width: 10px;
    }
    .style9
    {
        width: 179px;
        height: 10px;
    }
    .style10
    {
        width: 179px;
        height: 10px;
        font-weight: bold;
    }
    .style12
    {
        text-align: left;
        width: 12px;
        height: 10px;
    }
    .style13
    {
        height: 10px;
    }
    .style14
    {
        width: 179px;
        height: 10px;
    }
    .style15
    {
        width: 100%;
    }
    .style16
    {
        width: 108%;
        vertical-align: top;
    }
    .style17
    {
        width: 355px;
    }
</style>
</head>
<body>
    <form id="form1" runat="server">
        <telerik:RadStyleSheetManager ID="RadStyleSheetManager1" runat="server"></telerik:RadStyleSheetManager>
        <telerik:radscriptmanager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600" />
    <telerik:radajaxmanager id="RadAjaxManager1" runat="server" AsyncPostBackTimeout="3600">
    </telerik:radajaxmanager>
       <div id="outerPageContainer" class="outerPageContainer">
        <telerik:RadAjaxPanel ID="MainPanel" runat="server" CssClass="mainPanel">
        <div id="innerPageContainer" class="innerPageContainer" style="overflow: visible;">
            <div id="paddingContainer" class="paddingContainer">
    <div class="title"><asp:Image ID="Image1" runat="server" ImageUrl="~/images/black-powershell-16.png" ImageAlign="Baseline" />&nbsp;PowerShell Scripts</div> 
    <div class="line" style="width: 285px;"></div>   
        <div style="padding-bottom: 50px;">
            PowerShell scripts are the basis for the Password Reset, Validation, and Account Discovery engine built in Passwordstate.
            <br /><br />
            By clicking on one of the buttons below you can view & test the default scripts provided by CybeNex, or you can create and edit your own.
            <br /><br /><br />
            <asp:LinkButton ID="AccountDiscoveryButton" runat="server" CssClass="stLink2" Height="22px" CausesValidation="False"><img src="/images/black-powershell-16.png" alt="" style="vertical-align: text-bottom; padding-right: 8px; padding-top: 4px; border-style: none;" />Scripts - Account Discovery</asp:LinkButton>
            <asp:LinkButton ID="ScriptsButton" runat="server" CssClass="stLink2" Height="22px" CausesValidation="False"><img src="/images/black-powershell-16.png" alt="" style="vertical-align: text-bottom; padding-right: 8px; padding-top: 4px; border-style: none;" />Scripts - Password Reset</asp:LinkButton>
            <asp:LinkButton ID="ValidationButton" runat="server" CssClass="stLink2" Height="22px" CausesValidation="False"><img src="/images/black-powershell-16.png" alt="" style="vertical-align: text-bottom; padding-right: 8px; padding-top: 4px; border-style: none;" />Scripts - Password Validation</asp:LinkButton>            

            <br /><br /><br />
        </div>
        
        </div>
            </div>
        </telerik:RadAjaxPanel>
        </div>
    </form>
</body>
</html>
