Namespace Passwordstate

    Public Class Common

        ' The product's data: one DataSet file in App_Data, read on each call.
        Friend Shared Function QueryDatabase() As DataSet
            Dim ds As New DataSet()
            ds.ReadXml(HttpContext.Current.Server.MapPath("~/App_Data/Database.xml"))
            Return ds
        End Function

        ' Begins the session for the user that the host signed in.
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            Dim Session As SessionState.HttpSessionState = HttpContext.Current.Session
            If Session("UserID") Is Nothing Then
                Dim row As DataRow = QueryDatabase().Tables("SystemSettings").Rows(0)
                Session("UserID") = HttpContext.Current.Request.ServerVariables("REMOTE_USER")
                Session("OpenTimeout") = row("OpenTimeout").ToString()
                Session("OperationTimeout") = row("OperationTimeout").ToString()
                Session("ODPNETFolder") = row("ODPNETFolder").ToString()
            End If
        End Sub

        Public Shared Function ReturnCSSStyling() As String
            Dim row As DataRow = QueryDatabase().Tables("SystemSettings").Rows(0)
            Return "<style type=""text/css"">" & row("CSSStyling").ToString() & "</style>"
        End Function

        Public Shared Function GetCurrentDateTime() As DateTime
            Return DateTime.Now
        End Function

        Public Shared Function EscapeSingleQuotes(ByVal Value As String) As String
            If Value Is Nothing Then Return ""
            Return Value.Replace("'", "''")
        End Function

    End Class

End Namespace
