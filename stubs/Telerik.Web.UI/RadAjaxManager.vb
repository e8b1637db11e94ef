' Stand-in for Telerik's RadAjaxManager: each AjaxSetting's control posts back asynchronously
' and its updated controls are refreshed, through ASP.NET AJAX UpdatePanels.
Namespace Telerik.Web.UI

    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        Protected Overrides Sub OnInit(ByVal e As EventArgs)
            MyBase.OnInit(e)
            AddHandler Page.InitComplete, AddressOf ApplyAjaxSettings
        End Sub

        ' Before view state loads: each updated control goes into an UpdatePanel of its own, in its place.
        Private Sub ApplyAjaxSettings(ByVal sender As Object, ByVal e As EventArgs)
            For Each Setting As AjaxSetting In AjaxSettings
                Dim Initiator As Control = Page.FindControl(Setting.AjaxControlID)
                If Initiator Is Nothing Then Continue For
                ScriptManager.GetCurrent(Page).RegisterAsyncPostBackControl(Initiator)

                For Each Updated As AjaxUpdatedControl In Setting.UpdatedControls
                    Dim Target As Control = Page.FindControl(Updated.ControlID)
                    If Target Is Nothing OrElse InUpdatePanel(Target) Then Continue For
                    Dim Parent As Control = Target.Parent
                    Dim Index As Integer = Parent.Controls.IndexOf(Target)
                    Dim Panel As New UpdatePanel()
                    Panel.ID = Target.ID & "Panel"
                    Panel.RenderMode = Updated.UpdatePanelRenderMode
                    Parent.Controls.Remove(Target)
                    Parent.Controls.AddAt(Index, Panel)
                    Panel.ContentTemplateContainer.Controls.Add(Target)
                Next
            Next
        End Sub

        Private Shared Function InUpdatePanel(ByVal Target As Control) As Boolean
            Dim Parent As Control = Target.Parent
            While Parent IsNot Nothing
                If TypeOf Parent Is UpdatePanel Then Return True
                Parent = Parent.Parent
            End While
            Return False
        End Function

        ' The manager itself shows nothing.
        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class AjaxSettingsCollection
        Inherits Collection(Of AjaxSetting)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits Collection(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

End Namespace
