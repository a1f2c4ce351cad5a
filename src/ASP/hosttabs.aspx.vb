' Builds the control tree for the host tabs page and sets up how it renders. The constructor loads
' a shared string resource and a file dependency list once per application domain.
' FrameworkInitialize then calls __BuildControlTree, which calls one builder per markup node and
' adds each result to its parent in document order. The resulting page has a head with
' stylesheets, scripts, a title, inline CSS and a code block that writes client script. The form
' holds the script and AJAX managers, a panel containing a one-tab strip linked to a multipage
' whose only view hosts an iframe, a hidden text box and three helper iframes. Most builders also
' report their control to optional tracing helpers found by reflection, and those calls do nothing
' when the helpers are absent.
Imports System.Reflection
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class hosts_hosttabs_aspx
    Inherits Global.hosts_hosttabs

    ''' <summary>
    ''' Set by the first constructor call. Because it is Shared, later page instances in the same
    ''' application domain reuse the string resource and dependency list instead of reading them
    ''' again.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the page's string resource. FrameworkInitialize hands it to SetStringResourcePointer
    ''' so that WriteUTF8ResourceString in __RenderRadCodeBlock1 can write slices of it.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped list of the markup and code-behind paths, added to the response's file dependencies
    ''' on every request in FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object
    ''' <summary>
    ''' Resolved once, when the type's shared fields are initialized. It stays Nothing when the
    ''' helper type or method cannot be found, which turns __PageInspector_SetTraceData into a
    ''' no-op.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
    ''' <summary>
    ''' Same lookup as above, for the call that opens a traced render section. Nothing disables
    ''' __PageInspector_BeginRenderTracing.
    ''' </summary>
    Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
    ''' <summary>
    ''' Closes a traced render section. Each Begin call in __RenderRadCodeBlock1 is followed by one
    ''' End call using the same writer.
    ''' </summary>
    Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/hosts/hosttabs.aspx"
        ' Only the first instance takes this branch, so ReadStringResource and
        ' GetWrappedFileDependencies run once and their results are shared by all later instances.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' New String(1) gives the array an upper bound of 1, so it has two slots: the markup
            ' file and its code-behind.
            Dim dependencies As String() = New String(1) {}
            dependencies(0) = "~/hosts/hosttabs.aspx"
            dependencies(1) = "~/hosts/hosttabs.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        ' This runs on every construction, outside the one-time block, so each request gets this
        ' script timeout. HttpServerUtility measures ScriptTimeout in seconds.
        Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False means handlers such as Page_Load are not bound to page events by their
    ''' names. Any handler has to be attached explicitly, for example with Handles.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        ' First child of the page, so the doctype and the opening html tag render before the head.
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        ' Tracing only: the array is passed to the helper as is, and the page never reads these
        ' values back.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 197, 68, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Type.GetType is called with throwOnError False, so an assembly that cannot be loaded yields
    ''' Nothing instead of an exception. A missing type or a missing method therefore both end with
    ''' Nothing.
    ''' </summary>
    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
        Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            ' GetMethod returns Nothing when the type has no public method with this name. The
            ' three wrappers below check for that before invoking.
            Return helperType.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            ' Invoked with Nothing as the target because the helper method is static.
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
        If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
            __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
        If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
            __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim ctrl As New HtmlLink()
        ' HtmlLink resolves the ~ prefix against the application root, so the link keeps working
        ' under any virtual directory.
        ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        ' HtmlLink has no typed rel or type property, so both values are set through
        ' IAttributeAccessor and rendered verbatim.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 299, 81, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "~/App_Themes/Menu.Metro.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 382, 76, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        ' These script paths start with / and are plain text, so unlike the stylesheet links they
        ' are not resolved against the application root. The browser loads them in the order
        ' listed, with jQuery first.
        Dim ctrl As New LiteralControl(vbCrLf &
            "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf &
            "<script type=""text/javascript"" src=""/App_JScript/cs_library-8806.min.js""></script>" & vbCrLf &
            "<script type=""text/javascript"" src=""/App_JScript/clipboard.min.js""></script>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 458, 245, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlTitle
        ' Empty title element. A server-side head with a title is what Page.Title writes into when
        ' it is set.
        Dim ctrl As New HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 703, 15, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Literal
        Dim ctrl As New Literal()
        ' Stored in the litHead field so page code can fill it. A Literal with no Text renders
        ' nothing.
        litHead = ctrl
        ctrl.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 720, 43, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf &
            "<style type=""text/css"">" & vbCrLf &
            "  " & vbCrLf &
            "    /*.RadTabStrip_MetroTouch .rtsLevel1 .rtsSelected .rtsLink { border-color: #45717a !important; color: #fff; background-color: #45717a !important; padding-right: 5px !important; padding-top: 10px !important; }" & vbCrLf &
            "    .rtsLink { height: 15px !important; }" & vbCrLf &
            "    .RadTabStrip_MetroTouch .rtsLevel1 { border-color: #45717a !important; }           " & vbCrLf &
            "    #message{ text-align: center; margin:0px; margin-top: 165px; }*/  " & vbCrLf &
            "      " & vbCrLf &
            "    /* ------------------------------------------------------------------------------------------------------------------------------ */" & vbCrLf &
            "    /* Apply css styling for the RadStrip Navigation Tabs */" & vbCrLf &
            "    /* ------------------------------------------------------------------------------------------------------------------------------ */" & vbCrLf &
            "" & vbCrLf &
            "    /* Pad the most left tab from the Hamburger Icon*/" & vbCrLf &
            "    .RadTabStrip .rtsLevel1 {" & vbCrLf &
            "        padding-left: 3px !important;" & vbCrLf &
            "    }" & vbCrLf &
            "" & vbCrLf &
            "    /* apply a margin for the tabs from the top of the Radstrip*/" & vbCrLf &
            "    .RadTabStripTop_Bootstrap {" & vbCrLf &
            "        margin-top: 4px !important;" & vbCrLf &
            "    }" & vbCrLf &
            "                " & vbCrLf &
            "    /* Set the font color for all tabs to this light gray. the rtsLink class below will change the color of the selected tab */ " & vbCrLf &
            "    .RadTabStrip_Bootstrap .rtsSelected .rtsTxt {" & vbCrLf &
            "        color: #ffffff !important;" & vbCrLf &
            "    }" & vbCrLf &
            "              " & vbCrLf &
            "" & vbCrLf &
            "    /* Ensure the non-selected tabs do not change on hover*/" & vbCrLf &
            "    .RadTabStrip_Bootstrap .rtsLink:hover {" & vbCrLf &
            "        color: #35373d !important;" & vbCrLf &
            "    }" & vbCrLf &
            "" & vbCrLf &
            "    /* Give the selected tab the correct border color */" & vbCrLf &
            "    .RadTabStripTop_Bootstrap .rtsSelected {" & vbCrLf &
            "        border-color: #7e828f !important;" & vbCrLf &
            "        color: #35373d !important;        " & vbCrLf &
            "    }" & vbCrLf &
            "              " & vbCrLf &
            "    /* And format the tab contents as appropriate*/" & vbCrLf &
            "    .RadTabStrip_Bootstrap .rtsLink {                               " & vbCrLf &
            "        font-family: ""Segoe UI"",Tahoma,arial,sans-serif !important;" & vbCrLf &
            "        font-size: 13px !important;" & vbCrLf &
            "        padding: 7px 7px 5px 7px !important;                " & vbCrLf &
            "        height: 22px !important;" & vbCrLf &
            "        color: #b3b6bd !important;" & vbCrLf &
            "        border-color: #dedede !important;" & vbCrLf &
            "        border-bottom-width: 0px !important;" & vbCrLf &
            "    } " & vbCrLf &
            "" & vbCrLf &
            "    .RadTabStrip .rtsLevel1 {" & vbCrLf &
            "        border-bottom-color: #dedede !important;" & vbCrLf &
            "        border-bottom-width: 1px !important;" & vbCrLf &
            "        border-bottom-style: solid !important;" & vbCrLf &
            "}" & vbCrLf &
            "</style>" & vbCrLf &
            vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 763, 2352, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
        ' The block has no parsed children. Its whole output comes from __RenderRadCodeBlock1.
        RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        ' SetRenderMethodDelegate makes the control call __RenderRadCodeBlock1 when it renders.
        ' The ClientID values are therefore read after the whole tree exists and naming container
        ' prefixes are final.
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3115, 3603, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes one client script by interleaving static text with the client IDs of RadMultiPage1
    ''' and RadTabStrip1. Each Begin/End tracing pair wraps exactly one write, so removing a write
    ''' means removing its pair as well.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/hosts/hosttabs.aspx", 3171, 1388, True})
        ' Writes the resource slice starting at offset 0 with size 1388. The second resource write
        ' starts at offset 1388, so the two calls cover adjacent parts of the resource and their
        ' bounds must stay in step with it.
        Me.WriteUTF8ResourceString(__w, 0, 1388, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/hosts/hosttabs.aspx", 4559, 28, False})
        ' The text written next begins with a quote, a closing parenthesis and a semicolon, so
        ' this client ID is emitted inside a quoted script argument.
        __w.Write(RadMultiPage1.ClientID)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/hosts/hosttabs.aspx", 4587, 188, True})
        ' The script sets the multipage element's height to height minus 46, in pixels; for
        ' example, a height of 800 gives 754px. It then begins OnClientLoad, the function
        ' RadTabStrip1 names as its OnClientLoad handler, which assigns tabStrip1 through $find.
        __w.Write(""");" & vbCrLf &
            "        var totalHeight = height - 46;" & vbCrLf &
            "        multiPage.get_element().style.height = totalHeight + ""px"";" & vbCrLf &
            "    }" & vbCrLf &
            "        " & vbCrLf &
            "    function OnClientLoad() {" & vbCrLf &
            "        tabStrip1 = $find('")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/hosts/hosttabs.aspx", 4775, 28, False})
        ' Completes the $find(' call begun in the preceding text, so tabStrip1 refers to the
        ' client object of this exact tab strip.
        __w.Write(RadTabStrip1.ClientID)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/hosts/hosttabs.aspx", 4803, 1892, True})
        ' Second resource slice: offset 1388, size 1892, so it ends at offset 3280 of the
        ' resource.
        Me.WriteUTF8ResourceString(__w, 1388, 1892, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        ' Created with tag name head. Its children are added in the order they render.
        Dim ctrl As New HtmlHead("head")
        Head1 = ctrl
        ctrl.ID = "Head1"
        Dim link1 As HtmlLink = __BuildControl__control3()
        Dim link2 As HtmlLink
        Dim scripts As LiteralControl
        Dim title As HtmlTitle
        Dim headLiteral As Literal
        Dim styles As LiteralControl
        Dim codeBlock As Telerik.Web.UI.RadCodeBlock
        ' Each child is built and then added before the next is built, so its position in Controls
        ' matches its place in the markup. Moving an Add moves that child's output.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(link1)
        link2 = __BuildControl__control4()
        parser.AddParsedSubObject(link2)
        scripts = __BuildControl__control5()
        parser.AddParsedSubObject(scripts)
        title = __BuildControl__control6()
        parser.AddParsedSubObject(title)
        headLiteral = __BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        styles = __BuildControl__control7()
        parser.AddParsedSubObject(styles)
        codeBlock = __BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(codeBlock)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 265, 6462, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6727, 14, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6773, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        ' Stored in the RadScriptManager1 field. The form adds it before the AJAX manager and the
        ' AJAX panel.
        Dim ctrl As New Telerik.Web.UI.RadScriptManager()
        RadScriptManager1 = ctrl
        ctrl.ID = "RadScriptManager1"
        ' AsyncPostBackTimeout is measured in seconds, so an asynchronous postback may run up to
        ' 3600 seconds, one hour, before the client stops waiting.
        ctrl.AsyncPostBackTimeout = 3600
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6783, 119, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6902, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ' The target is named by ID string and resolved later by the AJAX manager, so this must
        ' match the ID given in __BuildControlRadTabStrip1.
        ctrl.ControlID = "RadTabStrip1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "RadMultiPage1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Both the tab strip itself and the multipage are refreshed when the tab strip starts an
        ' AJAX request.
        Dim tabStripUpdate As Telerik.Web.UI.AjaxUpdatedControl = __BuildControl__control14()
        __ctrl.Add(tabStripUpdate)
        Dim multiPageUpdate As Telerik.Web.UI.AjaxUpdatedControl = __BuildControl__control15()
        __ctrl.Add(multiPageUpdate)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxSetting
        Dim setting As New Telerik.Web.UI.AjaxSetting()
        ' Marks the tab strip as the control that starts requests under this setting.
        setting.AjaxControlID = "RadTabStrip1"
        __BuildControl__control13(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
        Dim setting As Telerik.Web.UI.AjaxSetting = __BuildControl__control12()
        __ctrl.Add(setting)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
        RadAjaxManager1 = ctrl
        ' ApplyStyleSheetSkin runs before the other assignments, so values set afterwards take
        ' precedence over any theme skin.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' Fills AjaxSettings with the single setting built by __BuildControl__control12.
        __BuildControl__control11(ctrl.AjaxSettings)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6912, 508, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7420, 6, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7532, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As LiteralControl
        ' Opens innerPageContainer and paddingContainer. Their closing tags are written by
        ' __BuildControl__control25 after the multipage, so these two literals must stay paired.
        Dim ctrl As New LiteralControl(vbCrLf &
            "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible; background-color: #ffffff;"">" & vbCrLf &
            "            <div id=""paddingContainer"" style=""padding-top: 7px;"">" & vbCrLf &
            vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7642, 203, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As Telerik.Web.UI.RadTab
        Dim tab As New Telerik.Web.UI.RadTab()
        tab.ApplyStyleSheetSkin(Me)
        ' The only tab. With SelectedIndex 0 on both the strip and the multipage, it shows
        ' RadPageView0, the only page view.
        tab.Text = "Host Dashboard"
        Me.__PageInspector_SetTraceData(New Object() {tab, Nothing, 8142, 55, False})
        Return tab
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As Telerik.Web.UI.RadTabCollection)
        Dim tab As Telerik.Web.UI.RadTab = __BuildControl__control20()
        __ctrl.Add(tab)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
        Dim ctrl As New Telerik.Web.UI.RadTabStrip()
        RadTabStrip1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadTabStrip1"
        ' Percentage width lets the strip follow the width of MainPanel.
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.RenderMode = Telerik.Web.UI.RenderMode.Lightweight
        ctrl.ScrollChildren = True
        ctrl.SelectedIndex = 0
        ' MultiPageID links the strip to RadMultiPage1 by ID, so selecting a tab on the client
        ' shows the page view at the same index.
        ctrl.MultiPageID = "RadMultiPage1"
        ctrl.Skin = "Bootstrap"
        ctrl.CausesValidation = False
        ' Names a client function defined in the script written by __RenderRadCodeBlock1. Renaming
        ' one requires renaming the other.
        ctrl.OnClientLoad = "OnClientLoad"
        ' With AutoPostBack False and CausesValidation False, selecting a tab is handled on the
        ' client without a postback and without running validators.
        ctrl.AutoPostBack = False
        __BuildControl__control19(ctrl.Tabs)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7845, 413, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                      " & vbCrLf & "              ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8258, 40, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8385, 20, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As LiteralControl
        ' remotesession_frame0 starts with no src. It fills its wrapper, which takes its size from
        ' the multipage element that the client script resizes.
        Dim ctrl As New LiteralControl(vbCrLf &
            "                    <div style=""width: 100%; height: 100%;"">" & vbCrLf &
            "                        <iframe id=""remotesession_frame0"" name=""remotesession_frame0"" style=""width: 100%; height: 100%; border: none; BACKGROUND-COLOR:transparent""></iframe>" & vbCrLf &
            "                        </div>" & vbCrLf &
            "                 ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8459, 288, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadPageView0() As Telerik.Web.UI.RadPageView
        Dim ctrl As New Telerik.Web.UI.RadPageView()
        ' Stored in the RadPageView0 field. Its only child is the iframe literal.
        RadPageView0 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadPageView0"
        Dim content As LiteralControl = __BuildControl__control23()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(content)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8405, 364, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                  " & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8769, 50, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
        Dim ctrl As New Telerik.Web.UI.RadMultiPage()
        RadMultiPage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadMultiPage1"
        ' Starts on the first view, matching RadTabStrip1.SelectedIndex.
        ctrl.SelectedIndex = 0
        Dim leading As LiteralControl
        Dim pageView As Telerik.Web.UI.RadPageView
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor
        ' Only the width is set on the server. The height comes from the client script in
        ' __RenderRadCodeBlock1.
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        leading = __BuildControl__control22()
        parser = ctrl
        parser.AddParsedSubObject(leading)
        pageView = __BuildControlRadPageView0()
        parser.AddParsedSubObject(pageView)
        trailing = __BuildControl__control24()
        parser.AddParsedSubObject(trailing)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8298, 544, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As LiteralControl
        ' Closes the two div elements opened by __BuildControl__control18.
        Dim ctrl As New LiteralControl("        " & vbCrLf & "        </div>       " & vbCrLf & "            </div>" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8842, 61, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
        ' Stored in the MainPanel field. The panel wraps both controls named in the AJAX setting.
        MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        Dim opening As LiteralControl
        Dim tabStrip As Telerik.Web.UI.RadTabStrip
        Dim between As LiteralControl
        Dim multiPage As Telerik.Web.UI.RadMultiPage
        Dim closing As LiteralControl
        Dim parser As IParserAccessor
        ' With 100% width and height, the panel fills outerPageContainer, which is itself 100%
        ' wide and 100% high.
        ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        ctrl.Height = New Unit(100.0R, UnitType.Percentage)
        ctrl.CssClass = "mainPanel"
        opening = __BuildControl__control18()
        parser = ctrl
        parser.AddParsedSubObject(opening)
        tabStrip = __BuildControlRadTabStrip1()
        parser.AddParsedSubObject(tabStrip)
        between = __BuildControl__control21()
        parser.AddParsedSubObject(between)
        multiPage = __BuildControlRadMultiPage1()
        parser.AddParsedSubObject(multiPage)
        closing = __BuildControl__control25()
        parser.AddParsedSubObject(closing)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7542, 1384, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                " & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8926, 24, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlouterPageContainer() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        outerPageContainer = ctrl
        ctrl.ID = "outerPageContainer"
        ' Set as raw attributes, so both class and style are rendered exactly as given here.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "outerPageContainer")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%;")
        Dim leading As LiteralControl = __BuildControl__control17()
        Dim panel As Telerik.Web.UI.RadAjaxPanel
        Dim trailing As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(leading)
        panel = __BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        trailing = __BuildControl__control26()
        parser.AddParsedSubObject(trailing)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7426, 1530, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As LiteralControl
        ' Rendered to the browser as an HTML comment inside the form.
        Dim ctrl As New LiteralControl(vbCrLf & "    " & vbCrLf & "        <!--Used to allow different users names connecting to the same host -->" & vbCrLf & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8956, 99, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlNotificationID() As TextBox
        Dim ctrl As New TextBox()
        NotificationID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "NotificationID"
        ' Hidden with an inline display: none rather than Visible False, so the text box is still
        ' rendered and its value is posted back with the form.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9055, 85, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As LiteralControl
        ' closetab_frame has no src and zero size. The other two iframes load processkey.aspx and
        ' processwrslmanuallaunch.aspx relative to this page's folder and have zero height, so
        ' they stay out of sight while loading.
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf &
            "    <iframe id=""closetab_frame"" name=""closetab_frame"" style=""width: 0; height: 0; border: none; BACKGROUND-COLOR:transparent""></iframe>" & vbCrLf &
            "    <iframe id=""processkey_frame"" name=""processkey_frame"" src=""processkey.aspx"" style=""width: 100%; height: 0; border: none; BACKGROUND-COLOR:transparent""></iframe>" & vbCrLf &
            "    <iframe id=""processmanuallaunch_frame"" name=""processmanuallaunch_frame"" src=""processwrslmanuallaunch.aspx"" style=""width: 100%; height: 0; border: none; BACKGROUND-COLOR:transparent""></iframe>" & vbCrLf &
            "    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9140, 508, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        ' The form's children are added in markup order, which puts the script manager ahead of
        ' the AJAX manager and the AJAX panel.
        Dim spacer1 As LiteralControl = __BuildControl__control9()
        Dim scriptManager As Telerik.Web.UI.RadScriptManager
        Dim spacer2 As LiteralControl
        Dim ajaxManager As Telerik.Web.UI.RadAjaxManager
        Dim spacer3 As LiteralControl
        Dim container As HtmlGenericControl
        Dim comment As LiteralControl
        Dim notification As TextBox
        Dim frames As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(spacer1)
        scriptManager = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        spacer2 = __BuildControl__control10()
        parser.AddParsedSubObject(spacer2)
        ajaxManager = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        spacer3 = __BuildControl__control16()
        parser.AddParsedSubObject(spacer3)
        container = __BuildControlouterPageContainer()
        parser.AddParsedSubObject(container)
        comment = __BuildControl__control27()
        parser.AddParsedSubObject(comment)
        notification = __BuildControlNotificationID()
        parser.AddParsedSubObject(notification)
        frames = __BuildControl__control28()
        parser.AddParsedSubObject(frames)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6741, 2914, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9655, 22, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As hosts_hosttabs_aspx)
        ' Set before any child is built, so view state for the whole page is always encrypted,
        ' whether or not any control asks for it.
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        ' Runs before the tree is built, so any culture it selects is in place before any child
        ' control exists.
        InitializeCulture()
        Dim header As LiteralControl = __BuildControl__control2()
        Dim head As HtmlHead
        Dim bodyStart As LiteralControl
        Dim form As HtmlForm
        Dim footer As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        ' Top-level order: doctype and html opening, head, body opening, form, then the closing
        ' tags.
        parser.AddParsedSubObject(header)
        head = __BuildControlHead1()
        parser.AddParsedSubObject(head)
        bodyStart = __BuildControl__control8()
        parser.AddParsedSubObject(bodyStart)
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        footer = __BuildControl__control29()
        parser.AddParsedSubObject(footer)
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' Base initialization runs first. Then the string resource pointer is set, which
        ' __RenderRadCodeBlock1 relies on when it renders, and then the tree is built.
        MyBase.FrameworkInitialize()
        ' The shared resource is set at offset 0, so the offsets used in __RenderRadCodeBlock1
        ' count from its start.
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        ' Registers the markup and code-behind paths from the constructor as response file
        ' dependencies for this request.
        AddWrappedFileDependencies(__fileDependencies)
        ' ValidateInput turns on request validation. Form, QueryString and Cookies are then
        ' checked when first read, and input flagged as dangerous raises
        ' HttpRequestValidationException.
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' A fixed value for this page type. The framework uses GetTypeHashCode when it validates
        ' the page's view state.
        Return -1374969094
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        ' Adds no behaviour of its own; the base Page runs the whole request life cycle.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
