<%@ Page Language="VB" MasterPageFile="~/IP/IPHome.master" Debug="true" AutoEventWireup="false"
    CodeBehind="IPHome.aspx.vb" Inherits="IP_IPHome" ValidateRequest="true" %>

<%@ Register TagPrefix="uc1" TagName="Alerts" Src="../UIComponents/Alerts.ascx" %>
<%@ Register TagPrefix="ToolBar" TagName="ToolBar" Src="../UIComponents/ToolBar.ascx" %>
<asp:Content ID="Content1" ContentPlaceHolderID="MasterHead" runat="server">
    <script type="text/javascript" language="javascript">


        //set Screen Title
        document.title = window.parent.GetScreenTitle(<%=If(System.Text.RegularExpressions.Regex.IsMatch(If(Request("App"), String.Empty), "^-?[0-9]+(\.[0-9]+)?\z"), Request("App"), HttpUtility.JavaScriptStringEncode(Request("App"), True)) %>, '<%=System.DateTime.Today.ToString("dd MMM yyyy") %>');

            $('#txtSelectedDate').val('<%=System.DateTime.Today.ToString("dd/MM/yyyy") %>');
       
    </script>
</asp:Content>
<asp:Content ID="Content2" ContentPlaceHolderID="DoctorContentPlaceHolder" runat="server">
    <script type="text/javascript" language="javascript">


        $("#txtSelectedDate").val('<%=System.DateTime.Today.ToString("dd/MM/yyyy") %>');
      
    </script>
    <asp:UpdatePanel runat="server" ID="Updatepanel_Master1">
        <ContentTemplate>
  <span id="Span1" class="UserName" runat="server" style="cursor:default;margin-left: 10px;padding-right:25px;">From</span>
     <input type="text" id="txtFDate" name="txtFDate"  style="width: 70px;margin-left: 5px;" tabindex="1"/>
     <span id="Span2" class="UserName" runat="server" style="cursor:default;margin-left: 10px;padding-right:25px;">To</span>
     <input type="text" id="txtTDate" name="txtTDate" style="width: 70px;margin-left: 5px;" tabindex="2"/>
         <span id="Span3" class="UserName" runat="server" style="cursor:default;margin-left: 10px;padding-right:25px;">Bill No</span>
        </ContentTemplate>
    </asp:UpdatePanel>
 </div>

    <div id="DivContent" style="">
    </div>
    <div class="Clear">
    </div>     
</asp:Content>
