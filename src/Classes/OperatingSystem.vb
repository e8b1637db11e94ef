Namespace Passwordstate

    Public Class OperatingSystem

        ' The operating systems of the Windows and Linux families, column OperatingSystem.
        Public Shared Function QueryWindowsLinuxOperatingSystems() As DataTable
            Dim dt As New DataTable()
            dt.Columns.Add("OperatingSystem")
            For Each row As DataRow In Common.QueryDatabase().Tables("OperatingSystems").Rows
                If row("Family").ToString() = "Windows" OrElse row("Family").ToString() = "Linux" Then
                    dt.Rows.Add(row("OperatingSystem"))
                End If
            Next
            Return dt
        End Function

    End Class

End Namespace
