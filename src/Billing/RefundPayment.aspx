<%@ Page Language="VB" AutoEventWireup="false" CodeFile="RefundPayment.aspx.vb" Inherits="Billing_RefundPayment" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <title></title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet"
        type="text/css" />
    <script src="../jqueryui/js/jquery-1.8.2.js" type="text/javascript"></script>
    <script src="../jqueryui/js/jquery-ui-1.10.0.custom.js" type="text/javascript"></script>
    <script src="../jqueryui/js/jquery-Autocomplete-1.2.js" type="text/javascript"></script>
    <script src="../scripts/widgets.js" type="text/javascript"></script>
    <script src="../jqueryui/js/jquery.autocomplete.js" type="text/javascript"></script>
    <script src="../jqueryui/js/jquery-ui-timepicker-addon.js" type="text/javascript"></script>
    <script src="../scripts/EMR.js" type="text/javascript"></script>
    <script type="text/javascript">    
    
        var refundAmount = '<%= HttpUtility.JavaScriptStringEncode(Request("amt")) %>';

        $(document).ready(function () {
            var textcontrols = document.getElementsByClassName("textboxs")
            for (i = 0; i < textcontrols.length; i++) {
                textcontrols[i].onkeypress = function (event) {
                    var evt = arguments.callee.caller.arguments[0] || window.event;
                    fnEscClose(evt); isNotNumeric(evt)
                }
            }
        });
        document.onkeypress = function (evt) {
            fnEscClose(evt);

        }
        $(document).delegate('#ddlBankpymt', 'change', function (event) {
            $('#txtChequeDDAmt').trigger('onchange');
        });
        $(document).delegate('#txtCardNo', 'paste', function (e) {
            e.preventDefault();
        });
        $(document).delegate('#txtCardNo', 'contextmenu', function (e) {
            e.preventDefault();
        });
        $(document).delegate('#txtCardNo', 'keypress', function (e) {
            if (e.which == 13) { // 13 stands for Enter key
                key = e.keyCode || e.which;
                if (($(this).val()).length != $(this).attr('maxlength')) {
                    return false;
                }
                if (($(this).val()).length == $(this).attr('maxlength')) {
                    fnsavedata();
                }
            }
        });


        $(document).delegate('#txtaccountno', 'paste', function (e) {
            e.preventDefault();
        });
        $(document).delegate('#txtaccountno', 'contextmenu', function (e) {
            e.preventDefault();
        });
        $(document).delegate('#txtaccountno', 'keypress', function (e) {
            if (e.which == 13) { // 13 stands for Enter key
                key = e.keyCode || e.which;

                if (($(this).val()).length != $(this).attr('maxlength')) {
                    return false;
                }
                if (($(this).val()).length == $(this).attr('maxlength')) {
                    fnsavedata();
                }
            }
        });
        $(document).ready(function () {
            enableAutoComplete();
            if (!jQuery.browser.mozilla)  // firefox
            { document.onkeydown = FnKeyDown; }
            else { document.onkeypress = FnKeyDown; }
            DatePick("txtDateOnInstrument");
            $('#txtCardExpDate').keypress(function (e) {
                key = e.keyCode || e.which;

                if (($(this).val()).length != $(this).attr('maxlength')) {
                    return false;
                }

                if (key != 8 && key != 9 && key != 13) {
                    $(this).val(function (key, value) {
                        return value.replace(/\//g, '');
                    });
                    if ($(this).val().length >= 2) {
                        $(this).val(function (key, value) {
                            return value.substr(0, 2) + value.substr(2, 2);
                        });
                    }

                }
            });

        });
        function FnKeyDown(event) {

            if (!e) var e = event;
            var key = "";
            if (e.keyCode) key = e.keyCode;
            else if (e.which) key = e.which;

            if (e.ctrlKey && key == 13) {
                fnsavedata();
                return false;
            }
            return true;
        }

            
    </script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server"></asp:ScriptManager>
    <asp:UpdateProgress ID="divLoadMessage" runat="server">
        <ProgressTemplate>
            <div class="divNormalMessage">
                Processing.. Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
    <div id="divMessage" class="divNormalMessage" style="display: none">
    </div>
    <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate>
            <div class="divContentContainer">
                <div style="width: 98%; margin: 2px 0px">
                    <table style="width: 100%" border="0">
                        <tr>
                            <td style="width: 15%">
                                <asp:Label ID="lblPtPay" runat="server" Text="Patient Refundable Amount"></asp:Label>
                            </td>
                            <td>
                                <input id="txtPatpay" runat="server" type="text" value="0.00" class="RedNumericValue" readonly="readonly"
                                    style="width: 150px; font-size: 16px; text-align: right;
                                    border-radius: 7px;" autofill="off" />
                            </td>
                            <input id="txtCashAmt" runat="server" type="text" value="0.00" class="RedNumericValue textboxs"
                                style="width: 50%; font-size: 16px; text-align: right;" autofill="off" />
                            <input id="txtcashsettled" runat="server" type="text" value="0.00" class="RedNumericValue textboxs"
                                style="width: 50%; font-size: 16px; text-align: right;" autofill="off" disabled="disabled" />
                        </tr>
                        <tr>
                            <td style="width: 10%;">
                                Total Refunded amount
                            </td>
                            <td>
                                <input id="txttotalsettled" runat="server" type="text" value="0.00" class="RedNumericValue textboxs"
                                    style="width: 50%; font-size: 16px; text-align: right;" autofill="off" disabled="disabled" />
                                            </td>
                                        </tr>
                                        <tr>
                                            <td>
                                                <asp:Label ID="lblreturn" runat="server" Text="Return Amount"></asp:Label>
                                            </td>
                                            <td>
                                                <input id="txtreturnamt" runat="server" type="text" value="0.00" class="RedNumericValue textboxs"
                                    style="width: 50%; font-size: 16px; text-align: right;" autofill="off" disabled="disabled" />
                            </td>
                        </tr>
                    </table>
                </div>
                <div style="width: 99%" class="divintable">
                    <div class="divinnertable">
                        <table style="width: 100%;" border="0">
                            <tr>
                                <td>
                                    <div class="Rounded divFormcontents" style="width: 99%; margin: 2px 0px">
                                        <table style="width: 100%; border-collapse: separate; border-spacing: 2px">
                                            <tr>
                                                <td style="width: 15%;">
                                                    &nbsp;
                                                </td>
                                                <td style="width: 10%">
                                                    <input id="txtChequeDDAmt" runat="server" type="text" value="0.00" class="RedNumericValue textboxs"
                                                        style="width: 50%; font-size: 16px; text-align: right;" autofill="off" />
                                                </td>
                                                <td style="width: 1%">
                                                    <label for="txtChequeDDAmt">
                                                        Cheque/ DD Amt</label>&nbsp;<div class="mandatory">
                                                            *</div>
                                                </td>
                                                <td style="width: 8%">
                                                    <asp:DropDownList ID="ddlBankpymt" runat="server" Width="89%"
                                                        AutoPostBack="true">
                                                    </asp:DropDownList>
                                                </td>
                                                <td style="width: 4%">
                                                    <label for="ddlBankpymt">
                                                        Bank</label>
                                                </td>
                                                
                                                <td style="width: 10%">
                                                    <asp:TextBox ID="txtInstrumentNo" runat="server" MaxLength="20" CssClass="textboxs"
                                                        Style="width: 85%;"></asp:TextBox>
                                                </td>
                                                <td style="width: 1%">
                                                    <label for="txtInstrumentNo">
                                                        Instrument No</label><div class="mandatory">
                                                            *</div>
                                                </td>
                                                <td style="width: 8%">
                                                    <asp:TextBox ID="txtDateOnInstrument" runat="server" CssClass="textboxs" Style="width: 85%;"></asp:TextBox>
                                                </td>
                                                <td style="width: 5%">
                                                    <label for="txtDateOnInstrument">
                                                        Date</label>
                                                </td>
                                                <td style="width: 10%">
                                                    <asp:TextBox ID="txtBankName" runat="server" MaxLength="30" CssClass="textboxs" Style="width: 85% !important;"></asp:TextBox>
                                                <asp:DropDownList ID="ddlBank" runat="server" Width="89%" Visible="false">
                                                    </asp:DropDownList>
                                                </td>
                                                <td style="width:5%">
                                                    <label for="txtBankName">
                                                        Bank Name</label>
                                                </td>
                                                <td style="width:5%">
                                                    <label for="ddlBank">
                                                        Account Name</label>
                                                </td>
                                                 <td style="width:8%">
                                                    <asp:TextBox ID="txtaccountno" runat="server" MaxLength="20" CssClass="textboxs" Style="width: 50%;"></asp:TextBox>
                                                </td>
                                                
                                                <td style="width: 5%">
                                                    <label for="txtaccountno">
                                                        Account #</label>
                                                </td>
                                                
                                            </tr>
                                            <tr>
                                                <td style="width: 5%">
                                                    &nbsp;
                                                </td>
                                                 <td style="width: 12%">
                                                    <input id="txtCardAmt" runat="server" type="text" value="0.00" maxlength="10" class="RedNumericValue textboxs"
                                                        style="width: 50%; font-size: 16px; text-align: right;" autofill="off" />
                                                </td>
                                                 <td style="width: 5%">
                                                   <label for="txtCardAmt">
                                                        Card Amt</label>
                                                </td>
                                                <td style="width: 8%">
                                                    <asp:TextBox ID="txtCardNo" runat="server" MaxLength="30" CssClass="textboxs"
                                                        Style="width: 85%;"></asp:TextBox>
                                                </td>
                                                <td style="width: 5%">
                                                   <label for="txtCardNo">
                                                        Card No</label>
                                                </td>
                                                <td style="width: 10%">
                                                    <asp:TextBox ID="txtCreditCardName" runat="server" MaxLength="30" CssClass="textboxs"
                                                        Style="width: 85%;"></asp:TextBox>
                                                </td>
                                                <td style="width: 7%">
                                                    <label for="txtCreditCardName">
                                                        Card Name</label>
                                                </td>
                                                <td style="width: 7%">
                                                    <asp:TextBox ID="txtCardExpDate" runat="server" CssClass="textboxs" Style="width: 85%;"></asp:TextBox>
                                                </td>
                                                <td style="width: 7%">
                                                    <label for="txtCardExpDate">
                                                        Card Exp Date</label>
                                                </td>
                                                <td style="width: 5%">
                                                    <asp:TextBox ID="txtReceiptNo" runat="server" CssClass="textboxs" Style="width: 50%;"
                                                        MaxLength="50"></asp:TextBox>
                                                </td>
                                               
                                                <td style="width: 5%">
                                                    <label for="txtReceiptNo">
                                                        Receipt #</label>
                                                </td>
                                                <td style="width: 5%">
                                                    <asp:TextBox ID="txtauthcode" runat="server" MaxLength="30" CssClass="textboxs"
                                                        Style="width: 50%;"></asp:TextBox>
                                                </td>
                                               
                                                <td style="width: 5%">
                                                    <label for="txtauthcode">
                                                        AuthCode</label>
                                                </td>
                                                <td style="width: 6%">
                                                    <asp:DropDownList ID="ddlSwipe" runat="server" class="Mandatoryinpage ds" Width="90%"
                                                        disabled="disabled">
                                                    </asp:DropDownList>
                                                </td>
                                                <td style="width: 5%">
                                                    <label for="ddlSwipe">
                                                        Swipe</label>
                                                </td>
                                            </tr>
                                            
                                        </table>
                                    </div>
                                </td>
                            </tr>
                        </table>
                    </div>
                    <asp:HiddenField ID="hfdecimalcount" runat="server" />
                </div>
                <div class="Clear">
                </div>
            </div>
        </ContentTemplate>
    </asp:UpdatePanel>
    </form>
</body>
</html>
