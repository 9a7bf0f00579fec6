<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="SaleAndVatHeadMarking.aspx.vb" Inherits="FAInterface_SaleAndVatHeadMarking" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>Sale And Vat Head Marking</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="css/FAIStyle.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.min.css" rel="stylesheet"
        type="text/css" />
    <link href="../jqueryui/css/listbox.css" rel="stylesheet" />
    <link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />


    <style type="text/css">
        #UpdatePanel1 { margin-left: 3px; }
    </style>
    <script type="text/javascript">
        // Every message the page's code-behind sends: kind is 'Warning', 'Info' or 'Error'.
        function ShowError(kind, text) {
            var div = document.getElementById('divErrorMessage');
            div.style.color = kind == 'Info' ? 'green' : 'red';
            div.textContent = kind + ': ' + text;
        }

        // Typing in an account box of either grid lists the matching accounts just under it. The
        // handler sits on the document, so it still serves the grids that a partial postback renders.
        document.addEventListener('input', function (e) {
            var box = e.target, filter = box.value;
            if (box.type != 'text' || !/^(GrdTaxSec|GrdCategory)_/.test(box.id)) return;
            Sys.Net.WebServiceProxy.invoke(location.pathname, 'LoadAjax', false,
                { paramData: { Type: 'Purchase', sFilter: filter, CtrlId: box.id} },
                function (html) {
                    if (box.value != filter) return;
                    var list = document.getElementById('divAccountList') || document.createElement('div');
                    list.id = 'divAccountList';
                    list.innerHTML = html;
                    box.parentNode.insertBefore(list, box.nextSibling);
                });
        });

        // An entry of the account list: the description goes into the box, the code into the
        // hidden field beside it, which Save reads.
        function SelectPurchase(description, code, ctrlId) {
            var box = document.getElementById(ctrlId);
            var inputs = box.parentNode.getElementsByTagName('input');
            box.value = description;
            for (var i = 0; i < inputs.length; i++) {
                if (inputs[i].type == 'hidden') inputs[i].value = code;
            }
            var list = document.getElementById('divAccountList');
            if (list) list.parentNode.removeChild(list);
        }

        function cmbStore_onclick() {
            return true;
        }
    </script>
