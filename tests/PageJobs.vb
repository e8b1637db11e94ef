Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

' One test for each job of the page, through the site as the host serves it.
<Collection("Host")>
Public Class PageJobs

    <Fact>
    Public Sub OpenShowsTheScriptTheWindowsAndLinuxSystemsAndOnlyTheRowsItUses()
        Dim Page As Client = New Client("admin").Open("3")

        Assert.Equal(200, Page.Status)
        Assert.Contains("<style type=""text/css"">body {", Page.Body)
        Assert.Contains("value=""Discover Linux Accounts"" name=""ScriptName""", Page.Body)
        Assert.StartsWith("function Find-LinuxAccounts", Page.EditorText)
        Assert.Contains("-LicenseKey '[ChilkatLicenseKey]'", Page.EditorText)
        Assert.Equal({"", "Windows Server 2022", "Windows 11", "Red Hat Enterprise Linux", "Ubuntu"},
                     Regex.Matches(Page.Body, "<option value=""([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Take(5))
        Assert.DoesNotContain("Cisco IOS", Page.Body)
        For Each Row As String In {"OperatingSystemDiv", "AccountsToDiscoverDiv", "AccountsToExcludeDiv", "PrivilegedAccountUserNameDiv", "PrivilegedAccountPasswordDiv",
                                   "EnablePasswordDiv", "PortDiv", "KeyTypeDiv", "PrivilegedAccountPassPhraseDiv", "PrivilegedAccountPrivKeyDiv"}
            Assert.Contains("<div id=""" & Row & """>", Page.Body)
        Next
        For Each Row As String In {"InstanceNameDiv", "SQLPortDiv", "ServiceNameDiv", "DependenciesDiv", "LocalAdminGroupNameDiv"}
            Assert.DoesNotContain("<div id=""" & Row & """>", Page.Body)
        Next
        Assert.Contains("rows=""13"" name=""Hosts""", Page.Body)
    End Sub

    <Fact>
    Public Sub OpenRefusesUsersWithoutTheRoleUnknownScriptsAndNobodySignedIn()
        Assert.Equal("/error/nonsecurityadmin.aspx", New Client("auditor").Open("1").Location)
        Assert.Equal("/error/recordnotfound.aspx", New Client("admin").Open("999").Location)
        Assert.Equal(401, New Client(Nothing).Open("1").Status)
        Assert.Contains("security administrator role", New Client("auditor").Get("/error/nonsecurityadmin.aspx").Body)
        Assert.Contains("could not be found", New Client("admin").Get("/error/recordnotfound.aspx").Body)
    End Sub

    <Fact>
    Public Sub RestrictedScriptModificationsDisableTheEditor()
        Assert.DoesNotContain("DisableEditor('');", New Client("admin").Open("1").Body)
        Using New DataChange("<Restricted>false</Restricted>", "<Restricted>true</Restricted>")
            Assert.Contains("DisableEditor('');", New Client("admin").Open("1").Body)
        End Using
    End Sub

    <Fact>
    Public Sub RunScriptRunsTheEditorsScriptForEachHostWithTheFieldsFilledIn()
        Dim Page As Client = New Client("admin").Open("1")

        Dim Results As String = Page.Click("RunScriptButton", "HiddenScript", Page.EditorText, "Hosts", "alpha" & vbLf & "beta",
                                           "AccountsToDiscover", "o'brien, bob", "AccountsToExclude", "bob", "Port", "5985",
                                           "AdminGroupName", "Domain Admins", "PrivilegedAccountUserName", "svc", "PrivilegedAccountPassword", "secret")

        Assert.Matches("^Executing for Host 'alpha' at [^\r\n]+\.\rHost: ALPHA on port 5985, group 'Domain Admins', as svc with a password of 6 characters\r?\nFound account: alpha\\o'brien\r?\n", Results)
        Assert.Contains("Executing for Host 'beta' at ", Results)
        Assert.Contains("Host: BETA on port 5985", Results)
        Assert.DoesNotContain("bob", Results)
        Assert.Contains("hideLoadingImage();", Page.Body)

        Results = Page.Click("RunScriptButton", "HiddenScript", "Write-Output ""[[HostName]]""", "Hosts", "alpha" & vbCrLf & vbCrLf & "beta" & vbCrLf)
        Assert.Matches("^Executing for Host 'alpha' at [^\r\n]+\.\r\[alpha\]\r?\n", Results)
        Assert.Contains("[beta]", Results)
        Assert.Equal(2, Regex.Matches(Results, "Executing for Host").Count)
    End Sub

    <Fact>
    Public Sub RunScriptRefusesAScriptNamingAReservedWord()
        Dim Page As Client = New Client("admin").Open("1")

        Dim Results As String = Page.Click("RunScriptButton", "HiddenScript", "Write-Output script-ran" & vbLf & "Get-Content web.config", "Hosts", "alpha")

        Assert.Contains("Failure: Reserved word detected - script execution not allowed.", Results)
        Assert.DoesNotContain("script-ran", Results)
    End Sub

    <Fact>
    Public Sub RunScriptShowsTheMessageOfAScriptThatThrows()
        Dim Page As Client = New Client("admin").Open("1")

        Dim Results As String = Page.Click("RunScriptButton", "HiddenScript", "Write-Output before" & vbLf & "throw ""boom on <[HostName]>""", "Hosts", "alpha")

        Assert.Matches("^Executing for Host 'alpha' at [^\r\n]+\.\rboom on <alpha>$", Results)
    End Sub

    <Fact>
    Public Sub ClearResultsEmptiesTheScriptOutput()
        Dim Page As Client = New Client("admin").Open("1")
        Assert.Contains("cleared-soon", Page.Click("RunScriptButton", "HiddenScript", "Write-Output cleared-soon", "Hosts", "alpha"))

        Assert.Equal("Waiting for script to be run...", Page.Click("ClearResultsButton"))
    End Sub

    <Fact>
    Public Sub InItsPopupWindowTheEditedScriptRunsAsynchronouslyAndCloseClosesTheWindow()
        Dim Options As New ChromeOptions() With {.BinaryLocation = "/usr/bin/chromium"}
        Options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking",
                             "--disable-component-update", "--disable-sync", "--window-size=1400,1000")
        Options.SetLoggingPreference(LogType.Browser, LogLevel.All)
        Using Driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), Options)
            Dim Wait As New WebDriverWait(Driver, TimeSpan.FromSeconds(90))
            Dim Script As Func(Of String, Object) = Function(Text) Driver.ExecuteScript(Text)
            Driver.Navigate().GoToUrl("http://admin:admin@127.0.0.1:" & HostFixture.Port & "/radwindow.html?ScriptID=1")
            Driver.SwitchTo().Frame("RadWindowFrame")
            Wait.Until(Function(d) CBool(Script("return typeof ace != 'undefined' && ace.edit('editor').getValue().indexOf('function Find-WindowsAccounts') == 0")))
            Assert.Equal("ace/mode/powershell", Script("return ace.edit('editor').session.getMode().$id"))
            Assert.Equal("Hosts", Script("return document.activeElement.id"))

            Dim Editor As IWebElement = Driver.FindElement(By.CssSelector("#editor textarea"))
            Editor.SendKeys(Keys.Control & "a")
            Editor.SendKeys("Write-Output edited-script")
            Driver.FindElement(By.Id("Hosts")).SendKeys("alpha" & vbLf & "beta")
            Driver.FindElement(By.Id("RunScriptButton")).Click()
            Wait.Until(Function(d) d.FindElement(By.Id("Results")).GetAttribute("value").Contains("Executing for Host 'beta' at "))
            Wait.Until(Function(d) Not d.FindElement(By.Id("LoadingImage")).Displayed)

            Dim Results As String = Driver.FindElement(By.Id("Results")).GetAttribute("value")
            Assert.Equal(2, Regex.Matches(Results, "edited-script").Count)
            Assert.Contains("Executing for Host 'alpha' at ", Results)
            Assert.Equal("Write-Output edited-script", Script("return ace.edit('editor').getValue()"))

            Driver.FindElement(By.Id("CancelButton")).Click()
            Driver.SwitchTo().DefaultContent()
            Dim Window As IWebElement = Driver.FindElement(By.Id("RadWindow"))
            Assert.NotEqual("300px", Window.GetCssValue("height"))
            Wait.Until(Function(d) Not Window.Displayed)
            Assert.Empty(Driver.Manage().Logs.GetLog(LogType.Browser).Where(Function(Entry) Entry.Level = LogLevel.Severe))
        End Using
    End Sub

End Class
