Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

''' <summary>The page's client side, in Debian's headless Chromium against the started site.</summary>
Public Class BrowserTests

    <Fact>
    Public Sub ChooseBankPaymentType_DisablesCardAmount_OpensDatePicker_AndAmountsTakeNoLetters()
        ' The driver and the browser come from fixed paths under /usr/bin rather than from a
        ' downloaded driver.
        Dim service = ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver")
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' --headless runs with no display; the other flags stop background network traffic,
        ' component updates, sync and first-run steps while the test runs.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                             "--disable-background-networking", "--disable-component-update", "--disable-sync")
        ' The decimal setting is changed before the page is requested, so it renders with three
        ' places. Both objects are disposed even when an assert fails, which restores the old
        ' setting.
        Using decimals As New RefundPaymentTests.HospitalDecimal(3), driver As New ChromeDriver(service, options)
            driver.Navigate().GoToUrl(RefundPaymentTests.PageUrl & "?amt=500")
            Dim wait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))
            ' The partial postback replaces elements that the wait conditions look up again, so
            ' stale-element errors only mean "poll again".
            wait.IgnoreExceptionTypes(GetType(StaleElementReferenceException))

            driver.FindElement(By.CssSelector("#ddlBankpymt option[value='B,CHQ']")).Click()
            wait.Until(Function(d) Not d.FindElement(By.Id("txtCardAmt")).Enabled)
            ' The disabled card amount is reset to zero at the hospital's three places, giving
            ' "0.000".
            Assert.Equal("0.000", driver.FindElement(By.Id("txtCardAmt")).GetDomProperty("value"))

            driver.FindElement(By.Id("txtDateOnInstrument")).Click()
            wait.Until(Function(d) d.FindElement(By.Id("ui-datepicker-div")).Displayed)

            Dim cheque = driver.FindElement(By.Id("txtChequeDDAmt"))
            cheque.SendKeys("a")
            ' The cheque amount shows two places even under the three-place setting, and the lone
            ' "a" is refused, leaving "0.00".
            Assert.Equal("0.00", cheque.GetDomProperty("value"))
            cheque.Clear()
            cheque.SendKeys("12.3.4a")
            ' Keys go in one at a time: "1", "2", "." and "3" are kept, the second "." and the "a"
            ' are dropped, and "4" is kept, so the result is "12.34".
            Assert.Equal("12.34", cheque.GetDomProperty("value"))
            ' The letter filter applies only to amount fields; the card name keeps letters.
            driver.FindElement(By.Id("txtCreditCardName")).SendKeys("Ann")
            Assert.Equal("Ann", driver.FindElement(By.Id("txtCreditCardName")).GetDomProperty("value"))
        End Using
    End Sub

End Class
