''' <summary>The dialog's own script in headless Chromium, opened from the example opener.</summary>
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts its own browser, signs in and
    ''' opens the dialog. Dispose quits that browser.
    ''' </summary>
    Private ReadOnly Browser As ChromeDriver
    Private ReadOnly Wait As WebDriverWait

    Public Sub New()
        Dim Options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        Options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                             "--disable-background-networking", "--disable-component-update", "--disable-sync")
        Browser = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), Options)
        Wait = New WebDriverWait(Browser, TimeSpan.FromSeconds(20))

        Browser.Navigate().GoToUrl("http://127.0.0.1:8080/logon.aspx?ReturnUrl=/opener.html")
        ' Enter submits the sign-in form, and the handler then redirects to opener.html.
        Browser.FindElement(By.Name("UserID")).SendKeys("admin" & Keys.Enter)
        Wait.Until(Function(Driver) Driver.FindElements(By.Id("openDialog")).Count = 1)
        Browser.FindElement(By.Id("openDialog")).Click()
    End Sub

    Private Function Dialog() As IWebElement
        Dim Frame As IWebElement = Browser.FindElement(By.Id("dialog"))
        ' Later lookups search inside the dialog's frame until the driver switches back.
        ' SaveButton is awaited because the frame's content loads after the frame itself.
        Browser.SwitchTo().Frame(Frame)
        Wait.Until(Function(Driver) Driver.FindElements(By.Id("SaveButton")).Count = 1)
        Return Frame
    End Function

    Private Function HandedBack() As String
        Browser.SwitchTo().DefaultContent()
        ' The dialog frame disappearing shows the dialog has closed. Only then is the result read
        ' from shell_frame.
        Wait.Until(Function(Driver) Driver.FindElements(By.Id("dialog")).Count = 0)
        Browser.SwitchTo().Frame("shell_frame")
        Return Browser.FindElement(By.Id("settings")).Text
    End Function

    <Fact>
    Public Sub AcceptAndCloseHandsTheLayoutToTheOpenerAndCloses()
        Dialog()
        Browser.FindElement(By.XPath("//select[@name='SearchPasswordsDock']/option[.='Zone3']")).Click()
        Browser.FindElement(By.XPath("//select[@name='RecentPasswordsDock']/option[.='Zone1']")).Click()
        Browser.FindElement(By.Id("ShowFavoritePasswords")).Click()
        Browser.FindElement(By.Id("SaveButton")).Click()

        ' FavoritePasswords starts ticked, so the click unticks it. Search Passwords stays ticked.
        Assert.Equal("Zone1:Recent Passwords:False;Zone2:Favorite Passwords:False;Zone3:Search Passwords:True;Zone4:Favorite Password Lists:False", HandedBack())
    End Sub

    <Fact>
    Public Sub CancelClosesTheDialogAndHandsBackNothing()
        Dialog()
        Browser.FindElement(By.Id("CancelButton")).Click()

        Assert.Equal("No settings handed back.", HandedBack())
    End Sub

    <Fact>
    Public Sub OpeningTheDialogSetsTheHeightOfItsWindow()
        Dim Frame As IWebElement = Dialog()
        Browser.SwitchTo().DefaultContent()

        ' The height is set by script after the dialog loads, so the test waits for it rather than
        ' reading it at once.
        Wait.Until(Function(Driver) Frame.GetAttribute("style").Contains("height"))
        Assert.Matches("height: \d+px", Frame.GetAttribute("style"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Browser.Quit()
    End Sub
End Class
