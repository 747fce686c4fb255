' The popup's own script in a browser, inside the window stand-in (stubs/radwindow.html).
<Collection("Page")>
Public Class WindowTests
    Private ReadOnly server As PageServer

    Public Sub New(server As PageServer)
        Me.server = server
    End Sub

    Private Function OpenWindow() As ChromeDriver
        Dim service As ChromeDriverService = ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver")
        service.SuppressInitialDiagnosticInformation = True
        Dim options As New ChromeOptions() With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync", "--window-size=1200,900")
        Dim driver As New ChromeDriver(service, options)
        driver.Navigate().GoToUrl(server.Url("radwindow.html?PasswordID=1"))
        Return driver
    End Function

    <Fact>
    Public Sub On_load_the_popup_sizes_and_centres_its_window()
        Using driver As ChromeDriver = OpenWindow()
            Dim frame As IWebElement = driver.FindElement(By.Id("popup"))
            ' The stand-in opens the frame 800 by 400; ResizeWindow keeps the width and adds 35 to the height.
            Dim resized As New WebDriverWait(driver, TimeSpan.FromSeconds(20))
            ' The resize runs after the popup loads, so the test polls the height for up to 20
            ' seconds instead of reading it once.
            resized.Until(Function(d) frame.GetCssValue("height") = "435px")
            Assert.Equal("800px", frame.GetCssValue("width"))
            ' Each value is the left margin minus the right, zero when centred. For an 800px frame
            ' at left 200 in a 1200px-wide window: 1200 - 800 - 400 = 0. One pixel either way is
            ' allowed for rounding.
            Dim centred = CType(driver.ExecuteScript("var f = document.getElementById('popup'); return [window.innerWidth - f.offsetWidth - 2 * f.offsetLeft, window.innerHeight - f.offsetHeight - 2 * f.offsetTop];"), ObjectModel.ReadOnlyCollection(Of Object))
            Assert.All(centred, Sub(offset) Assert.InRange(CLng(offset), -1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub Close_closes_the_window_that_holds_the_popup()
        Using driver As ChromeDriver = OpenWindow()
            driver.SwitchTo().Frame("popup")
            driver.FindElement(By.Id("CloseButton")).Click()
            driver.SwitchTo().DefaultContent()
            Assert.Equal("Closed: Confirmed", driver.FindElement(By.Id("closed")).Text)
            Assert.Empty(driver.FindElements(By.Id("popup")))
        End Using
    End Sub
End Class
