Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class billing_refundpayment_aspx
        Inherits Global.Billing_RefundPayment

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Billing/RefundPayment.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Billing/RefundPayment.aspx"
                dependencies(1) = "~/Billing/RefundPayment.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim __ctrl As HtmlTitle = New HtmlTitle()
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../css/EMRStyle.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../css/EMRPatientRecord.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim __ctrl As HtmlHead = New HtmlHead("head")
            Head1 = __ctrl
            __ctrl.ID = "Head1"
            Dim titleControl As HtmlTitle = Me.__BuildControl__control2()
            Dim styleLink, recordLink, themeLink As HtmlLink
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(titleControl)
            styleLink = Me.__BuildControl__control3()
            __parser.AddParsedSubObject(styleLink)
            recordLink = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(recordLink)
            themeLink = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(themeLink)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Return __ctrl
        End Function

        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 489, 5, True)
            parameterContainer.Controls(3).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 604, 669, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("amt")))
            Me.WriteUTF8ResourceString(__w, 1330, 3377, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divNormalMessage"">" & vbCrLf & "                Processing.. Please Wait..." & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            divLoadMessage = __ctrl
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control6))
            __ctrl.ID = "divLoadMessage"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblPtPay() As Label
            Dim __ctrl As Label = New Label()
            lblPtPay = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblPtPay"
            __ctrl.Text = "Patient Refundable Amount"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatpay() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtPatpay = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPatpay"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 150px; font-size: 16px; text-align: right;" & vbCrLf & "                                    border-radius: 7px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCashAmt() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtCashAmt = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtCashAmt"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; font-size: 16px; text-align: right;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtcashsettled() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtcashsettled = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtcashsettled"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; font-size: 16px; text-align: right;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            __ctrl.Disabled = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxttotalsettled() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txttotalsettled = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txttotalsettled"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; font-size: 16px; text-align: right;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            __ctrl.Disabled = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblreturn() As Label
            Dim __ctrl As Label = New Label()
            lblreturn = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblreturn"
            __ctrl.Text = "Return Amount"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtreturnamt() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtreturnamt = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtreturnamt"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; font-size: 16px; text-align: right;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            __ctrl.Disabled = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtChequeDDAmt() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtChequeDDAmt = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtChequeDDAmt"
            __ctrl.Value = "0.00"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; font-size: 16px; text-align: right;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlBankpymt() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            ddlBankpymt = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlBankpymt"
            __ctrl.Width = New Unit(89.0R, UnitType.Percentage)
            __ctrl.AutoPostBack = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInstrumentNo() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtInstrumentNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtInstrumentNo"
            __ctrl.MaxLength = 20
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateOnInstrument() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtDateOnInstrument = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtDateOnInstrument"
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBankName() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtBankName = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtBankName"
            __ctrl.MaxLength = 30
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85% !important;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlBank() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            ddlBank = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlBank"
            __ctrl.Width = New Unit(89.0R, UnitType.Percentage)
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtaccountno() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtaccountno = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtaccountno"
            __ctrl.MaxLength = 20
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 50%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCardAmt() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            txtCardAmt = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtCardAmt"
            __ctrl.Value = "0.00"
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; font-size: 16px; text-align: right;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCardNo() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtCardNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtCardNo"
            __ctrl.MaxLength = 30
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCreditCardName() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtCreditCardName = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtCreditCardName"
            __ctrl.MaxLength = 30
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCardExpDate() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtCardExpDate = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtCardExpDate"
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtReceiptNo() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtReceiptNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtReceiptNo"
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 50%;")
            __ctrl.MaxLength = 50
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtauthcode() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            txtauthcode = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtauthcode"
            __ctrl.MaxLength = 30
            __ctrl.CssClass = "textboxs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 50%;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlSwipe() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            ddlSwipe = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlSwipe"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatoryinpage ds")
            __ctrl.Width = New Unit(90.0R, UnitType.Percentage)
            CType(__ctrl, IAttributeAccessor).SetAttribute("disabled", "disabled")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfdecimalcount() As HiddenField
            Dim __ctrl As HiddenField = New HiddenField()
            hfdecimalcount = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hfdecimalcount"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim lblPtPayControl As Label
            Dim txtInstrumentNoControl, txtDateOnInstrumentControl, txtBankNameControl As TextBox
            Dim ddlBankControl As DropDownList
            Dim txtaccountnoControl As TextBox
            Dim txtCardAmtControl As HtmlInputText
            Dim txtCardNoControl, txtCreditCardNameControl, txtCardExpDateControl, txtReceiptNoControl As TextBox
            Dim txtPatpayControl As HtmlInputText
            Dim txtauthcodeControl As TextBox
            Dim ddlSwipeControl As DropDownList
            Dim hfdecimalcountControl As HiddenField
            Dim txtCashAmtControl, txtcashsettledControl, txttotalsettledControl As HtmlInputText
            Dim lblreturnControl As Label
            Dim txtreturnamtControl, txtChequeDDAmtControl As HtmlInputText
            Dim ddlBankpymtControl As DropDownList
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5249, 277, True))
            lblPtPayControl = Me.__BuildControllblPtPay()
            __parser.AddParsedSubObject(lblPtPayControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            txtPatpayControl = Me.__BuildControltxtPatpay()
            __parser.AddParsedSubObject(txtPatpayControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5984, 63, True))
            txtCashAmtControl = Me.__BuildControltxtCashAmt()
            __parser.AddParsedSubObject(txtCashAmtControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6248, 29, True))
            txtcashsettledControl = Me.__BuildControltxtcashsettled()
            __parser.AddParsedSubObject(txtcashsettledControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6502, 266, True))
            txttotalsettledControl = Me.__BuildControltxttotalsettled()
            __parser.AddParsedSubObject(txttotalsettledControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
            lblreturnControl = Me.__BuildControllblreturn()
            __parser.AddParsedSubObject(lblreturnControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
            txtreturnamtControl = Me.__BuildControltxtreturnamt()
            __parser.AddParsedSubObject(txtreturnamtControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7686, 944, True))
            txtChequeDDAmtControl = Me.__BuildControltxtChequeDDAmt()
            __parser.AddParsedSubObject(txtChequeDDAmtControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8859, 560, True))
            ddlBankpymtControl = Me.__BuildControlddlBankpymt()
            __parser.AddParsedSubObject(ddlBankpymtControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9629, 500, True))
            txtInstrumentNoControl = Me.__BuildControltxtInstrumentNo()
            __parser.AddParsedSubObject(txtInstrumentNoControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10303, 554, True))
            txtDateOnInstrumentControl = Me.__BuildControltxtDateOnInstrument()
            __parser.AddParsedSubObject(txtDateOnInstrumentControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10964, 459, True))
            txtBankNameControl = Me.__BuildControltxtBankName()
            __parser.AddParsedSubObject(txtBankNameControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            ddlBankControl = Me.__BuildControlddlBank()
            __parser.AddParsedSubObject(ddlBankControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11743, 729, True))
            txtaccountnoControl = Me.__BuildControltxtaccountno()
            __parser.AddParsedSubObject(txtaccountnoControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12587, 839, True))
            txtCardAmtControl = Me.__BuildControltxtCardAmt()
            __parser.AddParsedSubObject(txtCardAmtControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13666, 453, True))
            txtCardNoControl = Me.__BuildControltxtCardNo()
            __parser.AddParsedSubObject(txtCardNoControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14287, 451, True))
            txtCreditCardNameControl = Me.__BuildControltxtCreditCardName()
            __parser.AddParsedSubObject(txtCreditCardNameControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14914, 461, True))
            txtCardExpDateControl = Me.__BuildControltxtCardExpDate()
            __parser.AddParsedSubObject(txtCardExpDateControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15477, 462, True))
            txtReceiptNoControl = Me.__BuildControltxtReceiptNo()
            __parser.AddParsedSubObject(txtReceiptNoControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16110, 504, True))
            txtauthcodeControl = Me.__BuildControltxtauthcode()
            __parser.AddParsedSubObject(txtauthcodeControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16784, 502, True))
            ddlSwipeControl = Me.__BuildControlddlSwipe()
            __parser.AddParsedSubObject(ddlSwipeControl)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17520, 664, True))
            hfdecimalcountControl = Me.__BuildControlhfdecimalcount()
            __parser.AddParsedSubObject(hfdecimalcountControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class=""Clear"">" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
            __ctrl.ID = "UpdatePanel1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            form1 = __ctrl
            __ctrl.ID = "form1"
            Dim scriptManagerControl As ScriptManager
            Dim progressControl As UpdateProgress
            Dim panelControl As UpdatePanel
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManagerControl = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(scriptManagerControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            progressControl = Me.__BuildControldivLoadMessage()
            __parser.AddParsedSubObject(progressControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "    </div>" & vbCrLf & "    "))
            panelControl = Me.__BuildControlUpdatePanel1()
            __parser.AddParsedSubObject(panelControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As billing_refundpayment_aspx)
            Me.InitializeCulture()
            Dim headControl As HtmlHead
            Dim formControl As HtmlForm
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            headControl = Me.__BuildControlHead1()
            __parser.AddParsedSubObject(headControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            formControl = Me.__BuildControlform1()
            __parser.AddParsedSubObject(formControl)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 203493406
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
