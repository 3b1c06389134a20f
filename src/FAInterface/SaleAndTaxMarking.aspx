<%@ Page Language="VB" AutoEventWireup="false" CodeFile="SaleAndTaxMarking.aspx.vb" Debug="true" Inherits="FAInterface_SaleAndTaxMarking" buffer="true" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>Sale And Tax Marking</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="css/FAIStyle.css" rel="stylesheet" type="text/css" />

     <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.min.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/listbox.css" rel="stylesheet" />
     
    <link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />
    <script type="text/javascript" src="SaleAndTaxMarking.js"></script>
</head>
<body>
<div id="divErrorMessage" style="">
    </div>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server">
    </asp:ScriptManager>
    <div>
                <asp:UpdateProgress ID="divLoadMessage" runat="server">
                    <ProgressTemplate>
                       <div class="divNormalMessage">
                            Processing.. Please Wait...
                           </div>
                       </ProgressTemplate>
                </asp:UpdateProgress> 
             <div id="divLoadStatus" class="divLoadStatus" style="display: none">
                 </div>
                 <div class="spacerdiv">
            </div>
            <div class="spacerdiv">
            </div>
                 <asp:UpdatePanel ID="UpdatePanel1" runat="server" style="margin-left: 3px">
        <ContentTemplate>
                <table width="100%">
                  <tr>
                  <td width="8%">
                  <label style="padding-left:0px;color:blue" runat="server" id="lbl_purchasetaxbased">
                   </label>
                  </td>
                  </tr> 
                  <tr>
                  <td width="10%">
                  Store
                  </td>
                  <td width= "40%">
                   <select id="cmbStore" name="cmbStore" runat="server" class="input_single2" onclick="return cmbStore_onclick()">
                  </select>
                  </td>
                  <td width= "16%">
                  <input id="counterok" type="button" class="NewButton" runat="server" value="Ok" style="margin-right:5px;width:95%;" />
                  </td>
                  <td>
                  <label style="padding-left:0px;color:blue" runat="server" id="lbl_purchasetaxbased1">
                       </label>
                  </td>
                  </tr>
                  <tr>
                  <td colspan="3"></td>
                  <td>
                  <label style="padding-left:0px;color:black" runat="server" id="lbl_ptaxseperation">
                   </label>
                  </td>
                  </tr>
                 
                 
                </table>
                <div style="overflow: auto;width: 100%;height:250px" >
                 <asp:GridView ID="GrdCategory" CellSpacing="0" CellPadding="4" 
                             runat="server" AllowPaging="True" AutoGenerateColumns="False" 
                             CssClass="CommonTable RulledTable GrdCategory"  PageSize="15" BorderStyle="None" 
                             GridLines="None" Width="100%" header-style="grdHeader">
                                 <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next" 
                                     PreviousPageText="Prev." LastPageText="Last" />
                                 <PagerStyle CssClass="pgr" />
                                 <Columns>
                                     <asp:TemplateField
                                         HeaderText="<b>Sl#</b>" HeaderStyle-Width="5%">
                                         <HeaderStyle CssClass="grdHeader" Width="5%" />
                                         <ItemTemplate>
                                            <%# Convert.ToString(CType(Container, IDataItemContainer).DataItemIndex + 1) %>
                                        </ItemTemplate>
                                          <ItemStyle Width="5%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>Item Category</b>" HeaderStyle-Width="20%">
                                         <HeaderStyle CssClass="grdHeader" Width="20%" />
                                         <ItemTemplate>
                                            
                                            <asp:Label ID="lblItemCatName" runat="server" ToolTip='<%# Convert.ToString( Eval("MCC_DESC"))%>' 
                                            Text='<%# Convert.ToString(Eval("MCC_DESC"))%>'></asp:Label>
                                            <input type="hidden" runat="server" id="hdnItemCatCode" value='<%# Convert.ToString( Eval("MC_CODE"))%>' />
                                            <input type="hidden" runat="server" id="HidItem" value='<%# Convert.ToString( Eval("MCC_DESC"))%>' />
                                        </ItemTemplate>
                                        <ItemStyle Width="20%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>Purchase A/C</b>" HeaderStyle-Width="20%">
                                         <HeaderStyle CssClass="grdHeader Purchase" Width="20%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtPurchaseAc" value='<%# Convert.ToString( Eval("st_acc_desc"))%>' style="width:95%;"  />  
                                            <input runat="server" id="hdnPurStCode" value='<%# Convert.ToString( Eval("St_Acc"))%>' type="hidden" />
                                        </ItemTemplate>
                                        <ItemStyle Width="20%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>Return A/C</b>" HeaderStyle-Width="15%">
                                         <HeaderStyle CssClass="grdHeader Return" Width="15%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtReturnAc" value='<%# Convert.ToString( Eval("Stn_retac_desc"))%>'  style="width:95%;" />  
                                            <input runat="server" id="hdnstnretac" value='<%# Convert.ToString( Eval("stn_retac"))%>' type="hidden" />
                                        </ItemTemplate>
                                        <ItemStyle Width="15%" />
                                     </asp:TemplateField>
                                     
                                 </Columns>
                             </asp:GridView>
                             </div>
                            <div id="divFooterTools" class="LGBorder LGShadow">
                                <input id="btSave" type="button" runat="server" class="NewButton" value="Save" 
                                     style="margin-right: 5px;width:100px" title="Save [Alt+S]" />
                             </div>
                <div class="spacerdiv">
            </div>
            <div class="spacerdiv">
            </div>
            <div style="overflow: auto;width: 100%; ">
                             <asp:GridView ID="GrdTaxSec" CellSpacing="0" CellPadding="6" 
                             runat="server" AllowPaging="True" AutoGenerateColumns="False" 
                             CssClass="CommonTable RulledTable GrdTaxSec"  PageSize="15" BorderStyle="None" 
                             GridLines="None" header-style="grdHeader" style="width:100%;">
                                 <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next" 
                                     PreviousPageText="Prev." LastPageText="Last" />
                                     <PagerStyle CssClass="pgr" />
                                 <Columns>
                                 
                                  <asp:TemplateField
                                         HeaderText="<b>Tax Name</b>" HeaderStyle-Width="5%">
                                         <HeaderStyle CssClass="grdHeader" Width="5%" />
                                         <ItemTemplate>
                                            <asp:Label ID="lblTaxName" runat="server" ToolTip='<%# Convert.ToString( Eval("TXC_DESC"))%>' 
                                            Text='<%# Convert.ToString(Eval("TXC_DESC"))%>'></asp:Label>
                                            <input type="hidden" runat="server" id="hdnTaxname" value='<%# Convert.ToString( Eval("TX_CODE"))%>' />
                                            <input type="hidden" runat="server" id="hdntaxdesc" value='<%# Convert.ToString( Eval("TXC_DESC"))%>' />
                                        </ItemTemplate>
                                        <ItemStyle Width="5%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>Purchase</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Purchase" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtpurchase" value='<%# Convert.ToString( Eval("Purchase_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnpurchase" value='<%# Convert.ToString( Eval("Nacc_Codepurchase"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>CGST Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Purchase" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtPurcgst" value='<%# Convert.ToString( Eval("Purchasecgst_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnPurcgst" value='<%# Convert.ToString( Eval("Nacc_Codepurchasecgst"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>SGST Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Purchase" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtpursgst" value='<%# Convert.ToString( Eval("purchasesgst_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnpursgst" value='<%# Convert.ToString( Eval("Nacc_Codepurchasesgst"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>IGST Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Purchase" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtpurigst" value='<%# Convert.ToString( Eval("PURCHASEIGST_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnpurigst" value='<%# Convert.ToString( Eval("NACC_CODEPURCHASEIGST"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                      <asp:TemplateField
                                         HeaderText="<b>CESS Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Purchase" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtpurcess" value='<%# Convert.ToString( Eval("PURCHASECESS_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnpurcess" value='<%# Convert.ToString( Eval("NACC_CODEPURCHASECESS"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>Return </b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Return" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtReturn" value='<%# Convert.ToString( Eval("Return_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnreturn" value='<%# Convert.ToString( Eval("Nacc_Codepurchaseret"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                     <asp:TemplateField
                                         HeaderText="<b>Return CGST Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Return" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtRetcgst" value='<%# Convert.ToString( Eval("Returncgst_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnretcgst" value='<%# Convert.ToString( Eval("Nacc_Codepurchaseretcgst"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                      <asp:TemplateField
                                         HeaderText="<b>Return SGST Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Return" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtRetsgst" value='<%# Convert.ToString( Eval("Returnsgst_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnretsgst" value='<%# Convert.ToString( Eval("Nacc_Codepurchaseretsgst"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                      <asp:TemplateField
                                         HeaderText="<b>Return IGST Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Return" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtRetigst" value='<%# Convert.ToString( Eval("ReturnIgst_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnretigst" value='<%# Convert.ToString( Eval("NACC_CODEPURCHASERETIGST"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                      <asp:TemplateField
                                         HeaderText="<b>Return CESS Account</b>" HeaderStyle-Width="7%">
                                         <HeaderStyle CssClass="grdHeader Return" Width="7%" />
                                         <ItemTemplate>
                                            <input type="text" runat="server" id="txtRetcess" value='<%# Convert.ToString( Eval("ReturnCess_Desc"))%>' style="width:90%;" />  
                                            <input runat="server" id="hdnretcess" value='<%# Convert.ToString( Eval("Nacc_Codepurchaseretcess"))%>' type="hidden" />
                                        </ItemTemplate>
                                            <ItemStyle Width="7%" />
                                     </asp:TemplateField>
                                     
                                 </Columns>
                             </asp:GridView>
                             </div>
                             <input type="hidden" id="hdnAttrId" runat="server" />
                 </ContentTemplate>
    </asp:UpdatePanel>  
    
    </div>
    </form>
</body>
</html>
