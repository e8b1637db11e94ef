' Stand-in for Telerik UI for ASP.NET AJAX: the controls of Telerik.Web.UI that the page uses,
' built on ASP.NET's own ScriptManager, Panel and DropDownList.
Namespace Telerik.Web.UI

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadAjaxPanel
        Inherits Panel

        ' Mono's HtmlTextWriter indents what a panel holds, and a text area would take that indent
        ' into its text (Hosts would start with a tab): the content is written unindented.
        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim Indent As Integer = writer.Indent
            writer.Indent = 0
            MyBase.RenderContents(writer)
            writer.Indent = Indent
        End Sub
    End Class

    Public Class RadComboBoxItem
        Public Property Text As String
        Public Property Value As String

        Public Shared Widening Operator CType(ByVal Item As RadComboBoxItem) As ListItem
            Return New ListItem(Item.Text, Item.Value)
        End Operator
    End Class

    Public Class RadComboBox
        Inherits DropDownList

        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property CheckBoxes As Boolean
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property EmptyMessage As String

        ' The empty message is the first item, with the value "", until an item is chosen.
        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            If EmptyMessage <> "" AndAlso Items.FindByValue("") Is Nothing Then
                Items.Insert(0, New ListItem(EmptyMessage, ""))
            End If
            MyBase.OnPreRender(e)
        End Sub
    End Class

End Namespace
