<%@ Page Language="VB" MasterPageFile="~/MasterPage.master"  CodeFile="OPBillsTransfer.aspx.vb" AutoEventWireup="false" Inherits="IP_OPBillsTransfer" meta:resourcekey="PageResource2" EnableEventValidation="false" Title="OP Bill Transfer" maintainscrollpositiononpostback="true"%>
 
<%@ Import Namespace="System.Globalization" %>

<%@ Register TagPrefix="uc1" TagName="PatientSearch" Src="../UserControls/PatientSearch.ascx" %>
<%@ Register TagPrefix="uc4" TagName="EstimationAdvanceDetails" Src="../UserControls/EstimationAdvanceDetails.ascx" %>
<%@ Register TagPrefix="uc8" TagName="PopupMessage" Src="../UserControls/PopupMessage.ascx" %>
<%@ Register TagPrefix="UC3" TagName="ConfirmationBox" Src="../UserControls/ConfirmationBox.ascx" %>

<%@ Register TagPrefix="uc1" TagName="JQDatePicker" Src="../UserControls/JQCalendar.ascx" %>

<asp:Content ID="Header" ContentPlaceHolderID="cphHead" runat="Server">
    <head runat="server">
         <meta name="viewport" content="width=device-width, initial-scale=1.0, maximum-scale=1.0, user-scalable=0" />
<title>OP Bill Transfer</title>    
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet"
        type="text/css" />
        <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />

<link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />
 <script type="text/javascript" language="javascript">
            function pageLoad(sender, args) {
             if (args.get_isPartialLoad()) {
            $(document).ready(function () {
                    $(".textBox").keyup(function () {
                    if ($(this).val() == "") { }
                    else {

                        $(".HiddenField").val("");

                    }
                });

                    $("#txtPatientID").blur(function () {// Listens for any PatientSearch encounter blurred. 
        
                        $('#<%=btnPatientSearch.ClientID%>').trigger("click");

                    }
                }

            });
            $('body').on('click', '#btnTransfer', '', function (event) {
                this.disabled = 'true';
                __doPostBack('<%=btnTransfer.ClientID%>', 'click'); 
                 
                });
                $("body").on('click', '#btnLabDetail', "", function (event) {

                    __doPostBack('<%=btnLabDetail.ClientID%>', 'click');
                    return;

                });
                $("body").on('click', '#btnPharmDetail', "", function (event) {

                    __doPostBack('<%=btnPharmDetail.ClientID%>', 'click');
                    return;

                });
                $("body").on('click', '#btnConsulationDetail', "", function (event) {
                
                __doPostBack('<%=btnConsulationDetail.ClientID%>', 'click');
                return;
               
             });
                
                $("body").on('click', '#btnChangeInsurance', "", function (event) {
                 this.disabled = 'true';
                 __doPostBack('<%=btnChangeInsurance.ClientID%>', 'click');
                
             });
             
            });
            

            }
            }
        </script>
        <style type="text/css">
        #pagination_hidden_search, #pagination_hidden_regis, #pagination_hidden_advbill
        {
            color:Black;
            font-weight:bold;
            }
               table.dataTable thead th, table.dataTable thead td, table.dataTable tfoot th, table.dataTable tfoot td
   
     .ui-widget-header
     {
         border:none;
         }
</style>
        
   </head>
</asp:Content>

<asp:Content ID="Content1" ContentPlaceHolderID="cphMain" runat="Server">
<asp:ScriptManager ID="ScriptManager1" runat="server" />
 <input id="hdnTaxRqd" runat="server" type="hidden" />
  <input id="hidPatNo" runat="server" type="hidden" />
            <input type="text" id="txtPatientID" name="txtPatientID" runat="server" class="Mandatory" style="width:90%;" placeholder="Patient ID" autocomplete="off" tabindex="1" maxlength="10"/>
        
        <asp:Button ID="btnPatientSearch" runat="server" Text="Button" Style="display: none" />
<asp:Button ID="btnChangeInsurance" runat="server" Text="Button" Style="display: none" />


