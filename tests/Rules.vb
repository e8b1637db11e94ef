' The rules that the jobs rest on.
<Collection("Host")>
Public Class Rules

    <Fact>
    Public Sub ShowHideFieldsShowsTheRowsOfTheParametersThatTheScriptNames()
        Dim Dependencies As String = New Client("admin").Open("2").Body
        Assert.Contains("<div id=""DependenciesDiv"">", Dependencies)
        Assert.DoesNotContain("<div id=""AccountsToDiscoverDiv"">", Dependencies)
        Assert.DoesNotContain("<div id=""AccountsToExcludeDiv"">", Dependencies)
        Assert.Contains("rows=""7"" name=""Hosts""", Dependencies)

        Dim Database As String = New Client("admin").Open("4").Body
        Assert.Contains("<div id=""SQLPortDiv"">", Database)
        Assert.DoesNotContain("<div id=""PortDiv"">", Database)
        Assert.DoesNotContain("<div id=""DependenciesDiv"">", Database)
        Assert.Contains("rows=""6"" name=""Hosts""", Database)
    End Sub

    <Fact>
    Public Sub ReplaceScriptVariablesFillsThePlaceholdersFromTheFieldsTheSessionAndTheHost()
        Dim Page As Client = New Client("admin").Open("3")

        Dim Results As String = Page.Click("RunScriptButton", "Hosts", "it's",
                                           "HiddenScript", "Write-Output '[OpenTimeout]|[OperationTimeout]|[ODPNETFolder]|[OperatingSystem]|[Dependencies]|[KeyType]|[ChilkatLicenseKey]|[HostName]'",
                                           "OperatingSystems", "Ubuntu", "KeyType", "Putty")

        Assert.Contains(vbCr & "30|120|/opt/oracle/odp.net|Ubuntu|True:True:True|Putty|YOUR_CHILKAT_LICENSE_KEY|it's" & vbLf, Results)
    End Sub

    <Fact>
    Public Sub RunScriptChecksTheRoleAgain()
        Dim Page As Client = New Client("admin").Open("1")
        Using New DataChange("<Role>PS PowerShell Scripts</Role>", "<Role>PS Reports</Role>")
            Page.Click("RunScriptButton", "HiddenScript", "Write-Output not-refused", "Hosts", "alpha")
        End Using

        Assert.Contains("|pageRedirect||/error/nonsecurityadmin.aspx|", Page.Body)
        Assert.DoesNotContain("not-refused", Page.Body)
    End Sub

    <Fact>
    Public Sub EscapeSingleQuotesDoublesEachQuoteAndTakesNothing()
        Assert.Equal("o''brien''s", Global.Passwordstate.Common.EscapeSingleQuotes("o'brien's"))
        Assert.Equal("", Global.Passwordstate.Common.EscapeSingleQuotes(Nothing))
    End Sub

    <Fact>
    Public Sub CheckForReservedWordsRefusesWebConfigAndAspnetRegiisInAnyCase()
        Dim Page As New admin_powershellscripts_discovery_testscript()
        Assert.False(Page.CheckForReservedWords("Get-Content C:\inetpub\wwwroot\WEB.CONFIG"))
        Assert.False(Page.CheckForReservedWords("& aspnet_regiis.exe -pdf connectionStrings ."))
        Assert.True(Page.CheckForReservedWords("Get-Content C:\inetpub\wwwroot\default.aspx"))
    End Sub

    <Fact>
    Public Sub OpenNeedsAWindowsOrLinuxOperatingSystem()
        Using New DataChange("<Family>(Windows|Linux)</Family>", "<Family>Network Device</Family>")
            Assert.Equal("/error/recordnotfound.aspx", New Client("admin").Open("1").Location)
        End Using
    End Sub

    <Fact>
    Public Sub QueryDiscoveryScriptsFindsNothingForAnIDThatIsNotANumberOrMissing()
        Assert.Equal("/error/recordnotfound.aspx", New Client("admin").Open("abc").Location)
        Assert.Equal("/error/recordnotfound.aspx", New Client("admin").Open("").Location)
        Assert.Equal("/error/recordnotfound.aspx", New Client("admin").Get(Client.PagePath).Location)
    End Sub

End Class
