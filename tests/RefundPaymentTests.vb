Imports System.IO
Imports System.Net.Http
Imports System.Text
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

' The tests change the hospital's decimal setting for a while: none may run beside another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs the page's jobs against the site that start.sh serves on 127.0.0.1:8080.</summary>
Public Class RefundPaymentTests

    Public Const PageUrl As String = "http://127.0.0.1:8080/Billing/RefundPayment.aspx"
    ''' <summary>
    ''' AppContext.BaseDirectory is the test output folder, for example
    ''' &lt;repo&gt;/tests/bin/Debug/&lt;framework&gt;/. Four levels up reaches &lt;repo&gt;, and
    ''' src then holds web.config and App_Data.
    ''' </summary>
    Public Shared ReadOnly SourceFolder As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../src"))
    Private Shared ReadOnly Client As New HttpClient

    ''' <summary>
    ''' Captures the value attribute of the first tag whose id matches, provided value comes after
    ''' id inside that tag. A failed match yields "". The id is inserted into the pattern as it
    ''' stands.
    ''' </summary>
    Private Shared Function FieldValue(ByVal html As String, ByVal id As String) As String
        Return Regex.Match(html, "id=""" & id & """[^>]*?value=""([^""]*)""").Groups(1).Value
    End Function

    ''' <summary>
    ''' Singleline lets .*? cross line breaks but stop at the first &lt;/select&gt;. Option texts
    ''' come back in page order, and an absent list gives an empty array.
    ''' </summary>
    Private Shared Function Options(ByVal html As String, ByVal listName As String) As String()
        Dim list As String = Regex.Match(html, "<select name=""" & listName & """.*?</select>", RegexOptions.Singleline).Value
        Return Regex.Matches(list, "<option[^>]*>([^<]*)</option>").Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ''' <summary>Sets the hospital's decimal places for the time of one test; disposing puts the old setting back.</summary>
    Public Class HospitalDecimal
        Implements IDisposable
        ''' <summary>
        ''' Holds the raw scalar as read, which is DBNull if the column was NULL, so that Dispose
        ''' can write it back unchanged.
        ''' </summary>
        Private ReadOnly _old As Object

        Public Sub New(ByVal places As Integer)
            ' The old value is read before the update, because afterwards it is gone.
            _old = Execute("SELECT hospital_decimal FROM hospital WHERE hospital_id = 1", Nothing)
            Execute("UPDATE hospital SET hospital_decimal = @places WHERE hospital_id = 1", places)
        End Sub

        ''' <summary>
        ''' Each call reloads the site's web.config and uses the connectionString of its first
        ''' &lt;add&gt; element, found anywhere by the descendant axis. The test therefore edits the
        ''' same database the site reads. A Nothing value is sent as DBNull.
        ''' </summary>
        Private Shared Function Execute(ByVal sql As String, ByVal places As Object) As Object
            Dim config = XDocument.Load(Path.Combine(SourceFolder, "web.config"))
            Using connection As New NpgsqlConnection(config...<add>.First().@connectionString)
                connection.Open()
                Using command As New NpgsqlCommand(sql, connection)
                    command.Parameters.AddWithValue("places", If(places, DBNull.Value))
                    Return command.ExecuteScalar()
                End Using
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Execute("UPDATE hospital SET hospital_decimal = @places WHERE hospital_id = 1", _old)
        End Sub
    End Class

    <Theory>
    <InlineData("")>
    <InlineData("&Request=MEDRETURN")>
    Public Sub OpenPage_FillsListsAndShowsAmountWithHospitalDecimals(ByVal extra As String)
        ' Both query strings must render identically under the three-place setting.
        Using New HospitalDecimal(3)
            Dim html As String = Client.GetStringAsync(PageUrl & "?amt=500" & extra).Result

            Assert.Equal({"--Select--", "Cheque", "Demand Draft", "Online Transfer"}, Options(html, "ddlBankpymt"))
            Assert.Equal({"--Select--", "Front Desk Terminal", "Pharmacy Terminal"}, Options(html, "ddlSwipe"))
            For Each id In {"txtPatpay", "txtCashAmt", "txtcashsettled", "txttotalsettled"}
                ' amt=500 at three places renders as "500.000" in each of these four fields.
                Assert.Equal("500.000", FieldValue(html, id))
            Next
            Assert.Equal("0.000", FieldValue(html, "txtreturnamt"))
            ' The hidden field hands the place count to the page's client script.
            Assert.Equal("3", FieldValue(html, "hfdecimalcount"))
        End Using
    End Sub

    <Fact>
    Public Sub OpenPage_DecimalSettingZeroFallsBackToTwoPlaces()
        ' A setting of 0 counts as unset: the page falls back to two places, so 1234.5 renders as
        ' "1234.50".
        Using New HospitalDecimal(0)
            Dim html As String = Client.GetStringAsync(PageUrl & "?amt=1234.5").Result
            Assert.Equal("1234.50", FieldValue(html, "txtPatpay"))
            Assert.Equal("2", FieldValue(html, "hfdecimalcount"))
        End Using
    End Sub

    <Theory>
    <InlineData("B,CHQ", True, "display:none")>
    <InlineData("O,NEFT", False, "display:block")>
    Public Sub ChooseBankPaymentType_ShowsBankListOnlyForB_AndRunsEveryScript(ByVal code As String, ByVal bankList As Boolean, ByVal bankNameDisplay As String)
        Dim html As String = Client.GetStringAsync(PageUrl & "?amt=500").Result
        ' The form imitates an ASP.NET AJAX partial postback. "UpdatePanel1|ddlBankpymt" names the
        ' panel and its trigger, and __ASYNCPOST together with the X-MicrosoftAjax header makes
        ' the server answer with a delta rather than a full page. View state and event validation
        ' are copied from the GET so the postback is accepted.
        Dim form As New Dictionary(Of String, String) From {
            {"ScriptManager1", "UpdatePanel1|ddlBankpymt"}, {"__EVENTTARGET", "ddlBankpymt"}, {"__EVENTARGUMENT", ""},
            {"__VIEWSTATE", FieldValue(html, "__VIEWSTATE")}, {"__EVENTVALIDATION", FieldValue(html, "__EVENTVALIDATION")},
            {"ddlBankpymt", code}, {"txtChequeDDAmt", "0.00"}, {"txtCardAmt", "0.00"}, {"__ASYNCPOST", "true"}}
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl & "?amt=500") With {.Content = New FormUrlEncodedContent(form)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim delta As String = Client.SendAsync(request).Result.Content.ReadAsStringAsync().Result

        ' The bank list is rendered only when the code's first comma-separated part is "B".
        Assert.Equal(bankList, delta.Contains("<select name=""ddlBank"""))
        If bankList Then Assert.Equal({"--Select--", "City Bank", "Union Savings Bank"}, Options(delta, "ddlBank"))
        ' In the delta, each startup script registered without tags appears as
        ' "|scriptStartupBlock|ScriptContentNoTags|" followed by its text. [^|]* stops at the next
        ' pipe.
        Dim scripts = Regex.Matches(delta, "\|scriptStartupBlock\|ScriptContentNoTags\|([^|]*)").Select(Function(m) m.Groups(1).Value).ToList()
        ' Three scripts survive only because RunScript gives each registration its own key; a
        ' shared key would keep just one of them.
        Assert.Equal(3, scripts.Count)
        ' "B,CHQ" hides the typed bank name because a bank is picked from ddlBank instead, while
        ' "O,NEFT" shows it.
        Assert.Contains(scripts, Function(s) s.Contains("$('#txtBankName').attr('style','width:100%;" & bankNameDisplay & "')"))
        Assert.Contains(scripts, Function(s) s.StartsWith("DisableControl('txtCardAmt');"))
        Assert.Contains(scripts, Function(s) s.EndsWith("EnableControl('txtChequeDDAmt');"))
    End Sub

    ''' <summary>
    ''' Calls the page method as a JSON POST to the page URL plus the method name. The answer wraps
    ''' the result in "d".
    ''' </summary>
    Private Shared Function GetSwipeMachine(ByVal body As String) As String
        Dim content As New StringContent(body, Encoding.UTF8, "application/json")
        Return Client.PostAsync(PageUrl & "/GetSwipeMachine", content).Result.Content.ReadAsStringAsync().Result
    End Function

    <Fact>
    Public Sub GetSwipeMachine_AnswersTheMachinesBankCode()
        ' Swipe machine S2 is expected to belong to bank BK02 in the test data.
        Assert.Equal("{""d"":{""Bkc_Code"":""BK02""}}", GetSwipeMachine("{""paramData"":{""SwCode"":""S2""}}"))
    End Sub

    <Fact>
    Public Sub GetSwipeMachine_WithoutSwCode_AnswersNullAndLogsTheError()
        Dim log As String = Path.Combine(SourceFolder, "App_Data", "error.log")
        ' Lines are counted first so that exactly one new line can be checked; the log may not
        ' exist yet.
        Dim before As Integer = If(File.Exists(log), File.ReadAllLines(log).Length, 0)

        Assert.Equal("{""d"":null}", GetSwipeMachine("{""paramData"":{}}"))
        Dim added = File.ReadAllLines(log).Skip(before).ToList()
        Assert.Single(added)
        ' AddToLogFile folds the exception's line breaks into spaces, so one failure adds exactly
        ' one line.
        Assert.Contains("Method : GetSwipeMachine , Exception: ", added(0))
    End Sub

End Class