<label id="txtsaltn" style="font-weight: bold;" runat="server"></label>
<label id="txtname" style="font-weight: bold;" runat="server"></label>
<label id="txtsex" style="font-weight: bold;" runat="server"></label>
<label style="font-weight:bold;" id="txtage" runat="server"></label>     


 
      
   <asp:HiddenField ID="hdnIpno" runat="server"  />              
        <asp:HiddenField ID="hdnPatNo" runat="server"  />               
   <asp:HiddenField ID="hdnVisitNumbers" runat="server"  /> 
   <asp:HiddenField ID="hdPhBillSlno" runat="server"  /> 
   
   <asp:HiddenField ID="hdBedCode" runat="server"  /> 
   <asp:HiddenField ID="hdScCode" runat="server"  /> 
   <asp:HiddenField ID="hdRcCode" runat="server"  /> 
   <asp:HiddenField ID="hdInsSlno" runat="server"  /> 
   <asp:HiddenField ID="hdOpInsSlno" runat="server"  /> 
    <asp:HiddenField ID="hdBdcNo" runat="server"  /> 
    <input type="hidden" id="hidDecimalcount" runat="server" />
    
    <input type="hidden" id="hdnIPTaxMode" runat="server"   />
    <input type="hidden" id="hdnNillTaxCode" runat="server"   />
        
</asp:Content>

<asp:Content ID="Content2" ContentPlaceHolderID="cphSubMain" runat="Server">

<asp:Panel ID="Panelbillstransfer" runat="server">


<asp:Panel ID="Panel3" runat="server">
<ul style="padding-bottom: 3px; list-style-type: none;" id="ulTab">
                                <li><a href="#ulTab" id="liInvDtl">
                                    <div style="background-image: url('../images/Tab_Invest.png'); background-repeat: no-repeat;
                                        height: 50px; width: 50px; float: left;">
                                    </div>
                                    <div style="float: left; vertical-align: bottom; text-align: center; width: 100%;
                                        color: #800000; font-family: Calibri; font-size: 1.1em; font-weight: bold">
                                        <asp:Label ID="lblinvheader" runat="server"></asp:Label></div>
                                </a></li>
                                </ul>

                          
  
<asp:Repeater ID="rptInvest" runat="server">
        <HeaderTemplate>

            <table style="width: 100%;">
            <tbody>
               <tr >
                    <th style="text-align: center;">
                        Invest Name
                    </th>
                   
                    <th  style="text-align: center;">
                        Amount
                    </th>
                    
                    <th  style="text-align: center;">
                        Lab No
                    </th>
                       <th  style="text-align: center;">
                        Date
                    </th>
                    <th  style="text-align: center;">
                        Doctor Name
                    </th>
                    <th  style="text-align: center;">
                       Patient Type
                    </th>
                    <th  style="text-align: center;">
                       Category
                    </th>
                    <th  style="text-align: center;">
                        BillNo
                    </th>
                   
 </tr>
        </HeaderTemplate>
        <ItemTemplate>
                                            <body>
                                                <tr>
                                                    <td style="width: 5%;">
                                                        <%# Container.DataItem("BM_NO") %>
                                                        <asp:HiddenField ID="hdBmcSlNo" runat="server" Value='<%# Container.DataItem("BMC_SLNO") %>' />
        <asp:HiddenField ID="hdBmNo" runat="server" Value='<%# Container.DataItem("BM_NO") %>' />
        <input id="hdLabTopPT_NO" type="hidden" runat="server" value='<%# Container.DataItem("PT_NO") %>'/>
                <input id="hdLabTopSA_CODE" type="hidden" runat="server" value='<%# Container.DataItem("SA_CODE") %>'/>
                <input id="hdLabTopPTC_NAME" type="hidden" runat="server" value='<%# Container.DataItem("PTC_NAME") %>'/>
                <input id="hdLabTopBMN_DISAMT" type="hidden" runat="server" value='<%# Container.DataItem("BMN_DISAMT") %>'/>
          
          
   </td>                        
              
              
                
            </tr>
              
        </ItemTemplate>
        <FooterTemplate>
            </tbody></table>
        </FooterTemplate>
    </asp:Repeater>
  
</asp:Panel>
</asp:Panel>
<UC3:ConfirmationBox ID="ucConfirmationBox" runat="server" Visible="False" />
<uc4:EstimationAdvanceDetails as="dgr" runat="server" ID="EstimationAdvanceDetails" Visible="False" /> 
<uc8:PopupMessage ID="PopupMessage" runat="server" Visible="False" /> 
</asp:Content>
