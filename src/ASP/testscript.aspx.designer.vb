Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class admin_powershellscripts_discovery_testscript_aspx
    Inherits Global.admin_powershellscripts_discovery_testscript
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object
    Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/admin/powershellscripts/discovery/testscript.aspx"
        If Not __initialized Then
            Dim dependencies(1) As String
            dependencies(0) = "~/admin/powershellscripts/discovery/testscript.aspx"
            dependencies(1) = "~/admin/powershellscripts/discovery/testscript.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 251, 68, True})
        Return ctrl
    End Function

    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
        Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            Return helperType.GetMethod(helperName)
        End If
        Return Nothing
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 359, 81, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf &
            "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf &
            "    <script src=""/App_JScript/ace.js"" type=""text/javascript"" charset=""utf-8""></script>" & vbCrLf &
            "    <script src=""/App_JScript/mode-powershell.js""></script>" & vbCrLf &
            "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 440, 321, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLiteral1() As Literal
        Dim ctrl As New Literal()
        Literal1 = ctrl
        ctrl.ID = "Literal1"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 761, 44, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "    <style type=""text/css"" media=""screen"">" & vbCrLf &
            "        /*Give the splitter bar a flatter look*/" & vbCrLf &
            "        .rspCollapseBarExpand" & vbCrLf &
            "        {        " & vbCrLf &
            "           width:5px!important;      " & vbCrLf &
            "        }       " & vbCrLf &
            "          " & vbCrLf &
            "        .rspCollapseBarCollapse" & vbCrLf &
            "        {        " & vbCrLf &
            "           width:5px!important;      " & vbCrLf &
            "        }    " & vbCrLf &
            vbCrLf &
            "        .rspResizeBar      " & vbCrLf &
            "        {      " & vbCrLf &
            "            background: #f5f6f7 !important;" & vbCrLf &
            "            border-color: #f5f6f7 !important;" & vbCrLf &
            "        }   " & vbCrLf &
            vbCrLf &
            "        #editor { " & vbCrLf &
            "            position: relative;" & vbCrLf &
            "            top: 0;" & vbCrLf &
            "            right: 0;" & vbCrLf &
            "            bottom: 0;" & vbCrLf &
            "            left: 0;" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        #editor {" & vbCrLf &
            "            border: 1px solid #DDD;" & vbCrLf &
            "            border-radius: 4px;" & vbCrLf &
            "            border-bottom-right-radius: 0px;" & vbCrLf &
            "            margin-top: 5px;" & vbCrLf &
            "        }            " & vbCrLf &
            "    </style>" & vbCrLf &
            vbCrLf &
            "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 805, 841, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "    <script>" & vbCrLf &
            vbCrLf &
            "        $(document).ready(function () {" & vbCrLf &
            "            ResizeWindow();" & vbCrLf &
            "        });" & vbCrLf &
            vbCrLf &
            "        //Automatically resize the window based on the different browser types" & vbCrLf &
            "        function ResizeWindow() {" & vbCrLf &
            "            //Get the Rad Window" & vbCrLf &
            "            var oWindow = GetRadWindow();" & vbCrLf &
            "            var BrowserHeight = $(window.top).height();" & vbCrLf &
            "            var x = $('#innerPageContainer').outerHeight();" & vbCrLf &
            "            var requiredHeight = x + 75; //Add extra height for the footer" & vbCrLf &
            vbCrLf &
            "            if (requiredHeight > BrowserHeight) {" & vbCrLf &
            "                //Since the RadWindow is higher than the browser window, we need to allow overflow to occur" & vbCrLf &
            "                changecss('html', 'overflow', 'auto')" & vbCrLf &
            "                changecss('body', 'overflow', 'auto')" & vbCrLf &
            "                changecss('form', 'overflow', 'auto')" & vbCrLf &
            "                $('#innerPageContainer').height(requiredHeight - 40); //Give the innerpage a little more height so we can see the entire page when scrolling occurs" & vbCrLf &
            "                oWindow.set_height(BrowserHeight - 20);" & vbCrLf &
            "            }" & vbCrLf &
            "            else {" & vbCrLf &
            "                oWindow.set_height(requiredHeight);" & vbCrLf &
            "            }" & vbCrLf &
            vbCrLf &
            "            oWindow.center();" & vbCrLf &
            "        }" & vbCrLf &
            "                               " & vbCrLf &
            "        function ProcessRun() {" & vbCrLf &
            "            //Assign the value of the editor to a hidden textarea, so we can retrieve the contents in code-behind" & vbCrLf &
            "            var myeditor = ace.edit(""editor"");" & vbCrLf &
            "            $(""#HiddenScript"").val(myeditor.getSession().getValue());" & vbCrLf &
            "            showLoadingImage();" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        function GetRadWindow() {" & vbCrLf &
            "            var oWindow = null;" & vbCrLf &
            "            if (window.radWindow) oWindow = window.radWindow;" & vbCrLf &
            "            else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow;" & vbCrLf &
            "            return oWindow;" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        function CloseWindow(popupMessage) {" & vbCrLf &
            vbCrLf &
            "            if (popupMessage)" & vbCrLf &
            "                top.displayPopupMessage(popupMessage)" & vbCrLf &
            vbCrLf &
            "            var oWindow = GetRadWindow();" & vbCrLf &
            "            oWindow.close(""Confirmed"");" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        function showLoadingImage() {" & vbCrLf &
            "            $(""#LoadingImage"").show();" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        function hideLoadingImage() {" & vbCrLf &
            "            $(""#LoadingImage"").hide();" & vbCrLf &
            "        }" & vbCrLf &
            vbCrLf &
            "        function DisableEditor() {" & vbCrLf &
            "            var editor = ace.edit(""editor"");               " & vbCrLf &
            "            editor.container.style.pointerEvents=""none""" & vbLf &
            "            editor.container.style.opacity=0.5 // or use svg filter to make it gray" & vbLf &
            "            editor.renderer.setStyle(""disabled"", true)" & vbLf &
            "            editor.blur()" & vbCrLf &
            "        }" & vbCrLf &
            "    </script>" & vbCrLf &
            "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1702, 2564, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock2() As Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
        RadCodeBlock2 = ctrl
        ctrl.ID = "RadCodeBlock2"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control6())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1646, 2643, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlTitle
        Dim ctrl As New HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4295, 15, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Literal
        Dim ctrl As New Literal()
        litHead = ctrl
        ctrl.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4312, 43, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim ctrl As New HtmlHead("head")
        Head1 = ctrl
        ctrl.ID = "Head1"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control3())
        parser.AddParsedSubObject(Me.__BuildControl__control4())
        parser.AddParsedSubObject(Me.__BuildControlLiteral1())
        parser.AddParsedSubObject(Me.__BuildControl__control5())
        parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock2())
        parser.AddParsedSubObject(Me.__BuildControl__control7())
        parser.AddParsedSubObject(Me.__BuildControllitHead())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 319, 4045, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4364, 14, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4410, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        Dim ctrl As New Telerik.Web.UI.RadScriptManager()
        RadScriptManager1 = ctrl
        ctrl.ID = "RadScriptManager1"
        ctrl.AsyncPostBackTimeout = 3600
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4420, 119, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4539, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "SaveButton"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        __ctrl.Add(Me.__BuildControl__control14())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxSetting
        Dim ctrl As New Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "SaveButton"
        Me.__BuildControl__control13(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "RunScriptButton"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "ResultsDiv"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "Results"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        __ctrl.Add(Me.__BuildControl__control17())
        __ctrl.Add(Me.__BuildControl__control18())
        __ctrl.Add(Me.__BuildControl__control19())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Telerik.Web.UI.AjaxSetting
        Dim ctrl As New Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "RunScriptButton"
        Me.__BuildControl__control16(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "ClearResultsButton"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "ResultsDiv"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "Results"
        ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        __ctrl.Add(Me.__BuildControl__control22())
        __ctrl.Add(Me.__BuildControl__control23())
        __ctrl.Add(Me.__BuildControl__control24())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As Telerik.Web.UI.AjaxSetting
        Dim ctrl As New Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "ClearResultsButton"
        Me.__BuildControl__control21(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
        __ctrl.Add(Me.__BuildControl__control12())
        __ctrl.Add(Me.__BuildControl__control15())
        __ctrl.Add(Me.__BuildControl__control20())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
        RadAjaxManager1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        Me.__BuildControl__control11(ctrl.AjaxSettings)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4549, 1526, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "        <div id=""outerPageContainer"" class=""paddingContainer"" style=""padding: 0px; margin: 0px;"">" & vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6075, 113, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: auto;"">" & vbCrLf &
            "                    <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
            vbCrLf &
            "                        <div class=""title"">" & vbCrLf &
            "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6261, 249, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
        Dim ctrl As New System.Web.UI.WebControls.Image()
        Image2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image2"
        ctrl.ImageUrl = "~/images/black-powershell-16.png"
        ctrl.ImageAlign = ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6510, 106, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As LiteralControl
        Dim ctrl As New LiteralControl("&nbsp;Test Script Manually</div>" & vbCrLf &
            "                        <div class=""line"" style=""width: 260px;""></div>" & vbCrLf &
            "                        " & vbCrLf &
            vbCrLf &
            "                            To test the Discovery script, you can make changes to the Script as required, specify appropriate paramaters, and then click the 'Run' button." & vbCrLf &
            vbCrLf &
            "                            <table id=""MyTable"">" & vbCrLf &
            "                                <tr>" & vbCrLf &
            "                                    <td style=""width: 49%; height: 100%; vertical-align: top;"">" & vbCrLf &
            "                                        " & vbCrLf &
            "                                        <fieldset id=""ResetScriptFieldSet"">" & vbCrLf &
            "                                        <legend class=""title"">Discovery Script</legend>" & vbCrLf &
            "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6616, 745, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControleditor() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        editor = ctrl
        ctrl.ID = "editor"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7361, 38, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                        </fieldset>" & vbCrLf &
            "                                    </td>" & vbCrLf &
            vbCrLf &
            "                                    <td style=""width: 20px;"">&nbsp;</td>" & vbCrLf &
            vbCrLf &
            "                                    <td style=""width: 49%; vertical-align: top;"">" & vbCrLf &
            "                                        <fieldset id=""ParametersFieldSet"">" & vbCrLf &
            "                                        <legend class=""title"">Script Parameters</legend>" & vbCrLf &
            "                                           " & vbCrLf &
            "                                            Specify parameters here to pass to the script as appropriate - multiple Hosts can be specified by adding one per line.<br /><br />" & vbCrLf &
            "                                            <table style=""width: 100%; vertical-align: top;"">" & vbCrLf &
            "                                                <tr>" & vbCrLf &
            "                                                    <td style=""vertical-align: top; width: 40%;"">" & vbCrLf &
            "                                                        Hosts<br />" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7399, 1019, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHosts() As TextBox
        Dim ctrl As New TextBox()
        Hosts = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Hosts"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Rows = 5
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8418, 96, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                    </td>" & vbCrLf &
            "                                                    <td style=""vertical-align: top; width: 10px"">&nbsp;</td>" & vbCrLf &
            "                                                    <td style=""vertical-align: top; padding-top: 10px;"">" & vbCrLf &
            "                                                        " & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8514, 391, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Instance Name:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8946, 502, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlInstanceName() As TextBox
        Dim ctrl As New TextBox()
        InstanceName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "InstanceName"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9448, 73, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9521, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlInstanceNameDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        InstanceNameDiv = ctrl
        ctrl.ID = "InstanceNameDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control30())
        parser.AddParsedSubObject(Me.__BuildControlInstanceName())
        parser.AddParsedSubObject(Me.__BuildControl__control31())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8905, 826, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9731, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Port:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9824, 493, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPort() As TextBox
        Dim ctrl As New TextBox()
        Port = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Port"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10317, 65, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10382, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPortDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        PortDiv = ctrl
        ctrl.ID = "PortDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control33())
        parser.AddParsedSubObject(Me.__BuildControlPort())
        parser.AddParsedSubObject(Me.__BuildControl__control34())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9791, 801, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10592, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">SQL Port:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10688, 497, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSQLPort() As TextBox
        Dim ctrl As New TextBox()
        SQLPort = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SQLPort"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11185, 68, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11253, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSQLPortDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        SQLPortDiv = ctrl
        ctrl.ID = "SQLPortDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control36())
        parser.AddParsedSubObject(Me.__BuildControlSQLPort())
        parser.AddParsedSubObject(Me.__BuildControl__control37())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10652, 811, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                                                                " & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11463, 172, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Service Name:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11675, 501, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlServiceName() As TextBox
        Dim ctrl As New TextBox()
        ServiceName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ServiceName"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12176, 72, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12248, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlServiceNameDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        ServiceNameDiv = ctrl
        ctrl.ID = "ServiceNameDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control39())
        parser.AddParsedSubObject(Me.__BuildControlServiceName())
        parser.AddParsedSubObject(Me.__BuildControl__control40())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11635, 823, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12458, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Dependencies:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12559, 427, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Selected = True
        item.Text = "Windows Services"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Selected = True
        item.Text = "IIS Application Pools"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Selected = True
        item.Text = "Scheduled Tasks"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control44())
        __ctrl.Add(Me.__BuildControl__control45())
        __ctrl.Add(Me.__BuildControl__control46())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDiscoverDependencies() As CheckBoxList
        Dim ctrl As New CheckBoxList()
        DiscoverDependencies = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DiscoverDependencies"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        Me.__BuildControl__control43(ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12986, 616, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13602, 274, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDependenciesDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        DependenciesDiv = ctrl
        ctrl.ID = "DependenciesDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control42())
        parser.AddParsedSubObject(Me.__BuildControlDiscoverDependencies())
        parser.AddParsedSubObject(Me.__BuildControl__control47())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12518, 1364, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                        " & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13882, 116, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Operating System:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14042, 505, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOperatingSystems() As Telerik.Web.UI.RadComboBox
        Dim ctrl As New Telerik.Web.UI.RadComboBox()
        OperatingSystems = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "OperatingSystems"
        ctrl.Skin = "Metro"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.AutoPostBack = False
        ctrl.MaxHeight = New Unit(300.0R, UnitType.Pixel)
        ctrl.CausesValidation = False
        ctrl.CheckBoxes = False
        ctrl.DropDownWidth = New Unit(304.0R, UnitType.Pixel)
        ctrl.NoWrap = True
        ctrl.EmptyMessage = "-- Select OS --"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14547, 497, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15044, 274, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOperatingSystemDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        OperatingSystemDiv = ctrl
        ctrl.ID = "OperatingSystemDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control49())
        parser.AddParsedSubObject(Me.__BuildControlOperatingSystems())
        parser.AddParsedSubObject(Me.__BuildControl__control50())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13998, 1326, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15324, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Local Admin Group Name:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15432, 437, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAdminGroupName() As TextBox
        Dim ctrl As New TextBox()
        AdminGroupName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AdminGroupName"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.Text = "Administrators"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15869, 89, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As LiteralControl
        Dim ctrl As New LiteralControl("                                                                        " & vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15958, 346, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLocalAdminGroupNameDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        LocalAdminGroupNameDiv = ctrl
        ctrl.ID = "LocalAdminGroupNameDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control52())
        parser.AddParsedSubObject(Me.__BuildControlAdminGroupName())
        parser.AddParsedSubObject(Me.__BuildControl__control53())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15384, 926, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16310, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Accounts To Discover:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16417, 435, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAccountsToDiscover() As TextBox
        Dim ctrl As New TextBox()
        AccountsToDiscover = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AccountsToDiscover"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16852, 79, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                        <br />" & vbCrLf &
            "                                                                        (leave blank for all accounts, or separate values using commas)" & vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16931, 491, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAccountsToDiscoverDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        AccountsToDiscoverDiv = ctrl
        ctrl.ID = "AccountsToDiscoverDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control55())
        parser.AddParsedSubObject(Me.__BuildControlAccountsToDiscover())
        parser.AddParsedSubObject(Me.__BuildControl__control56())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16370, 1058, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17428, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Accounts To Exclude:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17534, 434, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAccountsToExclude() As TextBox
        Dim ctrl As New TextBox()
        AccountsToExclude = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AccountsToExclude"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17968, 78, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                        <br />" & vbCrLf &
            "                                                                        (separate values using commas)" & vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18046, 458, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlAccountsToExcludeDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        AccountsToExcludeDiv = ctrl
        ctrl.ID = "AccountsToExcludeDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control58())
        parser.AddParsedSubObject(Me.__BuildControlAccountsToExclude())
        parser.AddParsedSubObject(Me.__BuildControl__control59())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17488, 1022, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18510, 61, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Privileged Account UserName:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18625, 442, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivilegedAccountUserName() As TextBox
        Dim ctrl As New TextBox()
        PrivilegedAccountUserName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PrivilegedAccountUserName"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19067, 86, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19153, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivilegedAccountUserNameDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        PrivilegedAccountUserNameDiv = ctrl
        ctrl.ID = "PrivilegedAccountUserNameDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control61())
        parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountUserName())
        parser.AddParsedSubObject(Me.__BuildControl__control62())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18571, 792, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control63() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19363, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Privileged Account Password:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19477, 442, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivilegedAccountPassword() As TextBox
        Dim ctrl As New TextBox()
        PrivilegedAccountPassword = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PrivilegedAccountPassword"
        ctrl.TextMode = TextBoxMode.Password
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19919, 106, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20025, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivilegedAccountPasswordDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        PrivilegedAccountPasswordDiv = ctrl
        ctrl.ID = "PrivilegedAccountPasswordDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control64())
        parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountPassword())
        parser.AddParsedSubObject(Me.__BuildControl__control65())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19423, 812, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control66() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20235, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control67() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Cisco Enable Password:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20338, 436, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlEnablePassword() As TextBox
        Dim ctrl As New TextBox()
        EnablePassword = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "EnablePassword"
        ctrl.TextMode = TextBoxMode.Password
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20774, 95, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control68() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20869, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlEnablePasswordDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        EnablePasswordDiv = ctrl
        ctrl.ID = "EnablePasswordDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control67())
        parser.AddParsedSubObject(Me.__BuildControlEnablePassword())
        parser.AddParsedSubObject(Me.__BuildControl__control68())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20295, 784, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control69() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21079, 61, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control70() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Key Type:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21176, 497, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As ListItem
        Dim item As New ListItem()
        item.Value = "OpenSSH"
        item.Selected = True
        item.Text = "OpenSSH"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control73() As ListItem
        Dim item As New ListItem()
        item.Value = "Putty"
        item.Text = "Putty"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control71(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control72())
        __ctrl.Add(Me.__BuildControl__control73())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlKeyType() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        KeyType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "KeyType"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ctrl.AutoPostBack = False
        Me.__BuildControl__control71(ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21673, 467, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control74() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22140, 274, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlKeyTypeDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        KeyTypeDiv = ctrl
        ctrl.ID = "KeyTypeDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control70())
        parser.AddParsedSubObject(Me.__BuildControlKeyType())
        parser.AddParsedSubObject(Me.__BuildControl__control74())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21140, 1280, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control75() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22420, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control76() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">PassPhrase:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22536, 499, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPassPhrase() As TextBox
        Dim ctrl As New TextBox()
        PassPhrase = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PassPhrase"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.TextMode = TextBoxMode.Password
        ctrl.AutoCompleteType = AutoCompleteType.Disabled
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23035, 138, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control77() As LiteralControl
        Dim ctrl As New LiteralControl("</td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23173, 204, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivilegedAccountPassPhraseDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        PrivilegedAccountPassPhraseDiv = ctrl
        ctrl.ID = "PrivilegedAccountPassPhraseDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control76())
        parser.AddParsedSubObject(Me.__BuildControlPassPhrase())
        parser.AddParsedSubObject(Me.__BuildControl__control77())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22480, 903, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23383, 60, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                            <table style=""width: 100%;"">" & vbCrLf &
            "                                                                <tr>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 180px; display: block;"">Private Key:</td>" & vbCrLf &
            "                                                                    <td style=""vertical-align: top; width: 100%;"">" & vbCrLf &
            "                                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23496, 500, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivateKey() As TextBox
        Dim ctrl As New TextBox()
        PrivateKey = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PrivateKey"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Rows = 10
        ctrl.AutoCompleteType = AutoCompleteType.Disabled
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23996, 149, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                                    </td>" & vbCrLf &
            "                                                                </tr>" & vbCrLf &
            "                                                            </table>" & vbCrLf &
            "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24145, 274, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPrivilegedAccountPrivKeyDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        PrivilegedAccountPrivKeyDiv = ctrl
        ctrl.ID = "PrivilegedAccountPrivKeyDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control79())
        parser.AddParsedSubObject(Me.__BuildControlPrivateKey())
        parser.AddParsedSubObject(Me.__BuildControl__control80())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 23443, 982, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "                                                    </td>" & vbCrLf &
            "                                                </tr>" & vbCrLf &
            "                                            </table>" & vbCrLf &
            "                                            " & vbCrLf &
            "                                        </fieldset>" & vbCrLf &
            vbCrLf &
            "                                        <fieldset id=""OutputFieldSet"" style=""min-height: 300px;"">" & vbCrLf &
            "                                        <legend class=""title"">Script Output</legend>" & vbCrLf &
            "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24425, 500, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24960, 46, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                 ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25064, 51, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlResults() As TextBox
        Dim ctrl As New TextBox()
        Results = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Results"
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.Height = New Unit(100.0R, UnitType.Percentage)
        ctrl.TextMode = TextBoxMode.MultiLine
        ctrl.Text = "Waiting for script to be run..."
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-family: 'Courier New';")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25115, 178, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control84() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25293, 46, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlResultsDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        ResultsDiv = ctrl
        ctrl.ID = "ResultsDiv"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 100%;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control83())
        parser.AddParsedSubObject(Me.__BuildControlResults())
        parser.AddParsedSubObject(Me.__BuildControl__control84())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25006, 339, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control85() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25345, 46, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOutputDiv() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        OutputDiv = ctrl
        ctrl.ID = "OutputDiv"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control82())
        parser.AddParsedSubObject(Me.__BuildControlResultsDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control85())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 24925, 472, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As LiteralControl
        Dim ctrl As New LiteralControl("                                           " & vbCrLf &
            "                                        </fieldset>" & vbCrLf &
            "                                    </td>" & vbCrLf &
            "                                </tr>" & vbCrLf &
            "                            </table>" & vbCrLf &
            "                    </div>" & vbCrLf &
            "                </div>" & vbCrLf &
            vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25397, 284, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
        MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        ctrl.CssClass = "mainPanel"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control26())
        parser.AddParsedSubObject(Me.__BuildControlImage2())
        parser.AddParsedSubObject(Me.__BuildControl__control27())
        parser.AddParsedSubObject(Me.__BuildControleditor())
        parser.AddParsedSubObject(Me.__BuildControl__control28())
        parser.AddParsedSubObject(Me.__BuildControlHosts())
        parser.AddParsedSubObject(Me.__BuildControl__control29())
        parser.AddParsedSubObject(Me.__BuildControlInstanceNameDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control32())
        parser.AddParsedSubObject(Me.__BuildControlPortDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control35())
        parser.AddParsedSubObject(Me.__BuildControlSQLPortDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control38())
        parser.AddParsedSubObject(Me.__BuildControlServiceNameDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control41())
        parser.AddParsedSubObject(Me.__BuildControlDependenciesDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control48())
        parser.AddParsedSubObject(Me.__BuildControlOperatingSystemDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control51())
        parser.AddParsedSubObject(Me.__BuildControlLocalAdminGroupNameDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control54())
        parser.AddParsedSubObject(Me.__BuildControlAccountsToDiscoverDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control57())
        parser.AddParsedSubObject(Me.__BuildControlAccountsToExcludeDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control60())
        parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountUserNameDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control63())
        parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountPasswordDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control66())
        parser.AddParsedSubObject(Me.__BuildControlEnablePasswordDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control69())
        parser.AddParsedSubObject(Me.__BuildControlKeyTypeDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control75())
        parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountPassPhraseDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control78())
        parser.AddParsedSubObject(Me.__BuildControlPrivilegedAccountPrivKeyDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control81())
        parser.AddParsedSubObject(Me.__BuildControlOutputDiv())
        parser.AddParsedSubObject(Me.__BuildControl__control86())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6188, 19516, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "        </div>" & vbCrLf &
            "        " & vbCrLf &
            "        <div class=""popupFooter"">" & vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25704, 75, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPermissionLabel() As Label
        Dim ctrl As New Label()
        PermissionLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PermissionLabel"
        ctrl.Text = ""
        ctrl.Visible = False
        ctrl.ForeColor = System.Drawing.Color.FromArgb(204, 0, 51)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25779, 103, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As LiteralControl
        Dim ctrl As New LiteralControl("&nbsp;&nbsp;" & vbCrLf &
            "            <img id=""LoadingImage"" src=""/images/loading2.gif"" style=""margin-bottom: -3px; padding-right: 3px; display: none;"" />" & vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 25882, 156, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRunScriptButton() As LinkButton
        Dim ctrl As New LinkButton()
        RunScriptButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RunScriptButton"
        ctrl.CssClass = "stLink2"
        ctrl.Text = "Run Script"
        ctrl.OnClientClick = "ProcessRun();"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26038, 136, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control89() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26174, 14, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlClearResultsButton() As LinkButton
        Dim ctrl As New LinkButton()
        ClearResultsButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ClearResultsButton"
        ctrl.CssClass = "stLink2"
        ctrl.Text = "Clear Results"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26188, 112, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26300, 14, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCancelButton() As LinkButton
        Dim ctrl As New LinkButton()
        CancelButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CancelButton"
        ctrl.CssClass = "stLink2"
        ctrl.Text = "Close"
        ctrl.OnClientClick = "CloseWindow();"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 25px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26314, 157, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26471, 28, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control92() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "            <script>" & vbCrLf &
            "                var editor = ace.edit(""editor"");" & vbCrLf &
            "                editor.setShowPrintMargin(false);" & vbCrLf &
            "                editor.getSession().setMode(""ace/mode/powershell""); //PowerShell Script" & vbCrLf &
            vbCrLf &
            "                var WindowHeight = parseInt(top.self.innerHeight * .9);" & vbCrLf &
            "                var WindowWidth = parseInt(top.self.innerWidth * .9);" & vbCrLf &
            vbCrLf &
            "                $(""#editor"").height(parseInt(WindowHeight - 180));" & vbCrLf &
            "                $(""#editor"").width(parseInt((WindowWidth - 50) / 2));" & vbCrLf &
            vbCrLf &
            "                var MaxHeight = $(""#ResetScriptFieldSet"").height();" & vbCrLf &
            "                var ParametersFieldSetHeight = $(""#ParametersFieldSet"").height();" & vbCrLf &
            "                $(""#OutputFieldSet"").height(MaxHeight - ParametersFieldSetHeight - 14);" & vbCrLf &
            "                $(""#OutputDiv"").height(MaxHeight - ParametersFieldSetHeight - 65);" & vbCrLf &
            vbCrLf &
            "                editor.gotoLine(1);" & vbCrLf &
            "            </script>" & vbCrLf &
            "         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26555, 899, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
        RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control92())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 26499, 978, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27477, 14, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHiddenScript() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        HiddenScript = ctrl
        ctrl.ID = "HiddenScript"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27491, 77, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27568, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptName() As TextBox
        Dim ctrl As New TextBox()
        ScriptName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ScriptName"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27578, 81, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27659, 6, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control9())
        parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
        parser.AddParsedSubObject(Me.__BuildControl__control10())
        parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
        parser.AddParsedSubObject(Me.__BuildControl__control25())
        parser.AddParsedSubObject(Me.__BuildControlMainPanel())
        parser.AddParsedSubObject(Me.__BuildControl__control87())
        parser.AddParsedSubObject(Me.__BuildControlPermissionLabel())
        parser.AddParsedSubObject(Me.__BuildControl__control88())
        parser.AddParsedSubObject(Me.__BuildControlRunScriptButton())
        parser.AddParsedSubObject(Me.__BuildControl__control89())
        parser.AddParsedSubObject(Me.__BuildControlClearResultsButton())
        parser.AddParsedSubObject(Me.__BuildControl__control90())
        parser.AddParsedSubObject(Me.__BuildControlCancelButton())
        parser.AddParsedSubObject(Me.__BuildControl__control91())
        parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock1())
        parser.AddParsedSubObject(Me.__BuildControl__control93())
        parser.AddParsedSubObject(Me.__BuildControlHiddenScript())
        parser.AddParsedSubObject(Me.__BuildControl__control94())
        parser.AddParsedSubObject(Me.__BuildControlScriptName())
        parser.AddParsedSubObject(Me.__BuildControl__control95())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4378, 23294, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 27672, 20, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As admin_powershellscripts_discovery_testscript_aspx)
        __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
        Me.InitializeCulture()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.__BuildControl__control2())
        parser.AddParsedSubObject(Me.__BuildControlHead1())
        parser.AddParsedSubObject(Me.__BuildControl__control8())
        parser.AddParsedSubObject(Me.__BuildControlform1())
        parser.AddParsedSubObject(Me.__BuildControl__control96())
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1872229688
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
