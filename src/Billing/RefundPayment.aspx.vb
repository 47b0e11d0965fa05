' Code-behind for a refund payment page that splits a refund amount, passed as the "amt" request
' value, across cash, cheque/DD and card. Every load reads the hospital's decimal places into a
' hidden field that client script uses with toFixed. The first load with an amount fills the bank
' payment type, bank and swipe machine lists and writes the amount fields. Picking a payment type
' rebinds banks, switches between the bank list and a free-text bank name, and runs client script.
' A page web method returns the default bank code for a swipe machine code.
Imports System.Web
Imports System.Web.Services
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.SessionState
Imports System.Data
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class Billing_RefundPayment
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' _genFn only checks the session; _genfun logs errors and registers client script.
    ''' </summary>
    Dim _genFn As New GenFunction
    ''' <summary>
    ''' Decimal places from the first hospital record, used for all amount formatting.
    ''' </summary>
    Dim decimalCount As Decimal
    Dim _genfun As New GenFunction
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            _genFn.CheckSession()

            Dim hosDto As HospitalDto = New HospitalDto()
            Dim hosBLL As HospitalBLL = New HospitalBLL()
            Dim hosCriteria As Criteria = New Criteria()
            ' An empty hospital result makes the indexer throw, so the catch logs it and nothing
            ' below runs.
            hosDto = hosBLL.Retrieve(hosCriteria)(0)
            ' A stored value of 0 falls back to 2 places; 3 stays 3. IIf evaluates both branches,
            ' so the conversion runs twice.
            decimalCount = IIf(Convert.ToDecimal(hosDto.HospitalDecimal) = 0, 2, Convert.ToDecimal(hosDto.HospitalDecimal))
            hfdecimalcount.Value = decimalCount
            If Not IsPostBack Then


                If Request("amt") <> "" Then

                    Dim dtData As New DataTable
                    Dim _opadv As New OPAdvanceBLL
                    dtData.Clear()
                    dtData = _opadv.GetBankPaymentDetails()
                    If dtData.Rows.Count > 0 Then
                        ddlBankpymt.DataSource = dtData
                        ddlBankpymt.DataTextField = "Bpc_Paytypes"
                        ddlBankpymt.DataValueField = "Bp_Code"
                        ddlBankpymt.DataBind()
                    End If
                    ' The placeholder with value "0" is inserted after binding, so it is present
                    ' even when no rows come back.
                    ddlBankpymt.Items.Insert(0, New ListItem("--Select--", "0"))

                    dtData.Clear()
                    dtData = _opadv.GetBankDetails()
                    If dtData.Rows.Count > 0 Then
                        ddlBank.DataSource = dtData
                        ddlBank.DataTextField = "Bkc_Desc"
                        ddlBank.DataValueField = "Bkc_Code"
                        ddlBank.DataBind()
                    End If
                    ddlBank.Items.Insert(0, New ListItem("--Select--", "0"))


                    dtData.Clear()
                    dtData = _opadv.GetSwipemachines()
                    If dtData.Rows.Count > 0 Then
                        ddlSwipe.DataSource = dtData
                        ddlSwipe.DataTextField = "Swc_Desc"
                        ddlSwipe.DataValueField = "Bkc_Code"
                        ddlSwipe.DataBind()
                    End If
                    ddlSwipe.Items.Insert(0, New ListItem("--Select--", "0"))

                    If Request("Request") = "MEDRETURN" Then
                        lblPtPay.Text = "Patient Refundable Amount"
                    End If

                    ' The final False turns off digit grouping, so an amt of "1234.5" with 2
                    ' places shows as "1234.50".
                    txtPatpay.Value = FormatNumber(Request("amt"), Convert.ToInt32(decimalCount), , , False)
                    txtCashAmt.Value = FormatNumber(Request("amt"), Convert.ToInt32(decimalCount), , , False)

                    Dim settled As Double = Convert.ToDouble(Request("amt")) - (Convert.ToDouble(txtChequeDDAmt.Value) + Convert.ToDouble(txtCardAmt.Value))
                    txtcashsettled.Value = FormatNumber(settled, Convert.ToInt32(decimalCount), , , False)
                    txttotalsettled.Value = FormatNumber(Request("amt"), Convert.ToInt32(decimalCount), , , False)

                    Dim retamt As Double
                    ' The return amount is the cheque plus card total.
                    retamt = Convert.ToDouble(txtChequeDDAmt.Value) + Convert.ToDouble(txtCardAmt.Value)
                    txtreturnamt.Value = FormatNumber(retamt, Convert.ToInt32(decimalCount), , , False)
                End If
            End If

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub ddlBankpymt_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ddlBankpymt.SelectedIndexChanged
        ' SelectBank runs first, so its script is registered before the card and cheque scripts
        ' below.
        SelectBank()
        ' Card payment is switched off and zeroed to the hospital's decimal places when a bank
        ' payment type is picked.
        _genfun.RunScript(Me, "DisableControl('txtCardAmt');$('#txtCardAmt').val(parseFloat(0).toFixed($('#hfdecimalcount').val()));", True)
        _genfun.RunScript(Me, "$('#txtInstrumentNo').focus();dateload();EnableControl('txtChequeDDAmt');", True)
    End Sub

    Private Sub SelectBank()
        Dim dtbank As New DataTable
        Dim _opadv As New OPAdvanceBLL

        dtbank.Clear()
        dtbank = _opadv.GetBankDetails()

        ' Unlike Page_Load, the placeholder is added only when banks are returned.
        If dtbank.Rows.Count > 0 Then
            ddlBank.DataSource = dtbank
            ddlBank.DataTextField = "Bkc_Desc"
            ddlBank.DataValueField = "Bkc_Code"
            ddlBank.DataBind()
            ddlBank.Items.Insert(0, New ListItem("--Select--", "0"))
        End If

        Dim val As String = ddlBankpymt.SelectedValue
        ' The value is comma separated, and only its first part is tested. Split always returns at
        ' least one element, so the length test always passes.
        Dim values As String() = val.Split(","c)
        If values.Length > 0 Then
            ' "B" shows the bank list and hides the free-text bank name; any other code does the
            ' reverse.
            If values(0) = "B" Then
                ddlBank.Visible = True
                _genfun.RunScript(Me, "$('#txtBankName').removeAttr('style');$('#txtBankName').attr('style','width:100%;display:none');", True)
            Else
                ddlBank.Visible = False
                _genfun.RunScript(Me, "$('#txtBankName').removeAttr('style');$('#txtBankName').attr('style','width:100%;display:block');", True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Page method for client calls. A missing "SwCode" key throws, and the catch logs it and
    ''' returns Nothing instead of a dictionary.
    ''' </summary>
    <WebMethod()> _
    Public Shared Function GetSwipeMachine(ByVal paramData As Dictionary(Of String, String)) As Dictionary(Of String, String)

        Dim dctSwipeCode As New Dictionary(Of String, String)
        Dim _BLLOPAdvance As New OPAdvanceBLL
        Dim _genfun As New GenFunction

        Dim bkc_code As String = ""

        Try

            Dim pSwipeCode As String = paramData("SwCode")

            bkc_code = _BLLOPAdvance.GetDefaultSwipemachine(pSwipeCode)

            ' The result holds only the "Bkc_Code" key.
            dctSwipeCode.Add("Bkc_Code", bkc_code)

            Return dctSwipeCode
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")

            Return Nothing
        End Try
    End Function

End Class
