<%@ Page Language="VB" AutoEventWireup="false" CodeFile="PackageRate.aspx.vb" Inherits="FrontDesk_PackageRate" %>

<!DOCTYPE html>
<html>
<head>
    <title></title>
    <link href="../style/Main.css" rel="stylesheet" type="text/css" />
    <link href="../style/dataTable.css" rel="stylesheet" type="text/css" />
    <link href="../Style/TextBoxStyle.css" rel="stylesheet" type="text/css" />
    <link href="../Style/ApDefault.css" rel="stylesheet" type="text/css" />
    <link href="../Style/ButtonStyle.css" rel="stylesheet" type="text/css" />
    <link href="../Style/jquery.autocomplete.css" rel="stylesheet" type="text/css" />
    <script src="../node_modules/jquery/dist/jquery.min.js" type="text/javascript"></script>
    <script src="../Scripts/Common.js" type="text/javascript"></script>
</head>
<body>
    <form id="frmDoctorSearch" runat="server">
    <asp:ScriptManager ID="ScriptManger1" runat="server">
    </asp:ScriptManager>
    <br />
    <div>
        <asp:UpdateProgress ID="divLoadMessage" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus">
                    Processing.. Please Wait...</div>
            </ProgressTemplate>
        </asp:UpdateProgress>
        <asp:UpdatePanel ID="UpdatePanel1" runat="server">
            <ContentTemplate>
                <div id="PatientSearch" runat="server" style="width: 100%; box-sizing: border-box;
                    height: 70px; padding: 8px; margin-top: -6px;">
                    <div class="input_div">
                        <div class="input-ui wid200">
                            <span class="text">Package Name</span>
                            <select id="ddlPackageName" class="input_single2 W93" runat="server">
                            </select>
                        </div>
                        <div class="input_div">
                            <div class="">
                                <p>
                                    &nbsp</p>
                                <asp:Button ID="btnPackageSearch" runat="server" AccessKey="R" CssClass="NewButton"
                                    Text="Search[Alt+R]" ToolTip="Search Package" UseSubmitBehavior="true" Style="width: 100px;
                                    height: 30px;" />
                                <input id="btnClear" type="button" runat="server" class="NewButton" style="width: 100px;
                                    height: 30px;" title="Click for Clear" accesskey="C" value="Clear[Alt+C]" />
                            </div>
                        </div>
                    </div>
                    <input id="hidHeight" type="hidden" runat="server" value="" />
                    <input id="hiddecimalcount" type="hidden" runat="server" />
                    <div id="divMessage" class="divLoadStatus" style="display: none">
                    </div>
                    <div class="clear">
                    </div>
                </div>
                <div>
                    <div style="height: 320px">
                        <asp:GridView ID="grdPackageSearch" runat="server" CssClass="CommonTable dataTable grdPatient"
                            BorderStyle="None" CellSpacing="0" CellPadding="4" AllowPaging="true" AutoGenerateColumns="false"
                            Width="100%" PageSize="10" GridLines="None">
                            <RowStyle Height="25px" />
                            <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next" PreviousPageText="Prev."
                                LastPageText="Last" />
                            <PagerStyle CssClass="pgr" />
                            <Columns>
                                <asp:TemplateField HeaderText="Sl#">
                                    <ItemTemplate>
                                        <%#Convert.ToString(Container.DataItemIndex + 1)%>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:BoundField DataField="PKC_DESC" HeaderText="Package Name" ItemStyle-HorizontalAlign="Left"
                                    HeaderStyle-HorizontalAlign="Left" />
                                <asp:BoundField DataField="PKC_ALIAS" HeaderText="Short Name" ItemStyle-HorizontalAlign="Left"
                                    HeaderStyle-HorizontalAlign="Left" />
                                <asp:TemplateField HeaderText="Amount" ItemStyle-HorizontalAlign="Right" HeaderStyle-CssClass="headerstyle right1"
                                    ItemStyle-CssClass="rateItemStyle ">
                                    <ItemTemplate>
                                        
                                        <asp:Label ID="lblDailyRent" runat="server" Text='<%#Convert.ToString(FormatNumber(Container.DataItem("PKN_AMOUNT"),hiddecimalcount.Value)) %>' Style="text-align:right !important;">
                                        </asp:Label>
                                    </ItemTemplate>
                                </asp:TemplateField>
                                <asp:BoundField DataField="PKC_REMARKS" HeaderText="Remark" ItemStyle-HorizontalAlign="Left"
                                    HeaderStyle-HorizontalAlign="Left" />
                                <asp:TemplateField HeaderText="Duration" HeaderStyle-HorizontalAlign="Left" ItemStyle-HorizontalAlign="Left"
                                    ItemStyle-CssClass="PInfoTd">
                                    <ItemTemplate>
                                        <asp:Label ID="lblDuration" runat="server" Text='<%#Convert.ToString(Eval("PKN_DURATION")) %>'>
                                        </asp:Label>
                                        <asp:Label ID="lblDurType" runat="server" Text='<%#Convert.ToString(Eval("PKC_DURTYPE"))%>'>
                                        </asp:Label>
                                    </ItemTemplate>
                                </asp:TemplateField>
                            </Columns>
                        </asp:GridView>
                    </div>
                </div>
            </ContentTemplate>
            <Triggers>
                <asp:AsyncPostBackTrigger ControlID="btnPackageSearch" EventName="Click" />
                <asp:AsyncPostBackTrigger ControlID="btnClear" EventName="ServerClick" />
            </Triggers>
        </asp:UpdatePanel>
        <div id="divdemmy" runat="server" style="height: 20px; position: fixed; bottom: 23px;
            text-align: center; width: 100%; display: none;">
            <ul id="btnDiv" runat="server" class="ftr_btn" style="border-top: 0px; text-align: right;
                padding: 8px; background-color: #e4e4e4;">
                <li>
                    <input id="btnExportExcel" type="button" runat="server" class="NewButton" value="Export to Excel"
                        title="Click to Download as Excel" />
                </li>
                <li>
                    <input id="btnExit" type="button" runat="server" class="NewButton" value="Close"
                        title="Clear Search Data" />
                </li>
            </ul>
        </div>
    </div>
    
    <!--container-->
    </form>
</body>
</html>
