<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="THPendingSurRequisition.aspx.vb"
    Inherits="Theatre_Default" MasterPageFile="~/Theatre/TheatreMaster.master" Title="" %>

<asp:Content ID="Content1" runat="server" ContentPlaceHolderID="head">

    <script src="../JS/THPendingSurRequisition.js"></script>
    <script src="../JS/Search.js"></script>
    <script src="../JS/Alerts.js"></script>
    <script type="text/javascript" src="../SearchHelper/jquery-1.8.2.min.js"></script>

    <script type="text/javascript">
        $(window).load(function () {
            $("#Tab_Home").hide();
            $("#Tab_Home1").show();
        });
        $(window).unload(function () {
            $("#Tab_Home1").hide();
        });
    </script>
    <style>
        #Tab_Home1 {
            background: url(../Theatre/StyleSheets/Common/MessageInfo.png) no-repeat left 4px !important;
            padding: 5px !important;
        }

        .SummaryCount {
            height: 54px;
            line-height: 52px;
            font-size: 15px;
            margin: 5px;
        }

        .SummaryMain {
            width: 65px;
            margin: 8px;
            box-shadow: 0px 0px !important;
        }

        #DocDrAllergyDetails {
            height: auto !important;
        }
    </style>
<%=Session("HoCode")%><%: Request("Result")%><%: Request("AllowbackTime")%>
</asp:Content>

