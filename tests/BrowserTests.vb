Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports Xunit

''' <summary>The page's own script, in Debian's headless Chromium.</summary>
<Collection("Site")>
Public Class BrowserTests
    Implements IDisposable

    Private ReadOnly site As Site
    Private ReadOnly browser As ChromeDriver

    ''' <summary>
    ''' xUnit builds this class anew for each test, so every test starts on a reset database with
    ''' the example data loaded, while the Site fixture itself is shared across the "Site"
    ''' collection.
    ''' </summary>
    Public Sub New(ByVal site As Site)
        Me.site = site
        site.ResetDatabase()
        site.LoadExample()
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync")
        ' Capturing every browser log level lets the test fail later on any Severe console entry.
        options.SetLoggingPreference(LogType.Browser, LogLevel.All)
        browser = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
    End Sub

    Private Function Find(ByVal css As String) As IWebElement
        Return browser.FindElement(By.CssSelector(css))
    End Function

    ''' <summary>Waits up to ten seconds for the condition; an element that a partial update replaced meanwhile counts as not yet.</summary>
    Private Sub WaitUntil(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do
            Try
                ' Any exception other than a stale element propagates at once. On timeout the loop
                ' simply ends, so callers must assert afterwards.
                If condition() Then Return
            Catch ex As StaleElementReferenceException
            End Try
            Threading.Thread.Sleep(100)
        Loop While Date.Now < deadline
    End Sub

    Private Sub WaitForText(ByVal css As String, ByVal expected As String)
        WaitUntil(Function() Find(css).Text.Contains(expected))
        ' Asserting again after the wait turns a timeout into a failure that shows the actual
        ' text.
        Assert.Contains(expected, Find(css).Text)
    End Sub

    <Fact>
    Public Sub TheScriptSearchesShowsABillsLinesKeepsTheTabAndAsksBeforeAnInsuredTransfer()
        ' Marks the visits insured and adds pharmacy bill 2, with one line, on visit 5001 of
        ' P1001, so the pharmacy tab lists it and the transfer asks for confirmation.
        site.Sql("UPDATE OPVISIT SET INS_SLNO = 'INS7';
            INSERT INTO PBILLMAST (BMC_SLNO, BM_NO, VSC_SLNO, PT_NO, BMD_DATE) VALUES (2, 'PH-0002', '5001', 'P1001', date('now'));
            INSERT INTO PBILLDETL (BMC_SLNO, ITC_DESC) VALUES (2, 'Amoxicillin 250 mg');")
        ' A data: page opened first gives the close button a previous page to return to, which is
        ' checked at the end.
        browser.Navigate().GoToUrl("data:text/html,<p>before</p>")
        browser.Navigate().GoToUrl(site.BaseUrl & "/IP/OPBillsTransfer.aspx")
        Find("#txtPatientID").SendKeys("p9" & Keys.Tab)
        WaitForText("#divMessage", "Warning: No such patient number is available")
        Find("#txtPatientID").Clear()
        ' The lower-case "p1001" is expected to find P1001, and Tab leaving the field starts the
        ' search.
        Find("#txtPatientID").SendKeys("p1001" & Keys.Tab)
        WaitForText("#txtname", "Mr.John Mathew")
        Assert.Contains("Complete blood count", Find("#tblLabBottom").Text)
        Find("#tab2").Click()
        Assert.False(Find("#divTab1").Displayed)
        Find("#tblPharmTop tr:nth-child(3) td").Click()
        WaitForText("#tblPharmBottom", "Amoxicillin 250 mg")
        Assert.True(Find("#divTab2").Displayed)
        Assert.Contains("Selected", Find("#tblPharmTop tr:nth-child(3)").GetAttribute("class"))
        Find("#tblPharmTop tr:nth-child(3) input[type=checkbox]").Click()
        Find("#btnTransfer").Click()
        Dim confirmation As IAlert = Nothing
        WaitUntil(Function()
                      Try
                          ' SwitchTo().Alert() throws NoAlertPresentException until the confirm
                          ' dialog is open, which counts as not yet.
                          confirmation = browser.SwitchTo().Alert()
                      Catch ex As NoAlertPresentException
                      End Try
                      Return confirmation IsNot Nothing
                  End Function)
        Assert.Contains("insured", confirmation.Text)
        confirmation.Accept()
        WaitForText("#divMessage", "Info: Data transferred successfully")
        Assert.Equal("Y", site.Sql("SELECT BMC_TRANSFER FROM PBILLMAST WHERE BMC_SLNO = 2"))
        Assert.Empty(browser.Manage().Logs.GetLog(LogType.Browser).Where(Function(entry) entry.Level = LogLevel.Severe))
        Find("#btnclose").Click()
        WaitUntil(Function() browser.Url.StartsWith("data:"))
        Assert.StartsWith("data:", browser.Url)
    End Sub

    ''' <summary>
    ''' Quits the browser after each test, since each test starts its own driver.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        browser.Quit()
    End Sub

End Class
