Namespace Passwordstate

    Public Class RestrictedFeatures

        Public Shared Function QueryRestrictedFeature(ByVal Feature As String) As Boolean
            For Each row As DataRow In Common.QueryDatabase().Tables("RestrictedFeatures").Rows
                If row("Feature").ToString() = Feature Then Return CBool(row("Restricted"))
            Next
            Return False
        End Function

    End Class

End Namespace
