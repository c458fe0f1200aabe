<%@ Page Title="" Language="VB" MasterPageFile="~/Casualty/CasualtyHome.master" AutoEventWireup="false"
    CodeBehind="CasualtyHome.aspx.vb" Inherits="Casualty_CasualtyHome" EnableEventValidation="false" %>

<asp:Content ID="Content1" ContentPlaceHolderID="MasterHead" runat="Server">
    <script type="text/javascript">
        $(document).ready(function () {

            $("#lblHeader").text('<%=HttpUtility.JavaScriptStringEncode(Request("callTo")) %>  ' + ' (' + '<%=System.DateTime.Today.ToString("dd MMM yyyy")%>');

            $('#txtSelectedDate').val('<%=System.DateTime.Today.ToString("dd-MM-yyyy")%>');

            var UserCode = '<%=Session("UserCode")%>';

            var ModuleType = '<%=HttpUtility.JavaScriptStringEncode(Request("DModule"))%>';

            var Category = 'HSCATEGORYLIST';
            var HoCode = '<%=Session("HoCode")%>';
            var LoadType = 'MODULECATEGORY';

            /// UI ScreenID - ED Web Defined ScreenID
            var ScreenID = 'CAS0001';
            var Hospcode = '<%=Session("HoCode")%>';

            LoadHSCATEGORYLIST(Category, HoCode, LoadType, ScreenID, UserCode, Hospcode);

        });
    </script>
</asp:Content>
<asp:Content ID="Content2" ContentPlaceHolderID="DoctorContentPlaceHolder" runat="Server">
    <div id="divLoadStatus" class="divLoadStatus" style="display: none;">
        Refreshing....</div>
    <input type="hidden" id="txtDocScreen" />
    <input type="hidden" id="hidRoomNo" />
    <input id="txtSelectedDate" type="hidden" value="<%=System.DateTime.Today.ToString("dd-MM-yyyy")%>" />
    <input type="hidden" id="hidReqType" />
    <asp:Button ID="btniP" runat="server" Text="Dummy" Style="display: none" />
    <div id="divAttdDate" style="position: fixed; height:5%; width: 20%; 
        left: 5%; right: 0; top: -20px; z-index: 99;">
        <%=System.DateTime.Today.ToString("dd/MM/yyyy")%>
    </div>
        <div id="divAll" runat="server" class="Legend LGShadow radclass" title="Triage-Immediate">
            ALL</div>
        <div id="divTriageI" runat="server" class="Legend LGShadow radclass " title="Triage-Immediate"
            visible="false" style="text-transform: uppercase;">
            IMD</div>
        <div id="divTriageO" runat="server" class="Legend LGShadow radclass" title="Triage-Observation"
            visible="false" style="text-transform: uppercase;">
            OBS</div>
        <div id="divTriageW" runat="server" class="Legend LGShadow radclass" title="Triage-Wait" visible="false"
            style="text-transform: uppercase;">
            WAIT</div>
        <div id="divTriageD" runat="server" class="Legend LGShadow radclass" title="Triage-Dismiss" visible="false"
            style="text-transform: uppercase;">
            DIS
        </div>
        <div id="divTriageE" runat="server" class="Legend LGShadow radclass" title="Triage-Expectant" visible="false"
            style="text-transform: uppercase;">
            EXPT</div>
    <div id="DivExternAdm" runat="server" name="DivExternAdm" style="position: absolute;height:30% !important;
        display: none;min-width:350px; width: auto; box-shadow: 0px 0px 2px 0px rgb(74, 74, 74) , 3px 3px 7px 0px rgba(74, 74, 74, 0.62);
        background-color: White">   
    </div>
</asp:Content>
