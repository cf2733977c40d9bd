<%@ Page Language="VB" AutoEventWireup="false" Inherits="Insurance_InsPreApprovalRequestList" CodeBehind="InsPreApprovalRequestList.aspx.vb" EnableEventValidation="false" %>

<%@ Register Assembly="DevExpress.Web.v12.2, Version=12.2.12.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web.ASPxEditors" TagPrefix="dx" %>
<%@ Register Assembly="DevExpress.Web.v12.2, Version=12.2.12.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web.ASPxGridView" TagPrefix="dx" %>
<%@ Register Assembly="DevExpress.Web.v12.2, Version=12.2.12.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web.ASPxPopupControl" TagPrefix="dx" %>
<%@ Register Assembly="DevExpress.Web.v12.2, Version=12.2.12.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web.ASPxRoundPanel" TagPrefix="dx" %>
<%@ Register Assembly="DevExpress.Web.v12.2, Version=12.2.12.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web.ASPxComboBox" TagPrefix="dx" %>
<%@ Register Assembly="DevExpress.Web.v14.1" Namespace="DevExpress.Web.ASPxEditors"
    TagPrefix="dxe" %>
<%@ Register Assembly="DevExpress.Web.ASPxThemes.v14.1, Version=14.1.3.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web.ASPxThemes" TagPrefix="cc1" %>

<!DOCTYPE html >
<!DOCTYPE HTML>
<html>
<head id="Head1" runat="server">
    <title>Patient feed Back Generation</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <script src="../jqueryui/js/jquery-1.8.2.js"></script>
    <script type="text/javascript" src="../Jquery/jquery-1.8.2.js"></script>
    <style type="text/css">
        #tblDignosis tr:hover {
            background-color: #eee;
        }
        .gridselect {
             
   background:#eee !important;
        }
        .spanstyle
        {
            margin-left: 5px;
        }
        .spanstyle1
        {
            margin-left: 5px;
            height: 20px;
        }
        #tblDignosis tr:nth-child(even)
        {
            border-color: #eee;
            background-color: #eee;
        }
        body
        {
            overflow-x: hidden;
        }
        .TXTINSURANCE
        {
            display: block;
            background-image: url('../Image/Sort-down-orange-16.png');
            background-repeat: no-repeat;
            background-position: right;
        }
        .TPANAME
        {
            display: block;
            background-image: url('../Image/Sort-down-orange-16.png');
            background-repeat: no-repeat;
            background-position: right;
        }
    </style>
    <script src="../AppScripts/jquery.autocomplete_ui.min.js" type="text/javascript"></script>
    <script src="../AppScripts/jquery.autocomplete.min.js" type="text/javascript"></script>
    <script type="text/javascript">
        var objStyle = {};
        $('#MainContent_CheckBoxList2').css('display', 'none');
        $('#hidInsCode').change(function () {

            $('#MainContent_CheckBoxList1').hide();
            $('#MainContent_CheckBoxList2').show();

        });
        $('#MainContent_RadioButtonList3_0').click(function () {
            $('#hidInsCode').val();
            $('#MainContent_CheckBoxList1').show();
            $('#MainContent_CheckBoxList2').hide();
        });
        function ClentMethod() {


        }
        function ValidAlphabet(e) {
            var key = e.which || e.keyCode;
            return key < 32 || /[A-Za-z0-9]/.test(String.fromCharCode(key));
        }
       
    </script>
    <link rel="stylesheet" href="" type="text/css" />
