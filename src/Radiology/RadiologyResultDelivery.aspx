<%@ Page Title="" Language="VB" MasterPageFile="~/Radiology/RadiologyMaster.master"
    AutoEventWireup="false" Inherits="Radiology_ResultDelivery" CodeFile="RadiologyResultDelivery.aspx.vb" %>

<asp:Content ID="Content2" ContentPlaceHolderID="head" runat="Server">
</asp:Content>
<asp:Content ID="Content3" ContentPlaceHolderID="ContentPlaceHolder1" runat="Server">
    <div id="DivDashBoard">
        <div class="page-loader flex-column bg-dark bg-opacity-25">
            <span class="spinner-border text-primary" role="status"></span>
            <span class="text-gray-800 fs-6 fw-semibold mt-5">Loading...</span>
        </div>
    <asp:UpdatePanel ID="Updatepanel1" runat="server">
        <ContentTemplate>
        <div id="header" style="height: 5%;">
            <span id="" class="UserName" style="cursor: default; margin-left: 10px; font-size: 12px;
                padding-right: 30px; float: left; font-weight: bold; color: Black; padding-top: 28px;">
                Month</span>
            <div id="">
                <input type="text" id="txtFdate" name="txtFDate" style="width: 70px;
                    margin-left: 5px;" tabindex="1" class="" autocomplete="off" runat="server" />
                <span id="" class="UserName" style="cursor: default; margin-left: 10px; font-size: 12px;
                    padding-right: 30px; font-weight: bold; color: Black;">To</span>
                <input type="text" id="txtTdate" name="txtTDate" style="width: 70px;
                    margin-left: 5px;" tabindex="2" class="" autocomplete="off" runat="server" />
                <input type="button" id="btnshow" class="NewButton" runat="server" value="Show" />
            </div>
            <asp:RadioButton ID="radDelivered" runat="server" Style="display: none;" GroupName="Rdelivery" />
            <asp:RadioButton ID="radNotDelivered" runat="server" Style="display: none;" GroupName="Rdelivery"
                Checked="true" />
            <input type="button" id="btnNotDelivered" runat="server" style="display: none;" />
            <input type="button" id="btnDelivered" runat="server" style="display: none;" />
        </div>
        <div id="DivSummary" class="white_bg">
            <div style="width: 96%; float: left; overflow: hidden; margin-left: 8px;">
                <div class="SummaryMain IPSUM Type">
                    <div class="SummaryCount vvipsub" id="divVvipReq" runat="server">
                        0</div>
                    <div class='SummaryNote vvipsub'>
                        VVIP Requests</div>
                    <asp:RadioButton GroupName="Summery" ID="radVvip" runat="server" Style="display: none;" />
                </div>
                <div class='SummaryMain VIPSUM Type'>
                    <div class="SummaryCount vipSub" id="divVipreq" runat="server">
                        0</div>
                    <div class='SummaryNote vipSub Type'>
                        VIP Requests</div>
                    <asp:RadioButton GroupName="Summery" ID="radVip" runat="server" Style="display: none;" />
                </div>
                
                <div class='SummaryMain IPSUM Type'>
                    <div class='SummaryCount IPSUB' id="div1" runat="server">
                        0</div>
                    <div class='SummaryNote IPSUB'>
                        IP Requests</div>
                    <asp:RadioButton GroupName="Summery" ID="radIp" runat="server" Style="display: none;" />
                </div>
                <div class='SummaryMain OPSUM Type'>
                    <div class='SummaryCount OPSUB' id="div2" runat="server">
                        0</div>
                    <div class='SummaryNote OPSUB'>
                        OP Requests</div>
                    <asp:RadioButton GroupName="Summery" ID="radOp" runat="server" Style="display: none;" />
                </div>
                <div style="display: block;" class='SummaryMain EmrgSum Type'>
                    <div class='SummaryCount emrgSUB' id="divEmerg" runat="server">
                        0</div>
                    <div class='SummaryNote emrgSUB'>
                        Emergency Requests</div>
                    <asp:RadioButton GroupName="Summery" ID="radEmergency" runat="server" Style="display: none;" />
                </div>
                <div onclick="tellClickedDivTot();" id="DivTot" class='SummaryMain'>
                    <div class='SummaryCount' id="divtotReq" runat="server">
                        0</div>
                    <div class='SummaryNote'>
                        <b class='DocName'>Total Requests</b></div>
                    <asp:RadioButton GroupName="Summery" ID="radTotal" runat="server" Checked="true"
                        Style="display: none;" />
                    <input type="hidden" id="hdnTotTxt" runat="server" value="" />
                </div>
            </div>
            <div id='DivDashBoardOP' style="" class='LGShadow'>
                <h1 style="height: 32px;">
                    <input name="txtBillNo" type="text" id="txtBillNo" runat="server" style="width: 8%;"
                        placeholder="Bill # [Alt+1]" autocomplete="off" />
                    
                    <input type="hidden" id="hdnBillNo" runat="server" />
                    <input name="txtPatientNo" type="text" id="txtPatientNo" runat="server"
                        style="width: 8%;" placeholder="Patient ID [Alt+2]" autocomplete="off" />
                    <input type="hidden" id="hdnPatientNo" runat="server" />
                    <input name="txtPatientName" type="text" id="txtPatientName" runat="server"
                        style="width: 15%;" placeholder="Patient Name [Alt+3]" autocomplete="off" />
                    <input type="hidden" id="hdnPatientName" runat="server" />
                    <input name="txtMainProcedure" type="text" id="txtMainProcedure" runat="server"
                        style="width: 14%;
                        display: none;" placeholder="Main procedure" autocomplete="off" />
                    <input type="hidden" id="hdnMainProcedure" runat="server" />
                    <input name="txtSubProcedure" type="text" id="txtSubProcedure" runat="server"
                        style="width: 15%;" placeholder="Test" autocomplete="off" />
                    <input type="hidden" id="hdnSubProcedure" runat="server" />
                    <div style="float: right; margin-right: 10px;">
                        <span style="display: none;">
                            <input type="hidden" id="hdnQuickSearch" runat="server" />
                            <input name="txtQuickSearch" type="text" id="txtQuickSearch" runat="server"
                                style="width: 95%;" placeholder="Quick Search" autocomplete="off" />
                            <div id="divNurseStationSel" runat="server" class="LGShadow  divNurseStationSel"
                                style="left: 9px; display: none;">
                        </div>
                    </span>
                    <input id="BTNprocessSearch" runat="server" style="display: none;" type="button"
                        value="button" />
                    <input type="hidden" id="hdnNSCode" runat="server" />
                    <h1>
                    </h1>
                    <div id="divCntrlsforSearch" style="display: none;">
                        <h1>
                            <input type="text" style="margin-left: 3px; width: 10%;" maxlength="30" tabindex="17"
                                id="txtWorkListNo" runat="server" placeholder="Work List#" />
                            <input type="text" style="margin-left: 3px; width: 10%;" maxlength="30" tabindex="17"
                                id="txtSampleNo" runat="server" placeholder="Sample#" />
                            <asp:Button ID="btnSearchClear" CssClass="NewButton" Style="cursor: pointer;
                                margin-right: 5px; line-height: 1; padding: 4px;" TabIndex="22" runat="server"
                                Text="Clear" />
                            <asp:Button ID="btnSearchStatus" CssClass="NewButton" Style="cursor: pointer;
                                margin-right: 5px; line-height: 1; padding: 4px;" TabIndex="21" runat="server"
                                Text="Search" />
                    </div>
                    <table class="Exc2" style="font-weight: normal; font-size: 11px; height: 16px; width: 99%;
                        margin-left: 0%;">
                        <thead>
                            <tr>
                                <th style="text-align: left; width: 3%;">S.no
                                </th>
                                <th style="text-align: left; width: 5%;">Bill#
                                </th>
                                <th style="text-align: left; width: 10%;">PatientID
                                </th>
                                <th style="text-align: left; width: 15%;">PatientName
                                </th>
                                <th style="text-align: left; width: 10%;">Test
                                </th>
                                <th style="text-align: left; width: 5%;">Filim
                                </th>
                                <th style="text-align: left; width: 10%;">Comments
                                </th>
                                <th style="text-align: left; width: 3%;">
                                </th>
                            </tr>
                        </thead>
                        <tbody>
                            <tr id="trNoData" runat="server" class="removableTR">
                                <td runat="server" id="tdNoData" colspan="13" style="width: 100%; text-align: center;
                                    background-color: rgb(205, 205, 205);">
                                    No data exists
                                </td>
                            </tr>
                        </tbody>
                    </table>
                    <div id="DivContent" runat="server" style="overflow-y: auto; margin-top: 10px;">
                        <asp:Repeater ID="rptResults" runat="server">
                            <HeaderTemplate>
                                <table class="Exc2" style="font-weight: normal; font-size: 11px; height: 16px; width: 99%;
                                    margin-left: 0%;">
                                    <tbody>
                            </HeaderTemplate>
                            <ItemTemplate>
                                <tr>
                                    <td style="text-align: left; width: 3%;">
                                        <%#Container.ItemIndex + 1%>
                                    </td>
                                    <td style="text-align: left; width: 5%;">
                                        <input type="hidden" id="hdnIPOP" runat="server" value='<%#Container.DataItem("bmc_ipopind") %>' />
                                        <div class="OP Legend LGShadow" style='<%#IIf(Container.DataItem("bmc_ipopind") = "OP", "display:block;", "display:none;")%>'>
                                            OP</div>
                                        <div class="IP Legend LGShadow" style='<%#IIf(Container.DataItem("bmc_ipopind") = "IP", "display:block;", "display:none;")%>'>
                                            IP</div>
                                    </td>
                                    <td style="text-align: left; width: 8%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("bm_no")))%>
                                        <input type="hidden" id="hidBMCSlno" runat="server" value='<%#Container.DataItem("BMC_SLNO") %>' />
                                        <input type="hidden" id="hdnBMCcnt" runat="server" value='<%#Container.DataItem("BMC_CNT") %>' />
                                        <input type="hidden" id="hdnBMNO" runat="server" value='<%#Container.DataItem("bm_no") %>' />
                                    </td>
                                    <td style="text-align: left; width: 8%">
                                        <%#CDate(Container.DataItem("bmd_date")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)%>
                                    </td>
                                    <td style="text-align: left; width: 10%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("pt_no")))%>
                                        <input type="hidden" id="hidPtNo" runat="server" value='<%#Container.DataItem("pt_no") %>' />
                                    </td>
                                    <td style="text-align: left; width: 15%;" title='<%#Server.HtmlEncode(Convert.ToString(Container.DataItem("ptc_name")))%>'>
                                        <%#Server.HtmlEncode(Convert.ToString(CheckLength(Container.DataItem("ptc_name"), 30)))%>
                                        <input type="hidden" id="hidPtName" runat="server" value='<%#Container.DataItem("ptc_name") %>' />
                                    </td>
                                    <td class="OrdrActnce" style="text-align: left; width: 10%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("SRC_RADORDERNO")))%>
                                    </td>
                                    <td style="text-align: left; width: 15%;" title='  <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("pdc_desc")))%>'>
                                        <%#Server.HtmlEncode(Convert.ToString(CheckLength(Container.DataItem("pdc_desc"), 30)))%>
                                    </td>
                                    <td style="text-align: left; width: 10%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("flc_desc")))%>
                                    </td>
                                    <td style="text-align: left; width: 5%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("FLN_USED")))%>
                                    </td>
                                    <td style="text-align: left; width: 10%;">
                                        
                                        <div id="DivVvip" class="vvipStyle Legend LGShadow" style='<%#IIf(Container.DataItem("PTC_PTTYPE") = "VV", "display:block;", "display:none;")%>cursor: pointer;'>
                                            VVIP
                                        </div>
                                        <div id="DivVip" class="vipStyle Legend LGShadow" style='<%#IIf(Container.DataItem("PTC_PTTYPE") = "VI", "display:block;", "display:none;")%>cursor: pointer;'>
                                            VIP
                                        </div>
                                        <div>
                                            <%#IIf(IsDBNull(Container.DataItem("BMC_ER")), "", IIf(Container.DataItem("BMC_ER").Equals("Y"), "<span class='Legend LGShadow'><img src='../Img/Emergency.png' title='Mark as Emergency' style='float: left;'></span>", ""))%>
                                        </div>
                                    </td>
                                    <td align="center" style="text-align: left; width: 3%;">
                                        <input type="button" id="bntDelivery" style="margin-top: 0px;" class="btnDelivery NewButton"
                                            runat="server" value='Delivery' data-age='<%#Container.DataItem("PtAge")%>' data-gender='<%#Container.DataItem("Sex")%>'
                                            data-testname='<%#Container.DataItem("pdc_desc")%>' data-pttype='<%#Container.DataItem("bmc_ipopind")%>' data-ptname='<%#Container.DataItem("ptc_name")%>'
                                            data-ptno='<%#Container.DataItem("pt_no")%>' data-pdcode='<%#Container.DataItem("pd_code")%>' data-bmno='<%#Container.DataItem("bm_no")%>'
                                            data-bmccnt='<%#Container.DataItem("BMC_CNT")%>' data-bmcslno='<%#Container.DataItem("BMC_SLNO")%>' data-filimcode='<%#Container.DataItem("fl_CODE")%>' />
                                    </td>
                                </tr>
                            </ItemTemplate>
                            <FooterTemplate>
                                </table>
                            </FooterTemplate>
                        </asp:Repeater>
                        <asp:Repeater ID="rptDelivered" runat="server">
                            <HeaderTemplate>
                                <table class="Exc2" style="font-weight: normal; font-size: 11px; height: 16px; width: 99%;
                                    margin-left: 0%;">
                                    <tbody>
                            </HeaderTemplate>
                            <ItemTemplate>
                                <tr>
                                    <td style="text-align: left; width: 2%;">
                                        <%#Container.ItemIndex + 1%>
                                    </td>
                                    <td style="text-align: left; width: 4%;">
                                        <input type="hidden" id="hdnIPOP" runat="server" value='<%#Container.DataItem("bmc_ipopind") %>' />
                                        <div class="OP Legend LGShadow" style='<%#IIf(Container.DataItem("bmc_ipopind") = "OP", "display:block;", "display:none;")%>'>
                                            OP</div>
                                        <div class="IP Legend LGShadow" style='<%#IIf(Container.DataItem("bmc_ipopind") = "IP", "display:block;", "display:none;")%>'>
                                            IP</div>
                                    </td>
                                    <td style="text-align: left; width: 5%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("bm_no")))%>
                                        <input type="hidden" id="hidBMCSlno" runat="server" value='<%#Container.DataItem("BMC_SLNO") %>' />
                                        <input type="hidden" id="hdnBMCcnt" runat="server" value='<%#Container.DataItem("BMC_CNT") %>' />
                                        <input type="hidden" id="hdnBMNO" runat="server" value='<%#Container.DataItem("bm_no") %>' />
                                    </td>
                                    <td style="text-align: left; width: 7%">
                                        <%#CDate(Container.DataItem("bmd_date")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)%>
                                    </td>
                                    <td style="text-align: left; width: 7%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("pt_no")))%>
                                        <input type="hidden" id="hidPtNo" runat="server" value='<%#Container.DataItem("pt_no") %>' />
                                    </td>
                                    <td style="text-align: left; width: 8%;" title='<%#Server.HtmlEncode(Convert.ToString(Container.DataItem("ptc_name")))%>'>
                                        <%#Server.HtmlEncode(Convert.ToString(CheckLength(Container.DataItem("ptc_name"), 30)))%>
                                        <input type="hidden" id="hidPtName" runat="server" value='<%#Container.DataItem("ptc_name") %>' />
                                    </td>
                                    <td class="OrdrActnce" style="text-align: left; width: 7%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("SRC_RADORDERNO")))%>
                                    </td>
                                    <td style="text-align: left; width: 10%;" title='  <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("pdc_desc")))%>'>
                                        <%#Server.HtmlEncode(Convert.ToString(CheckLength(Container.DataItem("pdc_desc"), 30)))%>
                                    </td>
                                    <td style="text-align: left; width: 7%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("flc_desc")))%>
                                    </td>
                                    <td style="text-align: left; width: 5%;">
                                        <%#Server.HtmlEncode(Convert.ToString(Container.DataItem("FLN_USED")))%>
                                    </td>
                                    <td style="text-align: left; width: 15%;">
                                        <%#CDate(Container.DataItem("DELIVERYTIME")).ToString("dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture)%>
                                    </td>
                                    <td style="text-align: left; width: 10%;" title='<%#Server.HtmlEncode(Convert.ToString(Container.DataItem("DELIVEREDTO")))%>'>
                                        <%#Server.HtmlEncode(Convert.ToString(CheckLength(Container.DataItem("DELIVEREDTO"), 10)))%>
                                    </td>
                                    <td style="text-align: left; width: 5%;">
                                        <div id="DivVvip" class="vvipStyle Legend LGShadow" style='<%#IIf(Container.DataItem("PTC_PTTYPE") = "VV", "display:block;", "display:none;")%>cursor: pointer;'>
                                            VVIP
                                        </div>
                                        <div id="DivVip" class="vipStyle Legend LGShadow" style='<%#IIf(Container.DataItem("PTC_PTTYPE") = "VI", "display:block;", "display:none;")%>cursor: pointer;'>
                                            VIP
                                        </div>
                                    </td>
                                    <td align="center" style="text-align: left; width: 3%;">
                                        <input type="button" id="bntDelivery" style="margin-top: 0px;" class="btnDelivery NewButton"
                                            runat="server" value='Re Delivery' data-age='<%#Container.DataItem("PtAge")%>' data-gender='<%#Container.DataItem("Sex")%>'
                                            data-testname='<%#Container.DataItem("pdc_desc")%>' data-pttype='<%#Container.DataItem("bmc_ipopind")%>' data-ptname='<%#Container.DataItem("ptc_name")%>'
                                            data-ptno='<%#Container.DataItem("pt_no")%>' data-pdcode='<%#Container.DataItem("pd_code")%>' data-bmno='<%#Container.DataItem("bm_no")%>'
                                            data-bmccnt='<%#Container.DataItem("BMC_CNT")%>' data-bmcslno='<%#Container.DataItem("BMC_SLNO")%>' data-filimcode='<%#Container.DataItem("fl_CODE")%>' />
                                    </td>
                                </tr>
                            </ItemTemplate>
                            <FooterTemplate>
                                </table>
                            </FooterTemplate>
                        </asp:Repeater>
                    </div>
            </div>
            </span>
            <div class="Clear">
            </div>
            <div id="DivLegendBar">
                <div style="cursor: default;" id="DivVip" class="vipStyle Legend LGShadow">
                    VIP<span id="SpnVip" runat="server" style="" class="Datacount">0</span></div>
                <div style="cursor: default;" id="DivVvip" class="vvipStyle Legend LGShadow">
                    VVIP<span id="SpnVVip" runat="server" style="" class="Datacount">0</span></div>
                <div style="cursor: default;" id="DivOP" class="OP Legend LGShadow">
                    OP<span id="SpnOp" runat="server" style="margin-top: -19px; margin-left: 8px;" class="Datacount">0</span></div>
                <div style="cursor: default;" id="DivIP" class="IP Legend LGShadow">
                    IP<span id="SpnIp" runat="server" style="" class="Datacount">0</span></div>
                <div style="cursor: default;" id="DivEmrgency" style="padding-top: 4px;" class=" ">
                    <span id="SpnEmerg" runat="server" class="Datacount" style="margin-left: -9px; margin-top: -11px;">
                        0</span></div>
                <table style="width: 100%; float: left; margin-top: 0%; margin-bottom: -0.01%;">
                    <tr>
                        <td style="border: 1px solid #C9884E;
                            border-radius: 0px; width: 15%; background-color: #E6C2A6; color: Gray;" align="center">
                            Delivered To
                        </td>
                        <td style="background-color: #FFFFBF; padding-left: 4px; border: 1px solid #C9884E;
                            width: 85%;">
                            <input type="text" id="txtDeliveredTo" runat="server" class="Mandatory" maxlength="95"
                                autocomplete="off" style="width: 65%;" />
                        </td>
                    </tr>
                    <tr>
                        <td colspan="4">
                            <div style="width: 50%; margin-left: 21%;">
                                <input type="checkbox" style="vertical-align: middle;" id="chkApplayToAllResutlSameBill"
                                    runat="server" />
                                <label for="vehicle1" style="color: Black; font-weight: bold; font-size: 11px; vertical-align: middle;">
                                    Apply to All Result with Same Bill
                                </label>
                                <input type="checkbox" style="vertical-align: middle;" id="chkAllFilimDetails"
                                    runat="server" />
                                <label for="vehicle2" style="color: Black; font-weight: bold; font-size: 11px; vertical-align: middle;">
                                    All Filim Details
                                </label>
                                <input type="button" class="NewButton" id="btnSaveResultDelivery" runat="server"
                                    value="Save" />
                            <input type="button" class="NewButton" id="btnCancel" runat="server" value="Cancel" />
                            <input type="hidden" id="hidBmcSlno" runat="server" />
                            <input type="hidden" id="hidBmcCnt" runat="server" />
                            <input type="hidden" id="hidpdCode" runat="server" />
                            <input type="hidden" id="hidPtNo" runat="server" />
                            <input type="hidden" id="hidFilimCode" runat="server" />
                        </td>
                    </tr>
                </table>
                <img src="Img/ReportHandover.png" style="position: absolute; top: 34px; right: 13px;" />
            </div>
        </ContentTemplate>
        <Triggers>
            <asp:AsyncPostBackTrigger ControlID="btnNotDelivered" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="btnDelivered" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="btnSaveResultDelivery" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="txtDeliveredTo" />
        </Triggers>
    </asp:UpdatePanel>
    
</asp:Content>
