<%@ Page Language="VB" AutoEventWireup="false" MasterPageFile="~/DefaultMaster.Master" CodeFile="ip_opbillstransfer.aspx.vb" Inherits="IP_OPBillsTransfer" %>
<asp:Content ID="Content1" ContentPlaceHolderID="ContentPlaceHolder1" Runat="Server">

     <strong></strong>
     <div runat="server" ID="updatepanel">
           
                    <div align="right">
                        
                    </div>
         

        

         <table runat="server" class="mainTable" style="width:100%;background-color:white;font-size:11px;">
                               
             &nbsp;
             <asp:Repeater ID="rptbills" runat="server">
                 <ItemTemplate>
                   <tr>
                        <td>
                         <table width="100%" class="tblFields" >
                             <tr>
                                <td colspan="5">
                                <div class="mainTable1" style="background-color:#dcdcdc;padding: 2px 5px!important;">
                                 <asp:Label ID="lblBillNo" runat="server" Text='<%#"<b>OP Stmt. No: </b>" & Eval("BMN_SLNO")%>' ></asp:Label> | 
                                 <asp:Label ID="Label41" runat="server" Text='<%#"<b>Date: </b>" & Eval("BmnDateString")%>' ></asp:Label> | 
                                 <asp:Label ID="sss" runat="server" Text='<%#"<b>Reg No: </b>" & Eval("PTN_PATIENTNUMBER")%>' ></asp:Label> | 
                                 <asp:Label ID="Label30" runat="server" Text='<%#"<b>Patient: </b>" & Eval("PTN_TITLECODE") & "" & Eval("PTN_FIRSTNAME") & " " & Eval("PTN_MIDDLENAME") & " " & Eval("PTN_LASTNAME")%>' ></asp:Label> |    
                                 <asp:Label ID="lblCompanytype" runat="server" Text='<%#"<b>Patient Type: </b>" & Eval("RPN_COMPANYTYPE")%>' ></asp:Label> |    
                                 <asp:Label ID="Label5" runat="server" Text='<%#"<b>Age: </b>" & Eval("PTN_CURRENTAGE")%>' ></asp:Label>    
                                 </div>
                                 </td>
                                 <td colspan="2" style="text-align:right;padding-right:10px;">
                                 <asp:Label ID="Label34" style="float:left;" runat="server" Text="Remarks : " ></asp:Label>
                                 <asp:Label ID="lblRemarks" runat="server" Text='<%#Eval("BMC_RMKS")%>' CssClass ="labelCls_left" Width="65%"></asp:Label>
                                 </td>
                                
                             </tr>
                            <tr>
                                <td colspan="7">
                                    <div style="height:2px;padding:2px"></div>
                                </td>
                            </tr>
                         </table>
                           <asp:GridView ID="GridView2" width="100%" CellSpacing="1" CssClass="grid_background" ShowHeaderWhenEmpty="true" AutoGenerateColumns="False" runat="server" DataSource="<%#CType(Container.DataItem, System.Data.DataRowView).CreateChildView(RelationName)%>">
                                        <columns>
                                               <asp:templatefield  HeaderText="Sl.No" ItemStyle-HorizontalAlign="Center">
                                                         <itemtemplate>
                                                             <asp:Label ID="Label2" Width="10%" runat="server" Text='<%# Eval("PDN_SLNO")   %>' />                                            
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Center" />
                                               </asp:templatefield>
                                               
                                            
                    
                                               <asp:templatefield  HeaderStyle-Width="20%" ItemStyle-Width="30%" ItemStyle-HorizontalAlign="Left" HeaderText="Description">
                                                    <itemtemplate>
                                                      
                                                            <DataBinding:DataBinder runat="server" ID="dbdDesc" Expression='<%#"<table width=""100%"">
                                                             <tr><td style=""text-align:left;FONT-WEIGHT: bold;"">" + Eval("ITM_KEY") + " " + Eval("ITM_NAME") +  "</td></tr></table>"
                                                               %>' /> 
                                                           
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Left" />
                                                    </asp:templatefield>
                                                    
                                                     <asp:templatefield  HeaderText="F.No" ItemStyle-HorizontalAlign="Left">
                                                         <itemtemplate>
                                                                  <DataBinding:DataBinder id="dbdFnno" runat="server" 
                                                               Expression='<%#"<table width=""100%""><tr><td style=""text-align:left"">" +   Eval("PDN_GODOWNNO") + "</td></tr></table>"
                                                               %>' /> 
                                                             
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Left" />
                                                     </asp:templatefield>
                                                <asp:templatefield  HeaderText="Exp.Dt" ItemStyle-HorizontalAlign="Left">
                                                         <itemtemplate>
                                                             <asp:Label ID="Label4" Width="8%" runat="server" Text='<%# Eval("expDate") %>' />
                                                             
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Left" />
                                                     </asp:templatefield>
                                               <asp:templatefield  HeaderText="Qty" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                             
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                               
                                               
                      
                                               <asp:templatefield  HeaderText="Price" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                             
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                                <asp:templatefield  HeaderText="Discount" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                           
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                                
                                                <asp:templatefield  HeaderText="Dis.Value" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                               
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                               
                                               <asp:templatefield  HeaderText="Amount" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                            
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                               <asp:templatefield  HeaderText="Co-Payment %" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                              <asp:Label ID="lblCoPaymentPer" style="text-align: right;" Width="5%"  runat="server" Text='<%# Bind("RPN_COPAYMENTPER", "{0:f2}") %>' />
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                            
                                               <asp:templatefield  HeaderText="Net.Price" ItemStyle-HorizontalAlign="Right">
                                                         <itemtemplate>
                                                             
                                                         </itemtemplate>
                                                         <ItemStyle HorizontalAlign="Right" />
                                               </asp:templatefield>
                                         </columns>
                                         <rowstyle cssclass="grid_RowStyle grid_alternate_row_color" /> 
                                         <headerstyle cssclass="grid_headerCaptionStyle" horizontalalign="Left" width="100%" />
                                         <AlternatingRowStyle  BackColor="#FFFFCC" CssClass="grid_AltRowstyle grid_alternate_row_color" />
                                    </asp:GridView>
                                    <div style="width:100%;height:1px;background-color:#dcdcdc;" ></div>
                                     <div style="height:5px;"></div>
                         </td>
                     </tr>
                          
                 </ItemTemplate>
             </asp:Repeater>
         </table>
         <div>
             <asp:Repeater ID ="rptTotal"  runat="server">
             <ItemTemplate>
                 <table width="50%" style="background-color:#F7F7F7;float:right;">
                     <tr>
                         <td colspan="5">
                         <div style="Height:1px;background-color:#f7f7f7"></div>
                         </td>
                     </tr>
                     <tr >
                         <td  style="width:60%;text-align: right;FONT-WEIGHT: bold;">
                         Total:
                  <asp:hiddenfield  ID="hdBmcDoCode" runat="server" Value='<%#Convert.ToString(Eval("bmc_do_code"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield> 
           <asp:hiddenfield  ID="hdBdnRefund" runat="server" Value='<%#Convert.ToString(Eval("BDN_REFUND"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield> 
                                            <asp:hiddenfield  ID="hdPkCode" runat="server" Value='<%#Convert.ToString(Eval("PK_CODE"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield> 
                         <asp:hiddenfield  ID="hdBmcPatient" runat="server" Value='<%#Convert.ToString(Eval("BMC_PATIENT"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield> 
                    <asp:hiddenfield  ID="hdBmcCaCr" runat="server" Value='<%#Convert.ToString(Eval("BMC_CACR"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield> 
                         <asp:hiddenfield runat="server" ID="hdBdcTaxCode" Value='<%#Convert.ToString(Eval("BDC_TAXCODE"),CultureInfo.CurrentCulture)%>' ></asp:hiddenfield>
                  <asp:hiddenfield  ID="hdBdnTaxPer" runat="server" Value='<%#Convert.ToString(Eval("BDN_TAXPER"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield> 
                                          <asp:hiddenfield  ID="hdDdnTaxAmount" runat="server" Value='<%#Convert.ToString(Eval("BDN_TOTTAX"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                        

                                                    </td>
                                                    <td  style="width:5%;text-align: right;">
                                                     
                                                            <%# IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", Eval("PDN_QTY")), String.Format("{0:f2}", Eval("PDN_QTY")))%>
                                                        <asp:hiddenfield  ID="hdPdnQty" runat="server" Value='<%#Convert.ToString(Eval("PDN_QTY"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                    </td>
                                                    <td style="width:8%;text-align: right;" >
                                                     
                                                         <%# IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", Eval("PDN_RATE")), String.Format("{0:f2}", Eval("PDN_RATE")))%>
                                                        <asp:hiddenfield  ID="hdPdnRate" runat="server" Value='<%#Convert.ToString(Eval("PDN_RATE"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                    </td>
                                                    <td style="width:6%;text-align:right" >
                                                         <%# String.Format("{0:f2}", Eval("BMN_DISPER"))%>
                                                        <asp:hiddenfield  ID="hdDisper" runat="server" Value='<%#Convert.ToString(Eval("BMN_DISPER"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                    </td>
                                                    <td  style="width:8%;text-align: right;">
                                                        <%# IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", Eval("BMN_DISAMT")), String.Format("{0:f2}", Eval("BMN_DISAMT")))%>
                                                        <asp:hiddenfield  ID="hdDisAmnt" runat="server" Value='<%#Convert.ToString(Eval("BMN_DISAMT"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                    </td>

                                                    <td  style="width:8%;text-align: right;">
                                                        <%# IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", Eval("net")), String.Format("{0:f2}", Eval("net")))%>
                                                        <asp:hiddenfield  ID="hdNet" runat="server" Value='<%#Convert.ToString(Eval("net"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                    </td>
                                                    <td  style="width:8%;text-align: right;">
                                                        <%# String.Format("{0:f2}", Eval("RPN_COPAYMENTPER"))%>
                                                        <asp:hiddenfield  ID="hdCoPayPer" runat="server" Value='<%#Convert.ToString(Eval("RPN_COPAYMENTPER"),CultureInfo.CurrentCulture)%>'></asp:hiddenfield>
                                                    </td>
                                                    <td  style="width:8%;text-align: right;">
                                                        <%# IIf(hidDecimalcount.Value = 3, String.Format("{0:f3}", Eval("BMN_NET")), String.Format("{0:f2}", Eval("BMN_NET")))%>
                                                        
                         </td>
                         
                     </tr>
                      
                 </table>
                                     
             </ItemTemplate>
             </asp:Repeater>
         </div>
        
         
          
                   <asp:hiddenfield  ID="hdnBmnPkcode" runat="Server"  />
                   <asp:hiddenfield  ID="hdnWardcode" runat="Server"  />

        <asp:hiddenfield ID="hdnCacr" runat="server" />
              <asp:Button CssClass="button" ID="trnsfr" runat="server" Text="Transfer" style="float:right;"   />
     </div>
     
     
       
    
     


</asp:Content>
