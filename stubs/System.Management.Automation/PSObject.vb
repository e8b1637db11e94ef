' Stand-in for Windows PowerShell's PSObject (System.Management.Automation): wraps what pwsh wrote.
Namespace System.Management.Automation

    Public Class PSObject
        Public ReadOnly Property BaseObject As Object

        Public Sub New(ByVal Value As Object)
            BaseObject = Value
        End Sub
    End Class

End Namespace
