' Stand-in for Windows PowerShell's hosting API (System.Management.Automation.Runspaces):
' a pipeline is run by the PowerShell 7 tool, pwsh, found on the PATH.
Namespace System.Management.Automation.Runspaces

    Public NotInheritable Class RunspaceFactory
        Public Shared Function CreateRunspace() As Runspace
            Return New Runspace()
        End Function
    End Class

    Public Class Runspace
        Implements IDisposable

        Public Sub Open()
        End Sub

        Public Function CreatePipeline() As Pipeline
            Return New Pipeline()
        End Function

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class CommandCollection
        Friend ReadOnly Scripts As New List(Of String)()
        Friend ReadOnly Commands As New List(Of String)()

        Public Sub AddScript(ByVal ScriptContents As String)
            Scripts.Add(ScriptContents)
        End Sub

        Public Sub Add(ByVal Command As String)
            Commands.Add(Command)
        End Sub
    End Class

    Public Class Pipeline
        Public ReadOnly Property Commands As New CommandCollection()

        ' Runs the scripts piped into each command in one pwsh process; a terminating error
        ' throws with its message, as the engine does.
        Public Function Invoke() As Collection(Of PSObject)
            Dim Text As New StringBuilder()
            Text.AppendLine("$PSStyle.OutputRendering = 'PlainText'")
            Text.AppendLine("try {")
            Text.Append("& {").AppendLine().AppendLine(String.Join(Environment.NewLine, Commands.Scripts)).Append("}")
            For Each Command As String In Commands.Commands
                Text.Append(" | ").Append(Command)
            Next
            Text.AppendLine().AppendLine("} catch { [Console]::Error.Write($_.Exception.Message); exit 1 }")

            Dim ScriptFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ps1")
            File.WriteAllText(ScriptFile, Text.ToString(), New UTF8Encoding(True))
            Try
                Dim Start As New ProcessStartInfo("pwsh", "-NoProfile -NonInteractive -File """ & ScriptFile & """")
                Start.UseShellExecute = False
                Start.RedirectStandardOutput = True
                Start.RedirectStandardError = True
                Start.StandardOutputEncoding = Encoding.UTF8
                Start.StandardErrorEncoding = Encoding.UTF8
                Start.EnvironmentVariables("TERM") = "dumb"
                Using Shell As Process = Process.Start(Start)
                    Dim ErrorText As Threading.Tasks.Task(Of String) = Shell.StandardError.ReadToEndAsync()
                    Dim Output As String = Shell.StandardOutput.ReadToEnd()
                    Shell.WaitForExit()
                    If Shell.ExitCode <> 0 Then Throw New Exception(ErrorText.Result.Trim())
                    Dim Results As New Collection(Of PSObject)()
                    If Output <> "" Then Results.Add(New PSObject(Output))
                    Return Results
                End Using
            Finally
                File.Delete(ScriptFile)
            End Try
        End Function
    End Class

End Namespace
