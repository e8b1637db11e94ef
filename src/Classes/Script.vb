Namespace Passwordstate

    Public Class Script

        ' The discovery script with that ID, columns ScriptName and Script; no rows for an unknown ID.
        Public Shared Function QueryDiscoveryScripts(ByVal ScriptID As String) As DataTable
            Dim dt As New DataTable()
            dt.Columns.Add("ScriptName")
            dt.Columns.Add("Script")
            Dim ID As Integer
            If Not Integer.TryParse(ScriptID, ID) Then Return dt
            For Each row As DataRow In Common.QueryDatabase().Tables("DiscoveryScripts").Rows
                If CInt(row("ScriptID")) = ID Then dt.Rows.Add(row("ScriptName"), row("Script"))
            Next
            Return dt
        End Function

    End Class

End Namespace
