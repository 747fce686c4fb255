Imports System.Globalization
Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Builds and renders a popup page that lists the individual access entries on one password
    ''' record in a paged grid. FrameworkInitialize points the page at the shared string resource
    ''' and calls __BuildControlTree. That method descends through builder methods for the head, the
    ''' form, MainPanel and RadGrid1, and each builder creates one control, sets its properties and
    ''' adds its children with AddParsedSubObject in render order. Grid cells come from template
    ''' builders that run once per row, and their DataBinding handlers pick icons and encoded text
    ''' from that row's data item. The heading reads two session entries at render time, and shared
    ''' fields keep one-time state per application domain, including optional tracing hooks.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class passwords_shared_viewindividualpermissions_aspx
        Inherits Global.passwords_shared_viewindividualpermissions

        ''' <summary>
        ''' This flag is set True only as the last step of the constructor's one-time block. If
        ''' ReadStringResource or GetWrappedFileDependencies throws, the flag stays False and the
        ''' next page instance repeats the whole block.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Filled once from ReadStringResource, then handed to SetStringResourcePointer by every
        ''' instance in FrameworkInitialize. __Render__control8 takes its two markup slices from
        ''' this resource, so it must be in place before any render.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Holds the wrapped form of the two dependency paths built in the constructor;
        ''' FrameworkInitialize registers it on each instance through AddWrappedFileDependencies.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' These three shared fields are filled during type initialization, before any constructor
        ''' runs. Each holds either the public static method of that name on the tracing helper type
        ''' or Nothing. Each wrapper method tests its field before calling, so a Nothing field turns
        ''' that hook into a no-op.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        ''' <summary>
        ''' Passed as the second element of each BeginRenderTracing array in the two render
        ''' delegates; the SetTraceData calls pass Nothing in that position instead.
        ''' </summary>
        Private Const PagePath As String = "/Passwordstate8/passwords/shared/viewindividualpermissions.aspx"

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Set on every instance, outside the one-time block, because AppRelativeVirtualPath
            ' belongs to each page object and not to the shared state.
            Me.AppRelativeVirtualPath = "~/passwords/shared/viewindividualpermissions.aspx"
            ' The string resource and the file dependencies are held in shared fields, so they are
            ' computed once per application domain and reused by every later request.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' VB array bounds are inclusive, so New String(1) holds two slots, indices 0 and
                ' 1, one for each path below.
                Dim dependencies As String() = New String(1) {}
                ' Both the markup file and its code-behind are registered, so editing either one
                ' causes the page to be rebuilt.
                dependencies(0) = "~/passwords/shared/viewindividualpermissions.aspx"
                dependencies(1) = "~/passwords/shared/viewindividualpermissions.aspx.vb"
                ' GetWrappedFileDependencies turns the path array into the form that
                ' AddWrappedFileDependencies accepts later in FrameworkInitialize.
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is in seconds. 30,000,000 s is about 347 days (30,000,000 / 86,400),
            ' which in effect removes the request time limit when debug compilation is off.
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                ' With False, handlers such as Page_Load are not attached by name and must be
                ' wired explicitly.
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' Opens the document with the doctype and the html start tag. The matching closing
            ' body and html tags come from __BuildControl__control72, which __BuildControlTree
            ' adds last.
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' Every builder passes an array whose first element is the control it just built; the
            ' other elements are forwarded without being read. The call returns at once when the
            ' helper method was not found.
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 264, 68, True})
            Return literal
        End Function

        ''' <summary>
        ''' Runs three times, once per helper field initializer. With both Boolean arguments False,
        ''' a missing type yields Nothing rather than an exception, and the type name is matched
        ''' with case. If the type is found but has no public method of that name, GetMethod also
        ''' returns Nothing, which disables only that one hook.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(helperName As String) As MethodInfo
            ' When the tracing assembly is not present, GetType returns Nothing instead of
            ' throwing. The three helper fields then stay Nothing and every tracing call below
            ' does nothing.
            Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Invoke with Nothing as the target calls a static method and spreads the array's elements
        ''' out as its arguments. If the helper's signature does not fit the array, Invoke throws,
        ''' and the exception reaches whichever builder or render delegate made the call.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(parameters As Object())
            ' The argument arrays are passed through unchanged; nothing in this class reads the
            ' numbers inside them.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Called just before each write in the render delegates. Each call is paired with one
        ''' __PageInspector_EndRenderTracing right after the write, and both render delegates keep
        ''' that pairing for every segment.
        ''' </summary>
        Private Sub __PageInspector_BeginRenderTracing(parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Receives only the writer, so it depends on its pairing with the preceding Begin call and
        ''' not on any data passed here.
        ''' </summary>
        Private Sub __PageInspector_EndRenderTracing(parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As LiteralControl
            ' These styles are the first child of the head, ahead of both linked stylesheets, so a
            ' later stylesheet rule of equal specificity wins over them. The literal ends with a
            ' space, a line break and a tab, which puts the next head child on its own indented
            ' line.
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<style type=""text/css"">" & vbCrLf &
                "html,body,form " & vbCrLf &
                "    { " & vbCrLf &
                "    /* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. " & vbCrLf &
                "        To ensure the image scrolls we need 'position: absolute' on the wrapping table */" & vbCrLf &
                "    overflow: auto; " & vbCrLf &
                "    padding: 0;" & vbCrLf &
                "    margin: 0;" & vbCrLf &
                "    height: 100%; " & vbCrLf &
                "} " & vbCrLf &
                vbCrLf &
                ".loadingImage" & vbCrLf &
                "{" & vbCrLf &
                vbTab & "float: left;" & vbCrLf &
                vbTab & "padding-top: 5px;" & vbCrLf &
                vbTab & "padding-left: 5px;" & vbCrLf &
                "}" & vbCrLf &
                ".style1" & vbCrLf &
                vbTab & "{" & vbCrLf &
                vbTab & vbTab & "height: 25px;" & vbCrLf &
                vbTab & vbTab & "width: 25px;" & vbCrLf &
                vbTab & "}" & vbCrLf &
                "</style>" & vbCrLf &
                " " & vbCrLf &
                vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 364, 545, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            ' HtmlLink resolves the tilde path against the application root when it renders, so
            ' the stylesheet URL follows wherever the application is mounted.
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/stylesheet-8000.css"
            ' HtmlLink has no typed properties for rel and type, so they are set as raw attributes
            ' and render exactly as given.
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 909, 81, False})
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/Menu.Metro.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 993, 76, False})
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            ' ResolveClientUrl runs when this builder runs, during FrameworkInitialize. It turns
            ' each tilde path into a URL relative to the current request, so the script tags
            ' resolve the same way from this page's folder depth.
            Dim literal As New LiteralControl(vbCrLf &
                "<script type=""text/javascript"" src=""" & ResolveClientUrl("~/App_JScript/jquery-1.12.4.min.js") & """></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""" & ResolveClientUrl("~/App_JScript/cs_library-8692.min.js") & """></script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1069, 168, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTitle
            ' No text is assigned here, so the title element renders whatever title other page
            ' code gives the page, or nothing.
            Dim title As New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {title, Nothing, 1237, 15, False})
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            ' Stored in the inherited litHead field so other page code can set its Text. A Literal
            ' with no Text writes nothing, so the head is unchanged until it is filled. It sits
            ' after the title and before the skin resource block.
            Dim headLiteral As New Literal()
            litHead = headLiteral
            headLiteral.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {headLiteral, Nothing, 1254, 43, False})
            Return headLiteral
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As Telerik.Web.UI.RadCodeBlock
            ' This block is kept in no field and given no ID, so no other code can reach it by
            ' name; its content comes only from the render delegate below.
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            ' A render delegate writes this block's content directly, so it has no child controls.
            ' RadCodeBlock lets inline expressions sit in a head that Ajax requests may update.
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control8))
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 1299, 980, False})
            Return codeBlock
        End Function

        ''' <summary>
        ''' Writes resource slice one, then the sprite URL, then resource slice two, and wraps each
        ''' write in its own tracing pair. The parameterContainer argument is not read.
        ''' </summary>
        Private Sub __Render__control8(__w As HtmlTextWriter, parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 1336, 349, True})
            ' The two resource slices must stay contiguous around the sprite URL. The first covers
            ' offsets 0 to 348 (349 characters) and the second starts at 349 and runs 440
            ' characters, so resizing one slice means moving the other's start.
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 1685, 131, False})
            ' The Metro action sprite URL is resolved from the RadGrid assembly's embedded
            ' resources at render time, so it follows the grid's skin resources and not a file
            ' path.
            __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 1816, 440, True})
            Me.WriteUTF8ResourceString(__w, 349, 440, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            ' jQuery must load before this script runs $(document).ready. That is why the script
            ' includes are added to the head ahead of RadCodeBlock2.
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<script type=""text/javascript"">" & vbCrLf &
                vbCrLf &
                "    $(document).ready(function () {" & vbCrLf &
                "        ResizeWindow();" & vbCrLf &
                "    });" & vbCrLf &
                vbCrLf &
                "    //Automatically resize the window based on the different browser types" & vbCrLf &
                "    function ResizeWindow() {" & vbCrLf &
                "        //Get the Rad Window" & vbCrLf &
                "        var oWindow = GetRadWindow();" & vbCrLf &
                vbCrLf &
                "        var x = 0;" & vbCrLf &
                "        var y = 0;" & vbCrLf &
                "        var innerPageHeight = document.getElementById('innerPageContainer').offsetHeight" & vbCrLf &
                "        var innerPageWidth = document.getElementById('innerPageContainer').offsetWidth" & vbCrLf &
                "        var BrowserHeight = $(window.top).height();" & vbCrLf &
                vbCrLf &
                "        if (self.innerHeight) {" & vbCrLf &
                "            x = self.innerWidth;" & vbCrLf &
                "            y = self.innerHeight;" & vbCrLf &
                "        }" & vbCrLf &
                "        else if (document.documentElement && document.documentElement.clientHeight) {" & vbCrLf &
                "            x = document.documentElement.clientWidth;" & vbCrLf &
                "            y = document.documentElement.clientHeight;" & vbCrLf &
                "        }" & vbCrLf &
                "        else if (document.body) {" & vbCrLf &
                "            x = document.body.clientWidth;" & vbCrLf &
                "            y = document.body.clientHeight;" & vbCrLf &
                "        }" & vbCrLf &
                vbCrLf &
                "        if (y > BrowserHeight)" & vbCrLf &
                "            y = BrowserHeight - 20;" & vbCrLf &
                "        else" & vbCrLf &
                "            y += 35;" & vbCrLf &
                vbCrLf &
                "        oWindow.setSize(x, y);" & vbCrLf &
                "        oWindow.center();" & vbCrLf &
                "    }" & vbCrLf &
                vbCrLf &
                " //This code is used to provide a reference to the radwindow ""wrapper""" & vbCrLf &
                " function GetRadWindow() {" & vbCrLf &
                "     var oWindow = null;" & vbCrLf &
                "     if (window.radWindow) oWindow = window.radWindow;" & vbCrLf &
                "     else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow;" & vbCrLf &
                "     return oWindow;" & vbCrLf &
                " }" & vbCrLf &
                vbCrLf &
                " function Close_Window() {" & vbCrLf &
                "     var oWindow = GetRadWindow();" & vbCrLf &
                "     oWindow.close(""Confirmed"");" & vbCrLf &
                " }" & vbCrLf &
                vbCrLf &
                "</script>" & vbCrLf)
            ' The script above takes the popup size from the frame's own viewport. For example, a
            ' viewport 600 high in a top window 900 high gives y = 635 (600 + 35), while a
            ' viewport 950 high gives y = 880 (900 - 20). GetRadWindow finds the wrapper on
            ' window.radWindow or on the frame element, and Close_Window closes it with the
            ' argument "Confirmed".
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2337, 1609, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock2() As Telerik.Web.UI.RadCodeBlock
            ' Kept in the inherited RadCodeBlock2 field and given an ID, unlike the skin resource
            ' block, so page code can reach it. Its only child is the script literal.
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock2 = codeBlock
            codeBlock.ID = "RadCodeBlock2"
            Dim scriptLiteral As LiteralControl = __BuildControl__control9()
            Dim parser As IParserAccessor = codeBlock
            parser.AddParsedSubObject(scriptLiteral)
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 2281, 1688, False})
            Return codeBlock
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' The head controls render in this order: inline styles, the two stylesheets, the
            ' script includes, the title, litHead, the skin resource block, then the resize and
            ' close script.
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim styleLiteral As LiteralControl = __BuildControl__control3()
            Dim stylesheetLink As HtmlLink
            Dim menuLink As HtmlLink
            Dim scriptsLiteral As LiteralControl
            Dim title As HtmlTitle
            Dim headLiteral As Literal
            Dim resourceBlock As Telerik.Web.UI.RadCodeBlock
            Dim scriptBlock As Telerik.Web.UI.RadCodeBlock
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(styleLiteral)
            stylesheetLink = __BuildControl__control4()
            parser.AddParsedSubObject(stylesheetLink)
            menuLink = __BuildControl__control5()
            parser.AddParsedSubObject(menuLink)
            scriptsLiteral = __BuildControl__control6()
            parser.AddParsedSubObject(scriptsLiteral)
            title = __BuildControl__control7()
            parser.AddParsedSubObject(title)
            headLiteral = __BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            resourceBlock = __BuildControl__control8()
            parser.AddParsedSubObject(resourceBlock)
            scriptBlock = __BuildControlRadCodeBlock2()
            parser.AddParsedSubObject(scriptBlock)
            Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 332, 3646, False})
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            ' Opens the body, which __BuildControl__control72 closes together with html.
            Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3978, 11, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            ' This literal and the ones in __BuildControl__control12 and __BuildControl__control13
            ' hold only a line break and a tab. They reproduce the markup's spacing between form
            ' children and carry no structure.
            Dim literal As New LiteralControl(vbCrLf & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4021, 3, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnBtnPostback() As HiddenField
            ' Stored in the inherited hdnBtnPostback field with no initial value. As a HiddenField
            ' it posts its value with the form, so whatever page code puts in it comes back on the
            ' next postback.
            Dim hidden As New HiddenField()
            hdnBtnPostback = hidden
            hidden.ID = "hdnBtnPostback"
            Me.__PageInspector_SetTraceData(New Object() {hidden, Nothing, 4024, 54, False})
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4078, 3, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            ' Stored in the inherited RadScriptManager1 field. Unlike the Ajax manager, it gets no
            ' ApplyStyleSheetSkin call, so no theme skin is applied to it.
            Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            ' This value is in seconds, so an asynchronous postback may run up to one hour before
            ' the client gives up.
            scriptManager.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 4081, 119, False})
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4200, 3, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ajaxManager As New Telerik.Web.UI.RadAjaxManager()
            RadAjaxManager1 = ajaxManager
            ' The theme is applied before the ID and attribute are set, so those values win over
            ' the theme.
            ajaxManager.ApplyStyleSheetSkin(Me)
            ajaxManager.ID = "RadAjaxManager1"
            ' Unlike RadScriptManager1's typed property, this timeout is passed as the string
            ' "3600" through IAttributeAccessor rather than through a typed property.
            CType(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__PageInspector_SetTraceData(New Object() {ajaxManager, Nothing, 4203, 154, False})
            Return ajaxManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As LiteralControl
            ' Opens the outerPageContainer div. It stays open across MainPanel and the footer and
            ' is closed by the last closing div tag in __BuildControl__control71.
            Dim literal As New LiteralControl(vbCrLf & vbTab & " <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & vbTab & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4357, 64, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            ' Opens three elements in one literal: innerPageContainer, whose element ID the resize
            ' script reads, then paddingContainer and the title div. __BuildControl__control16
            ' closes the title div, and __BuildControl__control68 closes the other two.
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & "<div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                vbTab & "<div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4521, 175, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As WebControls.Image
            ' Kept in the inherited Image2 field. ImageAlign Baseline lines the icon up with the
            ' baseline of the heading text that follows it.
            Dim titleImage As New WebControls.Image()
            Image2 = titleImage
            titleImage.ApplyStyleSheetSkin(Me)
            titleImage.ID = "Image2"
            titleImage.ImageUrl = "~/images/black-user-accounts-16.png"
            titleImage.ImageAlign = ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {titleImage, Nothing, 4696, 109, False})
            Return titleImage
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            ' Closes the title div opened in __BuildControl__control15, draws the 220-pixel rule
            ' and writes the intro sentence. It then opens a full-width table, row and cell, which
            ' stay open so RadCodeBlock1 can fill them.
            Dim literal As New LiteralControl("&nbsp;&nbsp;Password Permissions</div> " & vbCrLf &
                vbTab & "<div class=""line"" style=""width: 220px;""></div>  " & vbCrLf &
                vbCrLf &
                vbTab & "Listed below are all the individual permissions applied to the Password record.<br /><br />" & vbCrLf &
                vbCrLf &
                vbTab & "<table cellpadding=""0"" cellspacing=""0"" width=""100%;"">" & vbCrLf &
                vbTab & "<tr>" & vbCrLf &
                vbTab & "<td>" & vbCrLf &
                vbTab & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4805, 262, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            ' Kept in the inherited RadCodeBlock1 field. Its markup comes from
            ' __RenderRadCodeBlock1 at render time, so the session values it shows are read on
            ' each render, including renders during later postbacks.
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 5067, 318, False})
            Return codeBlock
        End Function

        ''' <summary>
        ''' Produces one heading of the form Title (PasswordList). For example, Title "Web Servers"
        ''' and PasswordList "Infra &amp; Ops" render as Web Servers (Infra &amp;amp; Ops) inside
        ''' the h3. The surrounding nowrap div with hidden overflow ends a long heading with an
        ''' ellipsis.
        ''' </summary>
        Private Sub __RenderRadCodeBlock1(__w As HtmlTextWriter, parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 5123, 108, True})
            __w.Write(vbCrLf & vbTab & vbTab & "<div style=""text-overflow:ellipsis; overflow:hidden; white-space:nowrap;"">" & vbCrLf & vbTab & vbTab & vbTab & "<h3 class=""passwordList"">")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 5231, 57, False})
            ' Session("Title") must be set before this block renders, because ToString on a
            ' missing entry throws. Both session values are HTML-encoded at the point of output,
            ' since this literal markup goes straight to the response.
            __w.Write(HttpUtility.HtmlEncode(Session("Title").ToString()))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 5288, 2, True})
            __w.Write(" (")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 5290, 52, False})
            ' Unlike Title, this value goes to HtmlEncode as an object, and this line makes no
            ' ToString call on it.
            __w.Write(HttpUtility.HtmlEncode(Session("PasswordList")))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, PagePath, 5342, 20, True})
            __w.Write(")</h3>" & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & vbTab)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            ' Closes the cell, row and table opened by __BuildControl__control16. The HTML comment
            ' in this literal is sent to the browser as part of the page.
            Dim literal As New LiteralControl(vbCrLf & vbTab & "</td>" & vbCrLf &
                vbTab & "</tr>" & vbCrLf &
                vbTab & "</table>" & vbCrLf &
                vbTab & " <!-- HierarchyLoadMode is required as part of MasterTableView so the expand/collapse images show for the Security Groups rows -->" & vbCrLf &
                vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 5385, 163, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            ' From here on, each control built for a grid row template has TemplateControl set to
            ' this page, so it resolves its tilde URLs relative to this page.
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6434, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As WebControls.Image
            ' Holds the row's user or group icon, fixed at 12 by 12 pixels through an inline
            ' style; __DataBinding__control23 picks its URL for each row.
            Dim groupImage As New WebControls.Image()
            groupImage.TemplateControl = Me
            groupImage.ApplyStyleSheetSkin(Me)
            groupImage.ID = "SecurityGroupImage"
            ' A zero-pixel BorderWidth renders an explicit zero border, so no default border shows
            ' around the icon. The other row images repeat this setting.
            groupImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            CType(groupImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; width: 12px; height: 12px;")
            AddHandler groupImage.DataBinding, AddressOf __DataBinding__control23
            Me.__PageInspector_SetTraceData(New Object() {groupImage, Nothing, 6439, 394, False})
            Return groupImage
        End Function

        ''' <summary>
        ''' For example, a row with SecurityGroupID 12 and ADSecurityGroup "0" passes the outer test
        ''' and fails the inner one, so it shows the local group icon.
        ''' </summary>
        Public Sub __DataBinding__control23(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            ' BindingContainer is the grid row that owns this template instance, cast to GridItem,
            ' and its DataItem is the record bound to that row. Each row handler below that uses
            ' DataBinder.Eval starts the same way.
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' IIf evaluates all of its arguments before it picks one. That means "ADSecurityGroup"
            ' is read for user rows too, so every row in the data source must carry that field. An
            ' empty SecurityGroupID shows the user icon. Otherwise "1" shows the directory group
            ' icon and any other value shows the local group icon.
            target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(dataItemContainer.DataItem, "SecurityGroupID").ToString() <> "", IIf(DataBinder.Eval(dataItemContainer.DataItem, "ADSecurityGroup") = "1", "~/images/securitygroups.png", "~/images/securitygroupslocal.png"), "~/images/useraccount.png"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6833, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As DataBoundLiteralControl
            ' The constructor arguments reserve one static slot and one data-bound slot. The
            ' static slot gets no text here, and SetDataBoundString(0, ...) in the handler fills
            ' the only data-bound slot.
            Dim boundLiteral As New DataBoundLiteralControl(1, 1)
            AddHandler boundLiteral.DataBinding, AddressOf __DataBind__control26
            Me.__PageInspector_SetTraceData(New Object() {boundLiteral, Nothing, 6886, 181, False})
            Return boundLiteral
        End Function

        ''' <summary>
        ''' The name is encoded before the empty test, and the encoded text is what gets written.
        ''' For example, "Admins &amp; Ops" becomes "Admins &amp;amp; Ops", while an empty name
        ''' becomes a non-breaking space.
        ''' </summary>
        Public Sub __DataBind__control26(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' An empty name renders as a non-breaking space so the span still has content for
            ' RadToolTip2 to attach to.
            target.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(dataItemContainer.DataItem, "UserSecurityGroup").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("UserSecurityGroup").ToString())), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlGenericControl
            ' Wrapping the bound name in a span gives RadToolTip2 an element to attach to; the
            ' bound literal is the span's only child.
            Dim span As New HtmlGenericControl("span")
            span.TemplateControl = Me
            span.ID = "UserSecurityGroupSpan"
            Dim nameLiteral As DataBoundLiteralControl = __BuildControl__control26()
            Dim parser As IParserAccessor = span
            parser.AddParsedSubObject(nameLiteral)
            Me.__PageInspector_SetTraceData(New Object() {span, Nothing, 6838, 236, False})
            Return span
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "             ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7074, 15, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As WebControls.Image
            ' Holds the notes icon. __DataBinding__control28 decides both its URL and its
            ' visibility for each row, and RadToolTip1 attaches to it by ID.
            Dim notesImage As New WebControls.Image()
            notesImage.TemplateControl = Me
            notesImage.ApplyStyleSheetSkin(Me)
            notesImage.ID = "AccessNotesImage"
            notesImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            CType(notesImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler notesImage.DataBinding, AddressOf __DataBinding__control28
            Me.__PageInspector_SetTraceData(New Object() {notesImage, Nothing, 7089, 618, False})
            Return notesImage
        End Function

        ''' <summary>
        ''' For example, notes "Rotate monthly" give comment.png and Visible True, while empty notes
        ''' give spacer.gif and Visible False. A hidden image is not rendered, so that row shows no
        ''' notes icon at all.
        ''' </summary>
        Public Sub __DataBinding__control28(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' A row with empty notes gets the spacer and is hidden. Both lines repeat the same
            ' test, so a change to when the icon shows must be made in both.
            target.ImageUrl = Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(dataItemContainer.DataItem, "AccessNotes").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(dataItemContainer.DataItem, "AccessNotes").ToString()) = "", "~/images/spacer.gif", "~/images/comment.png"), CultureInfo.CurrentCulture)
            ' The IIf here yields the string "false" or "true", and CBool turns that string into
            ' the Boolean that Visible needs.
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(dataItemContainer.DataItem, "AccessNotes").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(dataItemContainer.DataItem, "AccessNotes").ToString()) = "", "false", "true"))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "             ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7707, 15, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As DataBoundLiteralControl
            Dim boundLiteral As New DataBoundLiteralControl(1, 1)
            AddHandler boundLiteral.DataBinding, AddressOf __DataBind__control31
            Me.__PageInspector_SetTraceData(New Object() {boundLiteral, Nothing, 7889, 59, False})
            Return boundLiteral
        End Function

        ''' <summary>
        ''' For example, notes "Use port &lt; 1024" are written into the tooltip as "Use port
        ''' &amp;lt; 1024", so the text shows as typed and not as markup.
        ''' </summary>
        Public Sub __DataBind__control31(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' Me.Eval reads the data item currently being bound, so this only works while the
            ' row's DataBinding runs. The notes text is encoded before it goes into the tooltip.
            target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("AccessNotes").ToString()))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As Telerik.Web.UI.RadToolTip
            ' The settings made after ApplyStyleSheetSkin give this tooltip the Silk skin and
            ' place it below the centre of its target. The bound notes literal is its only
            ' content.
            Dim toolTip As New Telerik.Web.UI.RadToolTip()
            toolTip.TemplateControl = Me
            toolTip.ApplyStyleSheetSkin(Me)
            toolTip.ID = "RadToolTip1"
            ' This must match the notes image's ID, set in __BuildControl__control28. The lookup
            ' happens within the same row, so each row's tooltip attaches to that row's notes icon.
            toolTip.TargetControlID = "AccessNotesImage"
            ' RelativeTo Element positions the tooltip against the target element's box, not
            ' against the mouse or the browser window.
            toolTip.RelativeTo = Telerik.Web.UI.ToolTipRelativeDisplay.Element
            toolTip.Position = Telerik.Web.UI.ToolTipPosition.BottomCenter
            toolTip.Skin = "Silk"
            ' This is in milliseconds: 60000 keeps the tooltip open for 60 seconds.
            toolTip.AutoCloseDelay = 60000
            Dim notesLiteral As DataBoundLiteralControl = __BuildControl__control31()
            Dim parser As IParserAccessor = toolTip
            parser.AddParsedSubObject(notesLiteral)
            Me.__PageInspector_SetTraceData(New Object() {toolTip, Nothing, 7722, 247, False})
            Return toolTip
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "             ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7969, 15, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As DataBoundLiteralControl
            Dim boundLiteral As New DataBoundLiteralControl(1, 1)
            AddHandler boundLiteral.DataBinding, AddressOf __DataBind__control34
            Me.__PageInspector_SetTraceData(New Object() {boundLiteral, Nothing, 8156, 54, False})
            Return boundLiteral
        End Function

        ''' <summary>
        ''' The UserID is encoded before it is written, so a value containing &lt; or &amp; shows
        ''' those characters in the tooltip and not as markup.
        ''' </summary>
        Public Sub __DataBind__control34(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("UserID").ToString()))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As Telerik.Web.UI.RadToolTip
            ' Set up the same way as RadToolTip1, including the 60-second AutoCloseDelay, but it
            ' targets the name span and shows the UserID instead of the notes.
            Dim toolTip As New Telerik.Web.UI.RadToolTip()
            toolTip.TemplateControl = Me
            toolTip.ApplyStyleSheetSkin(Me)
            toolTip.ID = "RadToolTip2"
            ' This must match the span ID set in __BuildControl__control25; hovering a row's name
            ' shows that row's UserID.
            toolTip.TargetControlID = "UserSecurityGroupSpan"
            toolTip.RelativeTo = Telerik.Web.UI.ToolTipRelativeDisplay.Element
            toolTip.Position = Telerik.Web.UI.ToolTipPosition.BottomCenter
            toolTip.Skin = "Silk"
            toolTip.AutoCloseDelay = 60000
            Dim userLiteral As DataBoundLiteralControl = __BuildControl__control34()
            Dim parser As IParserAccessor = toolTip
            parser.AddParsedSubObject(userLiteral)
            Me.__PageInspector_SetTraceData(New Object() {toolTip, Nothing, 7984, 247, False})
            Return toolTip
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8231, 5, True})
            Return literal
        End Function

        ''' <summary>
        ''' The column's template builder calls this once per row, with __ctrl being the container
        ''' the grid passes for that row. Every call creates new controls, so nothing built here is
        ''' shared between rows.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(__ctrl As Control)
            Dim leadingLiteral As LiteralControl = __BuildControl__control22()
            Dim userToolTip As Telerik.Web.UI.RadToolTip
            Dim trailingLiteral As LiteralControl
            Dim groupImage As WebControls.Image
            Dim spacer1 As LiteralControl
            Dim nameSpan As HtmlGenericControl
            Dim spacer2 As LiteralControl
            Dim notesImage As WebControls.Image
            Dim spacer3 As LiteralControl
            Dim notesToolTip As Telerik.Web.UI.RadToolTip
            Dim spacer4 As LiteralControl
            Dim parser As IParserAccessor = __ctrl
            ' The order of AddParsedSubObject calls is the order each row renders: type icon,
            ' name, notes icon, notes tooltip, then user tooltip.
            parser.AddParsedSubObject(leadingLiteral)
            groupImage = __BuildControl__control23()
            parser.AddParsedSubObject(groupImage)
            spacer1 = __BuildControl__control24()
            parser.AddParsedSubObject(spacer1)
            nameSpan = __BuildControl__control25()
            parser.AddParsedSubObject(nameSpan)
            spacer2 = __BuildControl__control27()
            parser.AddParsedSubObject(spacer2)
            notesImage = __BuildControl__control28()
            parser.AddParsedSubObject(notesImage)
            spacer3 = __BuildControl__control29()
            parser.AddParsedSubObject(spacer3)
            notesToolTip = __BuildControl__control30()
            parser.AddParsedSubObject(notesToolTip)
            spacer4 = __BuildControl__control32()
            parser.AddParsedSubObject(spacer4)
            userToolTip = __BuildControl__control33()
            parser.AddParsedSubObject(userToolTip)
            trailingLiteral = __BuildControl__control35()
            parser.AddParsedSubObject(trailingLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            ' The item template builds new controls for every row, so the IDs inside it repeat per
            ' row and are unique only within each row.
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control21), Nothing)
            ' UniqueName, DataField and SortExpression all name UserSecurityGroup, so sorting this
            ' column orders rows by the user or group name text.
            column.UniqueName = "UserSecurityGroup"
            column.DataField = "UserSecurityGroup"
            column.SortExpression = "UserSecurityGroup"
            column.HeaderText = "User or Security Group"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return column
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As DataBoundLiteralControl
            Dim boundLiteral As New DataBoundLiteralControl(1, 1)
            boundLiteral.TemplateControl = Me
            AddHandler boundLiteral.DataBinding, AddressOf __DataBind__control38
            Me.__PageInspector_SetTraceData(New Object() {boundLiteral, Nothing, 8585, 49, False})
            Return boundLiteral
        End Function

        ''' <summary>
        ''' HtmlEncode receives Me.Eval's object directly, with no ToString call. For example, a
        ''' site "R&amp;D" is written as "R&amp;amp;D".
        ''' </summary>
        Public Sub __DataBind__control38(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            target.SetDataBoundString(0, HttpUtility.HtmlEncode(Me.Eval("SiteLocation")))
        End Sub

        ''' <summary>
        ''' The site column's template holds only the bound literal, with no whitespace or markup
        ''' around it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(__ctrl As Control)
            Dim siteLiteral As DataBoundLiteralControl = __BuildControl__control38()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(siteLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(__ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As Telerik.Web.UI.GridTemplateColumn
            ' Centred, with a 200-pixel header, and typed as String like every other column here
            ' that sets a DataType.
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control37), Nothing)
            column.DataField = "SiteLocation"
            column.UniqueName = "SiteLocation"
            column.SortExpression = "SiteLocation"
            column.HeaderText = "Site Location"
            column.DataType = GetType(String)
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            column.HeaderStyle.Width = New Unit(200.0, UnitType.Pixel)
            __BuildControl__control39(column.ItemStyle)
            Return column
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As WebControls.Image
            Dim viewImage As New WebControls.Image()
            viewImage.TemplateControl = Me
            viewImage.ApplyStyleSheetSkin(Me)
            viewImage.ID = "ViewPermissionsImage"
            viewImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            CType(viewImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler viewImage.DataBinding, AddressOf __DataBinding__control42
            Me.__PageInspector_SetTraceData(New Object() {viewImage, Nothing, 9056, 237, False})
            Return viewImage
        End Function

        Public Sub __DataBinding__control42(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Only an exact "V" shows the tick here. A row holding "M" shows a tick in the Modify
            ' column only, so each row ticks at most one of the two columns.
            target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(dataItemContainer.DataItem, "Permissions") = "V", "~/images/yes.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' The template adds exactly one image per cell, the View tick or the spacer.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(__ctrl As Control)
            Dim viewImage As WebControls.Image = __BuildControl__control42()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(viewImage)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(__ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control41), Nothing)
            column.DataField = "Permissions"
            ' This column and the Modify column both bind DataField Permissions. The distinct
            ' UniqueName values, ViewPermissions and ModifyPermissions, are what tell the grid the
            ' two columns apart.
            column.UniqueName = "ViewPermissions"
            ' The View and Modify columns both sort on Permissions. Sorting either column orders
            ' rows by the same single letter: ascending puts "M" rows before "V" rows.
            column.SortExpression = "Permissions"
            column.HeaderText = "View"
            column.HeaderTooltip = "Read only access to passwords"
            column.DataType = GetType(String)
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            column.HeaderStyle.Width = New Unit(80.0, UnitType.Pixel)
            column.Reorderable = False
            __BuildControl__control43(column.ItemStyle)
            Return column
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As WebControls.Image
            Dim modifyImage As New WebControls.Image()
            modifyImage.TemplateControl = Me
            modifyImage.ApplyStyleSheetSkin(Me)
            modifyImage.ID = "ModifyPermissionsImage"
            modifyImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            CType(modifyImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler modifyImage.DataBinding, AddressOf __DataBinding__control46
            Me.__PageInspector_SetTraceData(New Object() {modifyImage, Nothing, 9709, 239, False})
            Return modifyImage
        End Function

        Public Sub __DataBinding__control46(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Only an exact "M" shows the tick here; any other value, including "V", empty or
            ' null, shows the spacer.
            target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(dataItemContainer.DataItem, "Permissions") = "M", "~/images/yes.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(__ctrl As Control)
            Dim modifyImage As WebControls.Image = __BuildControl__control46()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(modifyImage)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control47(__ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control45), Nothing)
            column.DataField = "Permissions"
            ' The Modify column mirrors the View column except for its UniqueName, header text,
            ' header tooltip, 85-pixel header width and the letter its template tests.
            column.UniqueName = "ModifyPermissions"
            column.SortExpression = "Permissions"
            column.HeaderText = "Modify"
            column.HeaderTooltip = "Add, edit & delete passwords"
            column.DataType = GetType(String)
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            column.HeaderStyle.Width = New Unit(85.0, UnitType.Pixel)
            column.Reorderable = False
            __BuildControl__control47(column.ItemStyle)
            Return column
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10403, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As WebControls.Image
            ' Shows only the expiry icon. The cell never writes the AccessExpiresAt value itself,
            ' so this column shows no time.
            Dim expiresImage As New WebControls.Image()
            expiresImage.TemplateControl = Me
            expiresImage.ApplyStyleSheetSkin(Me)
            expiresImage.ID = "ExpiresAtImage"
            expiresImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            CType(expiresImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler expiresImage.DataBinding, AddressOf __DataBinding__control51
            Me.__PageInspector_SetTraceData(New Object() {expiresImage, Nothing, 10408, 251, False})
            Return expiresImage
        End Function

        Public Sub __DataBinding__control51(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' A null expiry becomes "" through ToString, so rows without an expiry show only the
            ' spacer.
            target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(dataItemContainer.DataItem, "AccessExpiresAt").ToString() <> "", "~/images/expires_at.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10659, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As WebControls.Image
            Dim changeImage As New WebControls.Image()
            changeImage.TemplateControl = Me
            changeImage.ApplyStyleSheetSkin(Me)
            changeImage.ID = "ExpiresChangeImage"
            changeImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            ' The title attribute gives this icon a plain browser tooltip with the same fixed text
            ' in every row. The icon itself appears only when its handler finds "True".
            CType(changeImage, IAttributeAccessor).SetAttribute("title", "Access to password will expire on next password changed")
            CType(changeImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler changeImage.DataBinding, AddressOf __DataBinding__control53
            Me.__PageInspector_SetTraceData(New Object() {changeImage, Nothing, 10664, 341, False})
            Return changeImage
        End Function

        Public Sub __DataBinding__control53(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Boolean.ToString gives "True" in every culture, so a bit column matches here. A
            ' numeric 1 would not match and would show the spacer.
            target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(dataItemContainer.DataItem, "AccessExpiresOnPasswordChange").ToString() = "True", "~/images/black-toggle-16.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 11005, 4, True})
            Return literal
        End Function

        ''' <summary>
        ''' Both icons sit in one cell, so a row can show the expiry icon, the change icon, both or
        ''' neither, each decided by its own field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control49(__ctrl As Control)
            Dim leadingLiteral As LiteralControl = __BuildControl__control50()
            Dim expiresImage As WebControls.Image
            Dim spacer As LiteralControl
            Dim changeImage As WebControls.Image
            Dim trailingLiteral As LiteralControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(leadingLiteral)
            expiresImage = __BuildControl__control51()
            parser.AddParsedSubObject(expiresImage)
            spacer = __BuildControl__control52()
            parser.AddParsedSubObject(spacer)
            changeImage = __BuildControl__control53()
            parser.AddParsedSubObject(changeImage)
            trailingLiteral = __BuildControl__control54()
            parser.AddParsedSubObject(trailingLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control55(__ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As Telerik.Web.UI.GridTemplateColumn
            ' Sorts on AccessExpiresAt. The header is 100 pixels wide and, like View and Modify,
            ' the column cannot be reordered.
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control49), Nothing)
            column.DataField = "AccessExpiresAt"
            column.UniqueName = "AccessExpiresAt"
            column.SortExpression = "AccessExpiresAt"
            column.HeaderText = "Expires"
            column.HeaderTooltip = "At what time will access be removed from the individual Password"
            column.DataType = GetType(String)
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            column.HeaderStyle.Width = New Unit(100.0, UnitType.Pixel)
            column.Reorderable = False
            __BuildControl__control55(column.ItemStyle)
            Return column
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 11397, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As WebControls.Image
            ' Like the other row icons, this image has no URL until __DataBinding__control59 sets
            ' one during the row's binding.
            Dim oneTimeImage As New WebControls.Image()
            oneTimeImage.TemplateControl = Me
            oneTimeImage.ApplyStyleSheetSkin(Me)
            oneTimeImage.ID = "OneTimeAccessImage"
            oneTimeImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
            CType(oneTimeImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler oneTimeImage.DataBinding, AddressOf __DataBinding__control59
            Me.__PageInspector_SetTraceData(New Object() {oneTimeImage, Nothing, 11402, 248, False})
            Return oneTimeImage
        End Function

        Public Sub __DataBinding__control59(sender As Object, e As EventArgs)
            Dim dataItemContainer As Telerik.Web.UI.GridItem
            Dim target As WebControls.Image = CType(sender, WebControls.Image)
            dataItemContainer = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' This uses the same "True" string test as __DataBinding__control53; only a boolean
            ' true shows the tick.
            target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(dataItemContainer.DataItem, "OneTimeAccess").ToString() = "True", "~/images/yes.png", "~/images/spacer.gif"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbTab & vbTab)
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 11650, 4, True})
            Return literal
        End Function

        ''' <summary>
        ''' The template places the single one-time access icon between two whitespace literals.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(__ctrl As Control)
            Dim leadingLiteral As LiteralControl = __BuildControl__control58()
            Dim oneTimeImage As WebControls.Image
            Dim trailingLiteral As LiteralControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(leadingLiteral)
            oneTimeImage = __BuildControl__control59()
            parser.AddParsedSubObject(oneTimeImage)
            trailingLiteral = __BuildControl__control60()
            parser.AddParsedSubObject(trailingLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(__ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control57), Nothing)
            column.DataField = "OneTimeAccess"
            column.UniqueName = "OneTimeAccess"
            column.SortExpression = "OneTimeAccess"
            column.HeaderText = "One-Time Access"
            column.DataType = GetType(String)
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            column.HeaderStyle.Width = New Unit(100.0, UnitType.Pixel)
            column.Reorderable = False
            __BuildControl__control61(column.ItemStyle)
            Return column
        End Function

        ''' <summary>
        ''' Adds six columns to the collection it is given, in this sequence: user or group, site,
        ''' View, Modify, Expires and One-Time Access.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(__ctrl As Telerik.Web.UI.GridColumnCollection)
            Dim userColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control20()
            __ctrl.Add(userColumn)
            Dim siteColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control36()
            __ctrl.Add(siteColumn)
            Dim viewColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control40()
            __ctrl.Add(viewColumn)
            Dim modifyColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control44()
            __ctrl.Add(modifyColumn)
            Dim expiresColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control48()
            __ctrl.Add(expiresColumn)
            Dim oneTimeColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control56()
            __ctrl.Add(oneTimeColumn)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(__ctrl As Telerik.Web.UI.GridTableView)
            ' Every name here, and every field read by DataBinder.Eval in the templates, must
            ' exist in each data row or binding throws. These keys are kept per row and are also
            ' sent to the browser through ClientDataKeyNames, so this list controls what row data
            ' leaves the server.
            __ctrl.DataKeyNames = New String() {"PasswordACLID", "Permissions", "SecurityGroupID", "ADSecurityGroup", "UserID", "UserSecurityGroup", "AccessExpiresAt", "AccessExpiresOnPasswordChange"}
            ' ClientDataKeyNames is a separate array that happens to hold the same eight names. A
            ' key added to DataKeyNames is not sent to the browser unless it is also added here.
            __ctrl.ClientDataKeyNames = New String() {"PasswordACLID", "Permissions", "SecurityGroupID", "ADSecurityGroup", "UserID", "UserSecurityGroup", "AccessExpiresAt", "AccessExpiresOnPasswordChange"}
            ' ServerBind loads child tables during the server-side bind, not on later requests.
            __ctrl.HierarchyLoadMode = Telerik.Web.UI.GridChildLoadMode.ServerBind
            ' The order of columns here is the order they appear on screen.
            __BuildControl__control19(__ctrl.Columns)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(__ctrl As Telerik.Web.UI.GridGroupingSettings)
            ' Grouping and filtering comparisons ignore letter case.
            __ctrl.CaseSensitive = False
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control64(__ctrl As Telerik.Web.UI.GridSelecting)
            ' Rows cannot be selected; the grid is read-only and lists access only.
            __ctrl.AllowRowSelect = False
        End Sub

        ''' <summary>
        ''' Columns can be resized, including resize-to-fit, but rows cannot. With
        ''' ResizeGridOnColumnResize False the grid's own width stays unchanged when a column is
        ''' resized. With EnableRealTimeResize False the new width is applied after the drag and not
        ''' during it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(__ctrl As Telerik.Web.UI.GridResizing)
            __ctrl.AllowResizeToFit = True
            __ctrl.AllowColumnResize = True
            __ctrl.AllowRowResize = False
            __ctrl.ResizeGridOnColumnResize = False
            __ctrl.ClipCellContentOnResize = False
            __ctrl.EnableRealTimeResize = False
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control63(__ctrl As Telerik.Web.UI.GridClientSettings)
            ' Column reordering is off both here and on each column (Reorderable False), so the
            ' column order fixed in __BuildControl__control19 always holds.
            __ctrl.AllowColumnsReorder = False
            ' Rows highlight under the pointer even though AllowRowSelect is False, so hovering
            ' gives feedback without allowing selection.
            __ctrl.EnableRowHoverStyle = True
            __BuildControl__control64(__ctrl.Selecting)
            __BuildControl__control65(__ctrl.Resizing)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(__ctrl As Telerik.Web.UI.AnimationSettings)
            ' The filter menu's collapse animation uses OutQuint easing over 200 milliseconds.
            __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint
            __ctrl.Duration = 200
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control66(__ctrl As Telerik.Web.UI.GridFilterMenu)
            ' Gives the filter menu the same Metro skin as the grid.
            __ctrl.Skin = "Metro"
            __ctrl.EnableTheming = True
            __BuildControl__control67(__ctrl.CollapseAnimation)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadGrid1() As Telerik.Web.UI.RadGrid
            ' Stored in the inherited RadGrid1 field. This builder assigns no data source.
            Dim grid As New Telerik.Web.UI.RadGrid()
            RadGrid1 = grid
            ' The skin is applied before the properties are set, so each assignment below
            ' overrides any theme value for that property.
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "RadGrid1"
            ' With PageSize 5, twelve entries split into pages of 5, 5 and 2 rows. AllowSorting
            ' lets each column header sort by that column's SortExpression.
            grid.AllowPaging = True
            grid.AllowSorting = True
            grid.Skin = "Metro"
            ' Only the six columns added in __BuildControl__control19 are shown. Fields used only
            ' as data keys get no column.
            grid.AutoGenerateColumns = False
            ' Column resizing is also turned on through ClientSettings.Resizing; this attribute is
            ' an extra string setting on the grid itself.
            CType(grid, IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
            grid.ShowStatusBar = True
            grid.EnableLinqExpressions = False
            ' Five rows per page; the Advanced pager lets the user jump to a page and change the
            ' page size.
            grid.PageSize = 5
            grid.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.Advanced
            ' The master table is set up first, with its keys, load mode and columns, then
            ' grouping, client settings and the filter menu. Each helper only sets properties on
            ' the object it receives.
            __BuildControl__control18(grid.MasterTableView)
            __BuildControl__control62(grid.GroupingSettings)
            __BuildControl__control63(grid.ClientSettings)
            __BuildControl__control66(grid.FilterMenu)
            Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 5548, 6746, False})
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As LiteralControl
            ' Closes paddingContainer and innerPageContainer, the two divs still open after the
            ' grid.
            Dim literal As New LiteralControl(vbCrLf & "</div>" & vbCrLf & "            </div>" & vbCrLf & vbTab & vbTab)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12294, 32, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            ' Stored in the inherited MainPanel field and sized to 100 percent of its container in
            ' both directions. Everything from the title to the grid's closing divs lives inside
            ' it.
            Dim panel As New Telerik.Web.UI.RadAjaxPanel()
            MainPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim openingLiteral As LiteralControl
            Dim titleImage As WebControls.Image
            Dim introLiteral As LiteralControl
            Dim titleBlock As Telerik.Web.UI.RadCodeBlock
            Dim tableEndLiteral As LiteralControl
            Dim grid As Telerik.Web.UI.RadGrid
            Dim closingLiteral As LiteralControl
            Dim parser As IParserAccessor
            panel.Width = New Unit(100.0, UnitType.Percentage)
            panel.Height = New Unit(100.0, UnitType.Percentage)
            panel.CssClass = "mainPanel"
            ' The literal HTML is split across controls. control15 opens the page and title
            ' containers and control68 closes them. control16 opens a table that control17 closes,
            ' with RadCodeBlock1 inside its cell. Moving any of these calls breaks the markup
            ' nesting.
            openingLiteral = __BuildControl__control15()
            parser = panel
            parser.AddParsedSubObject(openingLiteral)
            ' The title image goes between control15, which opens the title div, and control16,
            ' whose text begins with two non-breaking spaces and the heading words. That order
            ' puts the icon just before the title text.
            titleImage = __BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            introLiteral = __BuildControl__control16()
            parser.AddParsedSubObject(introLiteral)
            titleBlock = __BuildControlRadCodeBlock1()
            parser.AddParsedSubObject(titleBlock)
            tableEndLiteral = __BuildControl__control17()
            parser.AddParsedSubObject(tableEndLiteral)
            grid = __BuildControlRadGrid1()
            parser.AddParsedSubObject(grid)
            closingLiteral = __BuildControl__control68()
            parser.AddParsedSubObject(closingLiteral)
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 4421, 7928, False})
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As LiteralControl
            ' Opens the popupFooter div, which sits outside MainPanel and holds the Close button.
            ' The first closing div tag in __BuildControl__control71 closes it.
            Dim literal As New LiteralControl(vbCrLf & "         " & vbCrLf & "     <div id=""popupFooter"" class=""popupFooter"">" & vbCrLf & "          ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12349, 72, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As LiteralControl
            Dim literal As New LiteralControl("Close")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12573, 5, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCloseButton() As LinkButton
            ' Stored in the inherited CloseButton field. The caption literal "Close" is its only
            ' child, and the stLink2 class plus a 22-pixel right margin set its look.
            Dim button As New LinkButton()
            CloseButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CloseButton"
            button.CssClass = "stLink2"
            button.CausesValidation = False
            ' Close_Window is defined in the RadCodeBlock2 script; renaming that function breaks
            ' this button. Because CausesValidation is False, closing never waits on validators.
            button.OnClientClick = "Close_Window();"
            CType(button, IAttributeAccessor).SetAttribute("style", "margin-right: 22px;")
            Dim captionLiteral As LiteralControl = __BuildControl__control70()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(captionLiteral)
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 12421, 174, False})
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As LiteralControl
            ' Closes popupFooter and then outerPageContainer, and sends an HTML comment about
            ' popup messages to the browser.
            Dim literal As New LiteralControl(vbCrLf & "    </div>" & vbCrLf &
                "        <!-- popupmessage is used to display a message from the bottom of the screen informing the user of certain progress to their actions -->" & vbCrLf &
                vbTab & vbTab & vbCrLf &
                vbTab & "</div>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12595, 173, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            ' Stored in the inherited form1 field. Every server control in the body is added under
            ' this form, because the script manager and the Ajax controls must sit inside a server
            ' form.
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim openingLiteral As LiteralControl = __BuildControl__control11()
            Dim closeLink As LinkButton
            Dim closingLiteral As LiteralControl
            Dim hidden As HiddenField
            Dim spacer1 As LiteralControl
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim spacer2 As LiteralControl
            Dim ajaxManager As Telerik.Web.UI.RadAjaxManager
            Dim containerLiteral As LiteralControl
            Dim panel As Telerik.Web.UI.RadAjaxPanel
            Dim footerLiteral As LiteralControl
            Dim parser As IParserAccessor = form
            ' The script manager must come before the Ajax manager and the Ajax panel, because
            ' both rely on it being on the page first.
            parser.AddParsedSubObject(openingLiteral)
            hidden = __BuildControlhdnBtnPostback()
            parser.AddParsedSubObject(hidden)
            spacer1 = __BuildControl__control12()
            parser.AddParsedSubObject(spacer1)
            scriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            spacer2 = __BuildControl__control13()
            parser.AddParsedSubObject(spacer2)
            ajaxManager = __BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            containerLiteral = __BuildControl__control14()
            parser.AddParsedSubObject(containerLiteral)
            ' Ajax updates replace only MainPanel's content; the footer and Close button below it
            ' are outside the panel and are not re-rendered by those updates.
            panel = __BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            footerLiteral = __BuildControl__control69()
            parser.AddParsedSubObject(footerLiteral)
            closeLink = __BuildControlCloseButton()
            parser.AddParsedSubObject(closeLink)
            closingLiteral = __BuildControl__control71()
            parser.AddParsedSubObject(closingLiteral)
            Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 3989, 8786, False})
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As LiteralControl
            ' Closes body and html; this is the last output the page writes, after the form.
            Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 12775, 20, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As passwords_shared_viewindividualpermissions_aspx)
            ' With ViewStateEncryptionMode Always, the page's view state is encrypted on every
            ' request whether or not any control asks for it. It is set before any child is
            ' created.
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            ' InitializeCulture runs before any child is built, so any culture it sets is in force
            ' while the tree is created and later, when the row handlers convert with
            ' CultureInfo.CurrentCulture.
            InitializeCulture()
            Dim docTypeLiteral As LiteralControl = __BuildControl__control2()
            Dim head As HtmlHead
            Dim bodyLiteral As LiteralControl
            Dim form As HtmlForm
            Dim endLiteral As LiteralControl
            Dim parser As IParserAccessor = __ctrl
            ' The children are added in document order: doctype and html opening, head, body
            ' opening, form, then the closing tags.
            parser.AddParsedSubObject(docTypeLiteral)
            head = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            bodyLiteral = __BuildControl__control10()
            parser.AddParsedSubObject(bodyLiteral)
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            endLiteral = __BuildControl__control72()
            parser.AddParsedSubObject(endLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base setup runs before anything else here, so the page's own initialization is
            ' complete before this class adds its resource pointer, controls and dependencies.
            MyBase.FrameworkInitialize()
            ' The string resource pointer must be set before the tree is built and rendered,
            ' because __Render__control8 reads its markup through WriteUTF8ResourceString.
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            ' Registers the two files from the constructor for this instance, after the control
            ' tree is built.
            AddWrappedFileDependencies(__fileDependencies)
            ' Request validation is turned off for the page, and its controls inherit that
            ' setting, so posted values are not screened by ASP.NET. Every value this page writes
            ' from session or row data goes through HtmlEncode at its own output point.
            Me.ValidateRequestMode = System.Web.UI.ValidateRequestMode.Disabled
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' The page type hash is mixed into view state validation. Changing this value makes
            ' view state posted from an earlier render fail to load.
            Return 1318845855
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As HttpContext)
            ' This only defers to the base class; all request handling comes from the inherited
            ' page.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