</head>
<body>
    <form id="form1" runat="server">
        <input type="hidden" id="hdnType" runat="server" />
        <input type="hidden" id="hdnMode" runat="server" />
        <asp:ScriptManager ID="ScriptManager1" runat="server">
        </asp:ScriptManager>
        <asp:UpdateProgress ID="divLoadMessage" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus">
                    Processing.. Please Wait...
                </div>
            </ProgressTemplate>
        </asp:UpdateProgress>
        <link href="../AppScripts/jquery.autocomplete_ui.css" rel="stylesheet" type="text/css" />
        <link type="text/css" href="../AppScripts/jquery-ui.css" rel="stylesheet" />
        <div class="Container">
            <asp:UpdatePanel ID="UpdatePanel1" runat="server">
                <ContentTemplate>
                    
                    
                    <div id="AppSearch" runat="server" class="SearchDiv LGBorder">

                        <div style="width: 100%; text-align: center;">
                            <div style="float: left; width: 100%;">
                                <table style="width: 40%">
                                    <tr>
                                        <td style="width: 13%; text-align: right;">
                                                <span id="Span5" runat="server" style="cursor: default; margin-left: 10px;">From</span>
                                            </td>
                                            <td style="text-align: right;">
                                                <input type="text" id="txtFDate" name="txtFDate" runat="server" style="width: 63px; margin-left: 5px;" tabindex="5" autofocus="" class="Mandatory" />
                                            </td>

                                            <td style="text-align: right;">
                                                <span id="Span6" runat="server" style="cursor: default; margin-left: 10px;">To</span>
                                            </td>
                                            <td style="text-align: right;">
                                                <input type="text" id="txtTDate" name="txtTDate1" runat="server" style="width: 63px; margin-left: 5px;" tabindex="5" size="20" class="Mandatory" />
                                            </td>

                                            <td style="width: 13%; text-align: right;">
                                                <span id="Span2" runat="server" style="cursor: default;">Insurance Company</span>
                                            </td>
                                            <td style="width: 20%; text-align: left;">
                                                <input id="txtInsurance" runat="server" autocomplete="off" class="TXTINSURANCE" style="width: 96%" tabindex="5" type="text" />
                                                <input id="Hidden1" runat="server" class="INSCODE" type="hidden" />
                                            </td>

                                            <td style="width: 5%; text-align: right;">
                                                <span id="Span7" runat="server" style="cursor: default; margin-left: 10px;">TPA</span>
                                            </td>
                                            <td style="width: 20%; text-align: left;">
                                                <input id="Div_TPAName" runat="server" class="TPANAME" type="text" autocomplete="off" tabindex="5" style="width: 90%;" />
                                                <input id="hidTPACode" runat="server" class="TPACODE" type="hidden" />
                                            </td>

                                            <td style="width: 7%; text-align: right;">
                                                <span id="Span3" runat="server" style="cursor: default;">Patient ID</span>
                                            </td>
                                            <td style="width: 15%; text-align: left;">
                                                <input id="txtSearchPatientID" runat="server" class="AppSearchText" maxlength="10" name="txtPatientID" onkeypress="return ValidAlphabet(event);" placeholder="PatientID" style="width: 66%" type="text" tabindex="5" />
                                            </td>
                                            <td>
                                                <span id="Span1" runat="server" style="cursor: default; margin-left: 10px; padding-right: 25px">Status</span>
                                            </td>
                                            <td style="text-align: left; width: 20%;">
                                                <asp:CheckBoxList ID="CheckBoxList1" runat="server" RepeatDirection="Horizontal" ClientIDMode="Static" TabIndex="6">
                                                    <asp:ListItem Value="N" Text=" Pending"></asp:ListItem>
                                                    <asp:ListItem Value="A" Text=" Approved"></asp:ListItem>
                                                    <asp:ListItem Value="R" Text=" Rejected"></asp:ListItem>
                                                    <asp:ListItem Value="S" Text=" Sent"></asp:ListItem>
                                                </asp:CheckBoxList>

                                                <asp:CheckBoxList ID="CheckBoxList2" runat="server" RepeatDirection="Horizontal" ClientIDMode="Static" TabIndex="6">
                                                    <asp:ListItem Value="N" Text=" Pending"></asp:ListItem>
                                                    <asp:ListItem Value="Y" Text=" Approved"></asp:ListItem>
                                                    <asp:ListItem Value="R" Text=" Rejected"></asp:ListItem>
                                                    <asp:ListItem Value="S" Text=" Sent"></asp:ListItem>
                                                </asp:CheckBoxList>

                                            </td>

                                            <td style="text-align: left; width: 20%;">
                                                <input id="hidInsCode" runat="server" class="INSCODE" type="hidden" clientidmode="Static" />
                                                <asp:RadioButtonList ID="RadioButtonList3" runat="server" RepeatDirection="Horizontal" TabIndex="6">
                                                    <asp:ListItem Value="PA" Text="Pre Approval Request"></asp:ListItem>
                                                    <asp:ListItem Value="P" Text="Procedure Request"></asp:ListItem>
                                                </asp:RadioButtonList>
                                            </td>
                                            <td>
                                            </td>
                                            <td>
                                                <input type="button" id="btnClear" runat="server" class="NewButton" value="Clear" tabindex="6" title="Clear" />
                                            </td>
                                        </tr>
                                    </table>
                                </div>
                            </div>
                    </div>

                    <div id="tabs" style="width:99%; margin-left: 4px">

                    <asp:Button ID="hidden_button" runat="server" Text="" ClientIDMode="Static" />
                    <input id="hdn_banner" runat="server" type="hidden" clientidmode="Static" />
                    <input id="hdn_value" runat="server" type="hidden" clientidmode="Static" />
                    <input id="hdn_header" runat="server" type="hidden" clientidmode="Static" />
                    <input id="hdn_footer" runat="server" type="hidden" clientidmode="Static" />
                    <input id="hdn_radiovalue" runat="server" type="hidden" clientidmode="Static" />
                    <div id="litData" runat="server" clientidmode="Static">
                    </div>
                    <div id="div_header" runat="server" clientidmode="Static">
                    </div>
                    <div id="div_footer" runat="server" clientidmode="Static">
                    </div>
                    <input type="hidden" id="hdn_url" runat="server" clientidmode="Static" />
                    
                    <button id="hdn_btnclick" runat="server" clientidmode="Static">
                    </button>
                    
                </div>
                </ContentTemplate>
            </asp:UpdatePanel>
        </div>
    </form>
</body>
</html>
