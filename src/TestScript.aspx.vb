Imports System.Data
Imports System.Data.SqlClient
Imports System.Management.Automation
Imports System.Management.Automation.Runspaces
Imports System.Text
Imports System.Web.Security.AntiXss
Imports System.Web.UI
Imports System.Collections.ObjectModel
Imports Telerik.Web
Imports Passwordstate

Partial Class admin_powershellscripts_discovery_testscript
    Inherits System.Web.UI.Page


    ''' <summary>
    ''' Copy of the stored script text, filled in by PopulateFields and read by ShowHideFields on
    ''' the first load. It is not kept across postbacks, so after a postback it is back to an empty
    ''' string.
    ''' </summary>
    Private ScriptContents As String = ""

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Setup runs only on the first request. On postbacks the controls keep their values from
        ' view state, and the click handlers do their own role check.
        If Not Page.IsPostBack Then

            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = System.Environment.NewLine + Common.ReturnCSSStyling()

            ' If the user lacks the role, the redirect ends the response, so none of the setup
            ' below runs.
            If SecurityAdmin.QueryIfSecurityAdminRole("PS PowerShell Scripts") = False Then
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

            ' The order matters: PopulateFields fills ScriptContents and ScriptName, and
            ' ShowHideFields reads both to decide which input sections to show.
            QueryOperatingSystems()

            PopulateFields()

            ShowHideFields()

            ' When the ScriptModifications feature is restricted, a client-side call to
            ' DisableEditor is queued to run after the page loads.
            If RestrictedFeatures.QueryRestrictedFeature("ScriptModifications") = True Then
                Dim startupScript As New StringBuilder()
                startupScript.Append("DisableEditor('');")
                ScriptManager.RegisterStartupScript(Me, Me.GetType(), "DisableScript", startupScript.ToString(), True)
            End If

            ' Put the cursor in the host list, the one input every run needs.
            Hosts.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Fills the OperatingSystems combo with one item per returned row, using the operating system
    ''' name as both the text and the value.
    ''' </summary>
    Sub QueryOperatingSystems()

        Dim iCounter As Integer = 0

        Dim dt As DataTable = Passwordstate.OperatingSystem.QueryWindowsLinuxOperatingSystems()

        ' With no rows, the redirect passes False, so the page keeps running.
        ' Session("FunctionCall") records which page and method found no data, for the error page.
        If dt.Rows.Count = 0 Then

            Session("FunctionCall") = "Page = " & Me.Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod().Name
            Response.Redirect("/error/recordnotfound.aspx", False)

        Else

            For Each row As DataRow In dt.Rows

                Dim item As Telerik.Web.UI.RadComboBoxItem = New Telerik.Web.UI.RadComboBoxItem()
                item.Text = row("OperatingSystem").ToString()
                item.Value = row("OperatingSystem").ToString()
                ' Inserting at a rising index keeps the items in row order. For rows A, B, C the
                ' indexes are 0, 1, 2.
                OperatingSystems.Items.Insert(iCounter, item)
                iCounter += 1

            Next

        End If

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Loads the script chosen by the ScriptID query string into the name label, the editor, and
    ''' ScriptContents.
    ''' </summary>
    Sub PopulateFields()

        Dim dt As DataTable = Script.QueryDiscoveryScripts(Request.QueryString("ScriptID"))

        ' The redirect does not end the response here either. ShowHideFields then runs with an
        ' empty ScriptContents, which hides every parameter section.
        If dt.Rows.Count = 0 Then
            Session("FunctionCall") = "Page = " & Me.Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod().Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            ' If several rows come back, the values from the last row are the ones that stay.
            For Each row As DataRow In dt.Rows

                ScriptName.Text = row("ScriptName").ToString()
                editor.InnerText = row("Script").ToString()

                ScriptContents = row("Script").ToString()

            Next
        End If

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Shows an input section only when the script text contains the matching parameter name,
    ''' ignoring case. Each section shown adds one to i, which then sets the height of the host box.
    ''' </summary>
    Sub ShowHideFields()

        Dim i As Integer = 1

        ' The name check runs first, but the -accountstodiscover and -accountstoexclude checks
        ' below override the visibility it sets for those two sections. In the end, only the
        ' dependencies section depends on the script name.
        If ScriptName.Text = "Discover Windows Account Dependencies" Then
            DependenciesDiv.Visible = True
            AccountsToDiscoverDiv.Visible = False
            AccountsToExcludeDiv.Visible = False
            i += 1
        Else
            DependenciesDiv.Visible = False
            AccountsToDiscoverDiv.Visible = True
            AccountsToExcludeDiv.Visible = True
        End If

        If ScriptContents.ToLower().Contains("-admingroupname") Then
            LocalAdminGroupNameDiv.Visible = True
            i += 1
        Else
            LocalAdminGroupNameDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-accountstodiscover") Then
            AccountsToDiscoverDiv.Visible = True
            i += 1
        Else
            AccountsToDiscoverDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-accountstoexclude") Then
            AccountsToExcludeDiv.Visible = True
            i += 1
        Else
            AccountsToExcludeDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-privilegedaccountusername") Then
            PrivilegedAccountUserNameDiv.Visible = True
            i += 1
        Else
            PrivilegedAccountUserNameDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-privilegedaccountpassword") Then
            PrivilegedAccountPasswordDiv.Visible = True
            i += 1
        Else
            PrivilegedAccountPasswordDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-enablepassword") Then
            EnablePasswordDiv.Visible = True
            i += 1
        Else
            EnablePasswordDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-instancename") Then
            InstanceNameDiv.Visible = True
            i += 1
        Else
            InstanceNameDiv.Visible = False
        End If

        ' This is a plain substring test, so any longer parameter name that contains "-port" would
        ' also show this section.
        If ScriptContents.ToLower().Contains("-port") Then
            PortDiv.Visible = True
            i += 1
        Else
            PortDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-sqlport") Then
            SQLPortDiv.Visible = True
            i += 1
        Else
            SQLPortDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-servicename") Then
            ServiceNameDiv.Visible = True
            i += 1
        Else
            ServiceNameDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-operatingsystem") Then
            OperatingSystemDiv.Visible = True
            i += 1
        Else
            OperatingSystemDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-keytype") Then
            KeyTypeDiv.Visible = True
            i += 1
        Else
            KeyTypeDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-privilegedaccountpassphrase") Then
            PrivilegedAccountPassPhraseDiv.Visible = True
            i += 1
        Else
            PrivilegedAccountPassPhraseDiv.Visible = False
        End If

        If ScriptContents.ToLower().Contains("-privilegedaccountprivatekey") Then
            PrivilegedAccountPrivKeyDiv.Visible = True
            i += 1
        Else
            PrivilegedAccountPrivKeyDiv.Visible = False
        End If

        ' Worked example: i starts at 1, and a non-dependency script that mentions -port and
        ' -servicename brings it to 3, giving 5 host rows.
        Hosts.Rows = i + 2

    End Sub


    ''' <summary>
    ''' Runs the posted script once for each non-empty line of the host list and adds each run's
    ''' header and output to Results.
    ''' </summary>
    Protected Sub RunScriptButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RunScriptButton.Click

        Results.Text = ""

        ' The role check is repeated here because Page_Load only checks on the first request, not
        ' on postbacks.
        If SecurityAdmin.QueryIfSecurityAdminRole("PS PowerShell Scripts") = False Then
            Response.Redirect("/error/nonsecurityadmin.aspx", True)
        End If

        Dim hostList As String = Hosts.Text

        ' CRLF is turned into LF before splitting, so both line-ending styles give one entry per
        ' line. Empty lines are skipped, but lines holding only spaces are not.
        For Each host As String In hostList.Replace(vbCrLf, vbLf).Split(CChar(vbLf))

            If host <> "" Then

                ' The script comes from HiddenScript as posted by the browser, not from the stored
                ' record. The placeholders are filled in fresh for each host.
                Dim text As String = HiddenScript.InnerText
                text = ReplaceScriptVariables(text, host)

                Results.Text = Results.Text & "Executing for Host '" & host & "' at " & Common.GetCurrentDateTime().ToString & "." & vbCr
                Results.Text = Results.Text & RunPowerShellScript(text)

            End If
        Next

        ' Run this javascript to hide the loading image
        Dim startupScript As New StringBuilder()
        ' Hides the client-side loading image once the postback has finished.
        startupScript.Append("hideLoadingImage();")
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "myJavaScript", startupScript.ToString(), True)

    End Sub

    ''' <summary>
    ''' Runs the text in a new runspace and returns all output as one string. If the reserved-word
    ''' check fails, a failure line is returned instead. Any exception returns only its message, and
    ''' output already gathered is dropped.
    ''' </summary>
    Public Function RunPowerShellScript(ByVal scriptText As String) As String

        ' create Builder to receive all messages from running the script
        Dim scriptOutput As New StringBuilder()

        ' Test for Reserved Words
        Dim ok As Boolean = CheckForReservedWords(scriptText)

        ' create the Shell object to run this script
        Try
            ' The script runs only when CheckForReservedWords returned True.
            If ok Then
                ' create Runspace in which our Pipeline will operate
                Using MyRunSpace As Runspace = RunspaceFactory.CreateRunspace()
                    ' Each call opens its own runspace, so no variables or state carry over
                    ' between hosts.
                    MyRunSpace.Open()
                    ' create Pipeline in which our script will run
                    Dim MyPipeLine As Pipeline
                    ' Out-String is added after the script so the pipeline gives back formatted
                    ' strings rather than raw objects.
                    MyPipeLine = MyRunSpace.CreatePipeline()
                    ' create script
                    MyPipeLine.Commands.AddScript(scriptText)
                    ' add result formatting to script so we get back strings rather than objects
                    MyPipeLine.Commands.Add("Out-String")

                    ' execute Pipeline
                    Dim psResults As Collection(Of PSObject)
                    ' Invoke returns the complete result collection, so it can still be read after
                    ' the runspace is closed below.
                    psResults = MyPipeLine.Invoke
                    MyRunSpace.Close()
                    MyRunSpace.Dispose()

                    ' loop thru returned strings and add
                    For Each obj As PSObject In psResults
                        ' Each result is followed by an extra CRLF on top of AppendLine's newline,
                        ' which leaves a blank line between blocks.
                        scriptOutput.AppendLine(obj.BaseObject.ToString() & ControlChars.CrLf)
                    Next
                End Using

            Else
                scriptOutput.AppendLine("Failure: Reserved word detected - script execution not allowed." & ControlChars.CrLf)
            End If
        Catch ex As Exception
            Return ex.Message
        End Try

        Return scriptOutput.ToString()

    End Function

    ''' <summary>
    ''' Returns False if the text contains "web.config" or "aspnet_regiis.exe" in any case, and True
    ''' otherwise. For example, "Get-Content WEB.CONFIG" returns False.
    ''' </summary>
    Public Function CheckForReservedWords(ByVal scriptText As String) As Boolean
        ' Return values: True (safe to run script), False (unsafe script)

        Dim result As Boolean = True

        If scriptText.ToLower().Contains("web.config") Then
            result = False
        End If

        If scriptText.ToLower().Contains("aspnet_regiis.exe") Then
            result = False
        End If

        Return result

    End Function

    ''' <summary>
    ''' Counts line feeds and adds one. For example, "a" + LF + "b" gives 1 + 1 = 2, and an empty
    ''' string gives 1.
    ''' </summary>
    Private Function LineCount(ByVal strInput As String) As Long

        ' Define new regex consisting only of a linefeed
        Dim r As New System.Text.RegularExpressions.Regex(ControlChars.Lf, Text.RegularExpressions.RegexOptions.Multiline)
        ' Perform regex search and return Count property of MatchCollection
        ' Add 1 to return value:
        ' 1. We'll want to know the number of lines, not the number of linefeeds
        ' 2. Multi-line text ALWAYS has one fewer linefeed than there are lines
        Return (r.Matches(strInput).Count + 1)

    End Function


    ''' <summary>
    ''' Swaps each bracketed placeholder for a form or session value. The replacements run in the
    ''' fixed order below, so a value inserted early that itself contains a later placeholder is
    ''' replaced again in a later step.
    ''' </summary>
    Public Function ReplaceScriptVariables(ByVal Script As String, ByVal HostName As String) As String

        ' The application's physical root followed by "bin". It is inserted without single-quote
        ' escaping.
        Dim PasswordstateBinFolderPath As String = Request.PhysicalApplicationPath & "bin"

        Dim updatedScript As String = Script
        ' Three selected flags joined by colons. For example, the first and third items ticked
        ' gives "True:False:True". This assumes DiscoverDependencies has at least three items.
        Dim dependencies As String = CStr(DiscoverDependencies.Items(0).Selected) & ":" & CStr(DiscoverDependencies.Items(1).Selected) & ":" & CStr(DiscoverDependencies.Items(2).Selected)

        updatedScript = Replace(updatedScript, "[HostName]", Common.EscapeSingleQuotes(HostName))
        updatedScript = Replace(updatedScript, "[Dependencies]", Common.EscapeSingleQuotes(dependencies))
        updatedScript = Replace(updatedScript, "[SQLInstanceName]", Common.EscapeSingleQuotes(InstanceName.Text))
        updatedScript = Replace(updatedScript, "[ServiceName]", Common.EscapeSingleQuotes(ServiceName.Text))
        ' The two port values and KeyType are inserted as typed, without passing through
        ' EscapeSingleQuotes like most of the other values.
        updatedScript = Replace(updatedScript, "[DatabasePort]", SQLPort.Text)
        updatedScript = Replace(updatedScript, "[RemoteConnectionPort]", Port.Text)
        updatedScript = Replace(updatedScript, "[PasswordstateBinFolderPath]", PasswordstateBinFolderPath)
        updatedScript = Replace(updatedScript, "[OperatingSystem]", Common.EscapeSingleQuotes(OperatingSystems.SelectedValue))
        updatedScript = Replace(updatedScript, "[AccountsToDiscover]", Common.EscapeSingleQuotes(AccountsToDiscover.Text))
        updatedScript = Replace(updatedScript, "[AdminGroupName]", Common.EscapeSingleQuotes(AdminGroupName.Text))
        updatedScript = Replace(updatedScript, "[AccountsToExclude]", Common.EscapeSingleQuotes(AccountsToExclude.Text))
        updatedScript = Replace(updatedScript, "[PrivilegedAccountUserName]", Common.EscapeSingleQuotes(PrivilegedAccountUserName.Text))
        updatedScript = Replace(updatedScript, "[PrivilegedAccountPassword]", Common.EscapeSingleQuotes(PrivilegedAccountPassword.Text))
        updatedScript = Replace(updatedScript, "[EnablePassword]", Common.EscapeSingleQuotes(EnablePassword.Text))
        updatedScript = Replace(updatedScript, "[KeyType]", KeyType.SelectedValue)
        updatedScript = Replace(updatedScript, "[PrivilegedAccountPassPhrase]", Common.EscapeSingleQuotes(PassPhrase.Text))
        updatedScript = Replace(updatedScript, "[PrivilegedAccountPrivateKey]", Common.EscapeSingleQuotes(PrivateKey.Text))
        updatedScript = Replace(updatedScript, "[ChilkatLicenseKey]", "YOUR_CHILKAT_LICENSE_KEY")
        ' The timeout and folder values come from session state rather than from the form, so they
        ' are the same for every host in a run.
        updatedScript = Replace(updatedScript, "[OpenTimeout]", CStr(HttpContext.Current.Session("OpenTimeout")))
        updatedScript = Replace(updatedScript, "[OperationTimeout]", CStr(HttpContext.Current.Session("OperationTimeout")))
        updatedScript = Replace(updatedScript, "[ODPNETFolder]", Common.EscapeSingleQuotes(CStr(HttpContext.Current.Session("ODPNETFolder"))))

        Return updatedScript

    End Function

    ''' <summary>
    ''' Puts the results box back to its waiting message. No script runs.
    ''' </summary>
    Protected Sub ClearResultsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearResultsButton.Click

        Results.Text = "Waiting for script to be run..."

    End Sub


End Class