</head>
<body>
<div id="divErrorMessage" style="">
    </div>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server">
    </asp:ScriptManager>
    <div>
                <asp:UpdateProgress ID="divLoadMessage" runat="server"><ProgressTemplate>
                       <div class="divNormalMessage">
                            Processing.. Please Wait...
                           </div>
                       </ProgressTemplate></asp:UpdateProgress> 
             <div id="divLoadStatus" class="divLoadStatus" style="display: none">
                 </div>
                 <div class="spacerdiv">
            </div>
            
                 <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate>
        <br />
                      <table style="width: 100%;margin: 0px auto 1px  auto">
                  <tr>
                  <td >
                  <label id="lbl_purchasetaxbased" runat="server" style= "padding-left: 0px;color:blue;">
                   </label>
                  </td>
                  </tr> 
                  <tr>
                  <td width="10%">
                  Store
                  </td>
                  <td width= "40%">
                   <select id="cmbStore" name="cmbStore" runat="server" class="input_single2" onclick="return cmbStore_onclick()"></select>
                  </td>
                  <td width= "16%">
                  <input id="counterok" runat="server" type="button" value="Ok" class="NewButton" style="margin-right: 5px; width: 95%;" />
                  </td>
                  <td>
                  <label id="lbl_purchasetaxbased1" runat="server" style= "padding-left: 0px;color:blue;">
                       </label>
                  </td>
                  </tr>
                  <tr>
                  <td colspan="3"></td>
                  <td>
                  <label id="lbl_ptaxseperation" runat="server" style= "padding-left: 0px;color:black;">
                   </label>
                  </td>
                  </tr>
                  </table>
                  <asp:GridView ID="GrdCategory" runat="server" BorderStyle="None" CellSpacing="0" 
                                    CellPadding="4" AllowPaging="True" 
                                    AutoGenerateColumns="False" CssClass="CommonTable RulledTable GrdCategory" PageSize="15" GridLines="None" Width="100%" 
                      header-style="grdHeader">
                            <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next" 
                                    PreviousPageText="Prev." LastPageText="Last" />
                            <PagerStyle CssClass="pgr" />
                            <Columns>

                      
                                        <asp:TemplateField HeaderText="<b>Item Category</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="20%" HeaderStyle-Width="20%">
                                            <ItemTemplate>
                                            <asp:Label ID="lblItemCatName" runat="server" ToolTip='<%# Container.DataItem("Mcc_Desc") %>'
                                                    Text='<%# Container.DataItem("Mcc_Desc") %>'></asp:Label>
                                            <input type="hidden" id="hdnItemCatCode" runat="server" value='<%# Container.DataItem("MC_CODE") %>' />
                                            <input type="hidden" id="HidItem" runat="server" value='<%# Container.DataItem("Mcc_Desc") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>

                                          <asp:TemplateField HeaderText="<b>Sale Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="20%" HeaderStyle-Width="20%">
                                            <ItemTemplate>
                                            <input type="text" id="txtSaleAc" runat="server" value='<%# Container.DataItem("Nacc_Descsale") %>' style="width: 95%;" />  
                                            <input type="hidden" id="hdnsaleac" runat="server" value='<%# Container.DataItem("Nacc_Codesales") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>

                                          <asp:TemplateField HeaderText="<b>Discount Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="15%" HeaderStyle-Width="15%">
                                            <ItemTemplate>
                                            <input type="text" id="txtDiscountAc" runat="server" value='<%# Container.DataItem("nacc_descsaledis") %>' style="width: 95%;" />  
                                            <input type="hidden" id="hdndiscountac" runat="server" value='<%# Container.DataItem("Nacc_Codesalesdis") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>

                                         <asp:TemplateField HeaderText="<b>Sale Return Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="20%" HeaderStyle-Width="20%">
                                            <ItemTemplate>
                                            <input type="text" id="txtSaleReturnAc" runat="server" value='<%# Container.DataItem("Nacc_Descsaleret") %>' style="width: 95%;" />  
                                            <input type="hidden" id="hdnsalereturn" runat="server" value='<%# Container.DataItem("Nacc_Codesalesret") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>

                                         <asp:TemplateField HeaderText="<b>Return Discount Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="15%" HeaderStyle-Width="15%">
                                            <ItemTemplate>
                                            <input type="text" id="txtReturnDiscountAc" runat="server" value='<%# Container.DataItem("nacc_descsaleretdis") %>' style="width: 95%;" />  
                                            <input type="hidden" id="hdnreturndiscount" runat="server" value='<%# Container.DataItem("Nacc_Codesalesretdis") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                         </Columns>
                                </asp:GridView>
                            <div id="divFooterTools" class="LGBorder LGShadow">
                                <input id="btSave" runat="server" type="button" value="Save" title="Save [Alt+S]" class="NewButton" style="margin-right: 5px; width: 100px;"  />
                            </div>
                            <br />
                  <asp:GridView ID="GrdTaxSec" runat="server" BorderStyle="None" CellSpacing="0" 
                                    CellPadding="6" AllowPaging="True" 
                                    AutoGenerateColumns="False" CssClass="CommonTable RulledTable GrdTaxSec" PageSize="15" GridLines="None" 
                      header-style="grdHeader" style="width:100%;">
                            <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next" 
                                    PreviousPageText="Prev." LastPageText="Last" />
                            <PagerStyle CssClass="pgr" />
                            <Columns>

                      
                                        <asp:TemplateField HeaderText="<b>Tax Name</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="5%" HeaderStyle-Width="5%">
                                            <ItemTemplate>
                                            <asp:Label ID="lblTaxName" runat="server" ToolTip='<%# Container.DataItem("TXC_DESC") %>'
                                                    Text='<%# Container.DataItem("TXC_DESC") %>'></asp:Label>
                                            <input type="hidden" id="hdnTaxname" runat="server" value='<%# Container.DataItem("TX_CODE") %>' />
                                            <input type="hidden" id="hdntaxdesc" runat="server" value='<%# Container.DataItem("TXC_DESC") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>

                                           
                                        <asp:TemplateField HeaderText="<b>CGST Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtsalecgst" runat="server" value='<%# Container.DataItem("Nacc_Salecgst") %>' style="width:90%;"/>  
                                            <input type="hidden" id="hdnsalecgst" runat="server" value='<%# Container.DataItem("Nacc_Codesalescgst") %>'/>
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                         <asp:TemplateField HeaderText="<b>SGST Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtsalesgst" runat="server" value='<%# Container.DataItem("Nacc_salesgst") %>' style="width:90%;" />  
                                            <input type="hidden" id="hdnsalesgst" runat="server" value='<%# Container.DataItem("NACC_CODESALESSGST") %>'/>
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                         <asp:TemplateField HeaderText="<b>CESS Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtsalecess" runat="server" value='<%# Container.DataItem("Nacc_Salecess") %>' style="width:90%;"/>  
                                            <input type="hidden" id="hdnsalecess" runat="server" value='<%# Container.DataItem("Nacc_Codesalescess") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                         <asp:TemplateField HeaderText="<b>Sales Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtsales" runat="server" value='<%# Container.DataItem("Nacc_Sales") %>' style="width:90%;" />  
                                            <input type="hidden" id="hdnsales" runat="server" value='<%# Container.DataItem("Nacc_Codesales") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                        <asp:TemplateField HeaderText="<b>Sale Discount</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtsalesdis" runat="server" value='<%# Container.DataItem("Nacc_Salesdis") %>' style="width:90%;" />  
                                            <input type="hidden" id="hdnsalesdis" runat="server" value='<%# Container.DataItem("Nacc_Codesalesdis") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                          <asp:TemplateField HeaderText="<b>CGST Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtSRetcgst" runat="server" value='<%# Container.DataItem("Nacc_Salesretcgst") %>' style="width:90%;"/>  
                                            <input type="hidden" id="hdnSretcgst" runat="server" value='<%# Container.DataItem("Nacc_Codesalesretcgst") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                         <asp:TemplateField HeaderText="<b>SGST Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtSRetsgst" runat="server" value='<%# Container.DataItem("Nacc_salesretsgst") %>' style="width:90%;" />  
                                            <input type="hidden" id="hdnSretsgst" runat="server" value='<%# Container.DataItem("NACC_CODESALESRETSGST") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                         <asp:TemplateField HeaderText="<b>CESS Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtSRetcess" runat="server" value='<%# Container.DataItem("Nacc_salesretcess") %>' style="width:90%;" />  
                                            <input type="hidden" id="hdnSretcess" runat="server" value='<%# Container.DataItem("NACC_CODESALESRETCESS") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                         <asp:TemplateField HeaderText="<b>Sales Return Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtSReturn" runat="server" value='<%# Container.DataItem("Nacc_Salesret") %>' style="width:90%;" />  
                                            <input type="hidden" id="hdnsalesret" runat="server" value='<%# Container.DataItem("Nacc_Codesalesret") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                        
                                        <asp:TemplateField HeaderText="<b>Return Discount Account</b>" HeaderStyle-CssClass="grdHeader grdHeader1" ItemStyle-Width="7%" HeaderStyle-Width="7%">
                                            <ItemTemplate>
                                            <input type="text" id="txtReturndis" runat="server" value='<%# Container.DataItem("Nacc_Salesretdis") %>' style="width:90%;"/>  
                                            <input type="hidden" id="hdnreturndis" runat="server" value='<%# Container.DataItem("Nacc_Codesalesretdis") %>' />
                                        </ItemTemplate>
                                        </asp:TemplateField>
                                         </Columns>
                                </asp:GridView>

        <input type="hidden" id="hdnAttrId" runat="server" />
                 </ContentTemplate>
                 </asp:UpdatePanel>  
    
    </div>
    </form>
</body>
</html>