<asp:Content ID="Content2" runat="server" ContentPlaceHolderID="ContentPlaceHolder1">
    <asp:UpdateProgress ID="UpdateProgress1" runat="server" AssociatedUpdatePanelID="UpdHome">
        <ProgressTemplate>
            <div class="divLoadStatus" style="top: 4px;">
                Working...Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
    <asp:UpdatePanel ID="UpdHome" runat="server">
        <ContentTemplate>
            <div id="divLoadStatus" class="divLoadStatus" style="display: none;">
                Refreshing....
            </div>
            <input type="button" id="BtnLoadHome" runat="server" value="sam" class="NewButton" style="display: none;" />
            <input type="hidden" id="hidLabBackDays" runat="server" />
            <input type="button" id="btnshow" runat="server" style="display: none;" />
            <div id="DivResultEntry" runat="server" style="margin-top: -27px !important; top: 10.2% !important;
                margin-left: 25% !important; width: 38% !important;">
                <span id="" class="UserName" style="cursor: default; margin-left: 10px; font-size: 12px;
                    padding-right: 30px; font-weight: bold; color: black;">From</span>
                <input type="text" id="txtFdate" runat="server" name="txtFDate" style="width: 70px;
                    margin-left: 5px;" tabindex="1" class="" autocomplete="off" />
                <span id="" class="UserName" style="cursor: default; margin-left: 10px; font-size: 12px;
                    padding-right: 30px; font-weight: bold; color: black;">To</span>
                <input type="text" id="txtTdate" runat="server" name="txtTDate" style="width: 70px;
                    margin-left: 5px;" tabindex="2" class="" autocomplete="off" />
                <input type="button" id="btnSearchDate" runat="server" class="NewButton" value="Show" style="padding: 3px; margin-left: 10px;" />
            </div>
            <div id="DivMainDetails">
            </div>
            <div id="DivSearchControl" style="">
                <div id="DivSearchBy" style="width: 98%;">
                    <table class="Tbltb">
                        <colgroup>
                            <col style="width: 7%">
                            <col style="width: 10%">
                            <col style="width: 15%">
                            <col style="width: 10%">
                            <col style="width: 71%">
                        </colgroup>
                        <tr>
                            <td style="vertical-align: top;">
                                <div style="font-size: 12px; margin-top: 6px; float: left; margin-left: 0px; text-align: left">
                                    Search By
                                </div>
                            </td>
                            <td style="text-align: left">
                                <select id="cmbWiseSelection" runat="server" class="Search" style="width: 90%; min-width: 82px;">
                                    <option value="PW">Patient ID </option>
                                    <option value="IP">IP #</option>
                                </select>
                            </td>
                            <td>
                                <input type="text" id="txtID" runat="server" class="Search" style="width: 90%; height: 16px;" placeholder="Patient ID"
                                    maxlength="10" />
                            </td>
                            <td>
                                <input type="text" id="txtPtName" runat="server" class="Search" style="width: 90%; height: 16px;"
                                    placeholder="Patient Name" />
                            </td>
                            <td>
                                <input type="text" id="txtPackage" runat="server" class="Search" style="width: 90%; height: 16px;"
                                    placeholder="Package" />
                            </td>
                            <td>
                                <input type="text" id="txtSurgery" runat="server" class="Search" style="width: 90%; height: 16px;"
                                    placeholder="Surgery" />
                            </td>
                            <td>
                                
                                <asp:Button ID="btnSearch" Text="Search [Alt+R]" runat="server" ToolTip="Search"
                                    CssClass="NewButton" AccessKey="R" Style="margin-top: 0px;" />
                                <input id="BTNprocessSearch" runat="server" style="display: none;" type="button" value="button" />
                            </td>
                        </tr>
                    </table>
                </div>
                <div id="DivContent" style="">
                    <div id="DivRepeater" runat="server">
                        <asp:Repeater ID="rptPendingSurgeryRequisition" runat="server">
                            <HeaderTemplate>
                                <table id="tblPendingSurgeryRequisition" class="display">
                                    <thead>
                                        <tr>
                                            <th>#</th>
                                            <th>Alias</th>
                                            <th>Patient ID</th>
                                            <th>Patient Name</th>
                                            <th>IP #</th>
                                            <th>Requested</th>
                                            <th>Summary</th>
                                            <th>Surgery</th>
                                            <th>Surgery Date</th>
                                            <th>Surgeon</th>
                                            <th>Package</th>
                                            <th>Doctor</th>
                                            <th>Flags</th>
                                            <th>Status</th>
                                        </tr>
                                    </thead>
                                    <tbody>
                            </HeaderTemplate>
                            <ItemTemplate>
                                <tr>
                                    <td style="" class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        title='<%#Container.ItemIndex + 1%>' data-srslno='<%#Container.DataItem("sr_slno")%>'
                                        data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#Container.ItemIndex + 1%>
                                        <input id="hidSlno" type="hidden" runat="server" value='<%#Container.ItemIndex + 1%>' />
                                    </td>
                                    <td style="" class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        title='<%#HttpUtility.HtmlEncode(Container.DataItem("NSC_ALIAS"))%>' data-srslno='<%#Container.DataItem("sr_slno")%>'
                                        data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#HttpUtility.HtmlEncode(TrimString(Container.DataItem("NSC_ALIAS"), 15))%>
                                        <input id="hidPtno" type="hidden" runat="server" value='<%#Container.DataItem("NSC_ALIAS")%>' />
                                        <input id="hidsr_slno" type="hidden" runat="server" value='<%#Container.DataItem("sr_slno")%>' />
                                    </td>
                                    <td style="" class='BtnTrBooking OrdrActnce' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        title='<%#Container.DataItem("PT_NO")%>' data-srslno='<%#Container.DataItem("sr_slno")%>'
                                        data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#Container.DataItem("PT_NO")%>
                                        <input id="hidPatientNo" type="hidden" runat="server" value='<%#Container.DataItem("PT_NO")%>' />
                                    </td>
                                    <td style="" title='<%#HttpUtility.HtmlEncode(Container.DataItem("PTC_PTNAME"))%>' class='BtnTrBooking'
                                        data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>' data-srslno='<%#Container.DataItem("sr_slno")%>'
                                        data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#HttpUtility.HtmlEncode(Container.DataItem("PTC_PTNAME"))%>
                                    </td>
                                    <td style="" class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        title='<%#Container.DataItem("ip_no")%>' data-srslno='<%#Container.DataItem("sr_slno")%>'
                                        data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#Container.DataItem("ip_no")%>
                                    </td>
                                    <td style="" class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        title='<%#CDate(Container.DataItem("RQ_DATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#CDate(Container.DataItem("RQ_DATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)%>
                                    </td>
                                    <td style="">
                                        <img src='../img/TreatmentSum.png' id="btnTrSummary" alt="Treatment Summary" class='NewButton PToolClick'
                                            title='<%#IIf(CheckIPOP(Container.DataItem("IP_NO")) = "NO", "Treatment Summary", "Progress Note Summary")%>'
                                            data-ptno='<%#Container.DataItem("PT_NO")%>' data-ipno='<%#Container.DataItem("ip_no")%>'
                                            style="margin-top: 2px; margin-left: 5px; margin-right: 5px; display: inline;
                                            height: 11px; padding: 3px;" />
                                    </td>
                                    <td style="" title='<%#HttpUtility.HtmlEncode(Container.DataItem("SRC_DESC"))%>' class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <div id="DivMultipleSur" title="Multiple Surgery Request" class="Legend "                                                 
                                               style='<%#IIf(Container.DataItem("surgerycnt") > 1, "display:block; color:red; margin-top: -2px;padding:2px;float:left;width: 8px;margin-right:2px;", "display:none;")%>'>
                                                <b>M</b>
                                                </div>
                                        <%#HttpUtility.HtmlEncode(TrimString(Container.DataItem("SRC_DESC"), 40))%>
                                    </td>
                                    <td style="" class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        title='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>
                                    </td>
                                    <td style="" title='<%#HttpUtility.HtmlEncode(Container.DataItem("doc_name"))%>' class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#HttpUtility.HtmlEncode(TrimString(Container.DataItem("doc_name"), 40))%>
                                    </td>
                                    <td style="" title='<%#HttpUtility.HtmlEncode(Container.DataItem("Package"))%>' class='BtnTrBooking' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#HttpUtility.HtmlEncode(TrimString(Container.DataItem("Package"), 40))%>
                                    </td>
                                    <td class='BtnTrBooking' style="" title='<%#HttpUtility.HtmlEncode(Container.DataItem("DocName"))%>' data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <%#HttpUtility.HtmlEncode(TrimString(Container.DataItem("DocName"), 40))%>
                                    </td>
                                    
                                    <td id="tdIcons" style="" data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>'
                                        data-ptno='<%#Container.DataItem("PT_NO")%>' data-ipno='<%#Container.DataItem("ip_no")%>'
                                        data-srslno='<%#Container.DataItem("sr_slno")%>' data-docname='<%#HttpUtility.HtmlEncode(TrimString(Container.DataItem("doc_name"), 15))%>'
                                        data-requested='<%#Container.DataItem("RQ_DATE")%>' data-sheduled='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <img src="../img/view.png" alt="" title="View" style="display: inline-block;" class="ViewTrBooking" />
                                        
                                        <div id="dIVhp" class='Legend  Priority HPSUM Type' style='<%#IIf(Container.DataItem("SRC_PRIORITY") = "H", "display:inline-block;", "display:none;")%>cursor: pointer;'
                                            title="High Priority">
                                            HP
                                        </div>
                                        
                                        <div id="DivVvip" class="vvipStyle Legend " style='<%#IIf(Container.DataItem("PTC_TYPE") = "VV", "display:inline-block;", "display:none;")%>cursor: pointer;'
                                            title="VVIP">
                                            VVIP
                                        </div>
                                        <div id="DivVip" class="vipStyle Legend " style='<%#IIf(Container.DataItem("PTC_TYPE") = "VI", "display:inline-block;", "display:none;")%>cursor: pointer;'
                                            title="VIP">
                                            VIP
                                        </div>
                                        
                                        <div class="OP Legend " style='<%#IIf(CheckIPOP(Container.DataItem("IP_NO")) = "NO", "display:inline-block;", "display:none; ")%>'
                                            title="OP">
                                            OP
                                        </div>
                                        <div class="IP Legend " style='<%#IIf(Not CheckIPOP(Container.DataItem("IP_NO")) = "NO", "display:inline-block;", "display:none;")%>'
                                            title="IP">
                                            IP
                                        </div>
                                        
                                            <img src="../img/Diseases.png" id="imgContagious" runat="server" alt="alert img" class='Vulnerable Contagious InfectionFlag' />
                                        
                                        
                                            <img src="../img/Diseases.png" id="imgVulnerable" runat="server" alt="alert img" class='Vulnerable InfectionFlag' />
                                        
                                        
                                        <div id="divAssessmentIcons" runat="server" style="display: inline-block;">
                                            <input type="hidden" id="hdnAssessment" runat="server" value='<%#Container.DataItem("SRC_ASSESSTATUS")%>' />
                                            <div id="DivAssPending" title="Assessment Pending" class=" Completed Legend " style='<%#IIf(Container.DataItem("SRC_ASSESSTATUS") = "P", "display:inline-block;", "display:none;")%>cursor: pointer;
                                                padding: 3px; font-weight: bold;'>
                                                AP
                                            </div>
                                            <div id="DivAssComp" title="Assessment Completed" class=" Arrived Legend " style='<%#IIf(Container.DataItem("SRC_ASSESSTATUS") = "C", "display:inline-block;", "display:none;")%>cursor: pointer;
                                                padding: 3px; font-weight: bold;'>
                                                AC
                                            </div>
                                            <div id="DivAssDelt" title="Assessment Deleted" class=" Renovation Legend " style='<%#IIf(Container.DataItem("SRC_ASSESSTATUS") = "X", "display:inline-block;", "display:none;")%>cursor: pointer;
                                                padding: 3px; font-weight: bold;'>
                                                AD
                                            </div>
                                            <div id="DivAssno" title="Assessment Deleted" class=" Renovation Legend " style='<%#IIf(Container.DataItem("SRC_ASSESSTATUS") = "N", "display:inline-block;", "display:none;")%>cursor: pointer;
                                                padding: 3px; font-weight: bold;'>
                                                Not enabled
                                            </div>
                                        </div>
                                        <input type="hidden" id="hdnInsStatus" runat="server" value='<%#Container.DataItem("INS_STATUS")%>' />
                                        <div id="DivInsPending" title="Insurance Approval Pending" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "P", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            IAP
                                        </div>
                                        <div id="DivInsSent" title="Insurance Sent" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "S", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            IS
                                        </div>
                                        <div id="DivInsReject" title="Insurance Rejected" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "R", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            IR
                                        </div>
                                        <div id="DivInsApproved" title="Insurance Approved" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "A", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            IA
                                        </div>
                                        <div id="DivInsIntQryAsked" title="Internal Query Asked" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "I", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            IQA
                                        </div>
                                        <div id="DivInsIntQryReplied" title="Internal Query Replied" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "E", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            IQR
                                        </div>
                                        <div id="DivExtIntQryAsked" title="External Query Asked" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "Q", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            EQA
                                        </div>
                                        <div id="DivExtIntQryReplied" title="External Query Replied" class="Legend " style='<%#IIf(Container.DataItem("INS_STATUS") = "D", "display:inline-block;", "display:none;")%>cursor: pointer;
                                            padding: 3px; background: white; font-weight: bold;'>
                                            EQR
                                        </div>
                                        <img src="../img/calendar.png" style="<%#IIf(Container.DataItem("SRC_RESCHEDULE") = "N", "display:none;", "display:inline-block;")%>"
                                            title="Rescheduled " />
                                    </td>
                                    <td style="" data-uniquesrslno='<%#Container.DataItem("SR_SLNOUQ")%>' data-srslno='<%#Container.DataItem("sr_slno")%>'
                                        data-time='<%#CDate(Container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)%>'>
                                        <input type="text" class="txtStatus" id="txtStatus" runat="server" readonly="readonly" value='<%#Container.DataItem("Staus")%>' />
                                        <input type="hidden" class="hidStatus" id="hidStatus" runat="server" value='<%#Container.DataItem("RQ_STATUS")%>' />
                                        <input type="hidden" class="hidRemark" id="hidRemark" runat="server" />
                                        <input type="hidden" id="hidOldStatus" runat="server" value='<%#Container.DataItem("RQ_STATUS")%>' />
                                    </td>
                                </tr>
                            </ItemTemplate>
                            <FooterTemplate>
                                </tbody> </table>
                            </FooterTemplate>
                        </asp:Repeater>
                        <div style="background-color: #f5f5f5; padding: 5px; text-align: right; border-left: none;
                            border-right: none; box-sizing: border-box; margin-top: 1px" class="LGBorder">
                            <input type="button" id="btnSave" runat="server" value="Save [Alt+S]" class="NewButton" style="margin-top: 0px;"
                                accesskey="S" />
                        </div>
                    </div>
                    
                </div>
                <div id="DivNoData" class="cssNoContent" style="background-color: rgb(161, 168, 174);
                        margin-top: 18px;" runat="server" visible="false">
                        <span style="font-size: medium; color: rgb(255, 255, 255);">No Pending
                            Request Found</span>
                    </div>
                <div class='SummaryMain VVIPSUM Type'>
                <div id="divVvipReq" runat="server" class='SummaryCount vvipsub'>
                        0
                    </div>
                    <div class='SummaryNote vvipsub'>
                        VVIP Requests
                    </div>
                    <asp:RadioButton ID="radVvip" Style="display: none;" runat="server" GroupName="Summery" />
                </div>
                <div class='SummaryMain VIPSUM Type'>
                    <div id="divVipreq" runat="server" class='SummaryCount vipSub'>
                        0
                    </div>
                    <div class='SummaryNote vipSub Type'>
                        VIP Requests
                    </div>
                    <asp:RadioButton ID="radVip" Style="display: none;" runat="server" GroupName="Summery" />
                </div>
                <div class='SummaryMain HPSUM Type'>
                    <div id="divHpReq" runat="server" class='SummaryCount HPSub'>
                        0
                    </div>
                    <div class='SummaryNote HPSub'>
                        High Priority Requests
                    </div>
                    <asp:RadioButton ID="radHp" Style="display: none;" runat="server" GroupName="Summery" />
                </div>
                <div class='SummaryMain IPSUM Type'>
                    <div id="div1" runat="server" class='SummaryCount IPSUB'>
                        0
                    </div>
                    <div class='SummaryNote IPSUB'>
                        IP Requests
                    </div>
                    <asp:RadioButton ID="radIp" Style="display: none;" runat="server" GroupName="Summery" />
                </div>
                <div class='SummaryMain OPSUM Type'>
                    <div id="div2" runat="server" class='SummaryCount OPSUB'>
                        0
                    </div>
                    <div class='SummaryNote OPSUB'>
                        OP Requests
                    </div>
                    <asp:RadioButton ID="radOp" Style="display: none;" runat="server" GroupName="Summery" />
                </div>
                <div onclick="tellClickedDivTot();" id="DivTot" class='SummaryMain'>
                    <div id="divtotReq" runat="server" class='SummaryCount'>
                        0
                    </div>
                    <div class='SummaryNote'>
                        <b class='DocName'>Total Requests</b>
                    </div>
                    <asp:RadioButton ID="radTotal" Style="display: none;" runat="server" GroupName="Summery"
                        Checked="true" />
                    <input type="hidden" id="hdnTotTxt" runat="server" value="" />
                </div>
            </div>
            <div id="DivLegendBar">
                <div id="DivVip" style="cursor: default;" class="vipStyle Legend " title="VIP">
                    VIP<span runat="server" id="SpnVip" style="" class="Datacount">10</span>
                </div>
                <div id="DivVvip" style="cursor: default;" class="vvipStyle Legend " title="VVIP">
                    VVIP<span runat="server" id="SpnVVip" style="" class="Datacount">10</span>
                </div>
                <div id="dIVhp" style="cursor: default;" class='Legend  Priority HPSUM Type' title="High Priority">
                    HP<span runat="server" id="SpnHp" style="" class="Datacount">10</span>
                </div>
                <div id="DivOP" style="cursor: default;" class="OP Legend " title="Outpatient">
                    OP<span runat="server" id="SpnOp" style="" class="Datacount">10</span>
                </div>
                <div id="DivIP" style="cursor: default;" class="IP Legend " title="Inpatient">
                    IP<span runat="server" id="SpnIp" style="" class="Datacount">10</span>
                </div>
                <div id="DivAssPending" runat="server" style="cursor: default;" title="Assessment Pending"
                    class=" Completed Legend ">
                    AP<span runat="server" id="SpnPending" style="" class="Datacount">0</span>
                </div>
                <div id="DivAssComp" runat="server" style="cursor: default;" title="Assessment Completed"
                    class=" Arrived Legend ">
                    AC<span runat="server" id="SpnCompleted" style="" class="Datacount">0</span>
                </div>
                <div id="DivAssDelt" runat="server" style="cursor: default;" title="Assessment Deleted"
                    class=" Renovation Legend ">
                    AD<span runat="server" id="SpnDeleted" style="" class="Datacount">0</span>
                </div>
                <div>
                Remarks
                <textarea id="txtremarks" runat="server" name="txtremarks" rows="2" autocomplete="off" spellcheck="false"
                    class="Dictionary Mandatory" maxlength="500" style="width: 98%;
                        margin-top: 0px; vertical-align: middle; min-height: 150px; min-width: 250px;
                        box-sizing: border-box;"></textarea>
                </div>
                <div style="float: right;">
                </div>
            </div>
        </ContentTemplate>
    </asp:UpdatePanel>
    <div id="DivPatDisesList" class="LGShadow LGBorder" style="display: none; width: 40%">
    </div>
</asp:Content>
