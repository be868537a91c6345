Imports System.Reflection
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' The class the runtime instantiates for the .aspx file. It builds the page's control tree and
    ''' inherits the code-behind class, whose fields (litHead, Reason, NextButton and the others)
    ''' the builder methods below assign.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class passwords_shared_provideaccessreason2_aspx
        Inherits Global.passwords_shared_provideaccessreason2
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared by all instances of the page. The first constructor run reads the string resource
        ''' and the file dependency list, and later instances reuse them.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds whatever ReadStringResource returned for this page class. FrameworkInitialize
        ''' passes it to SetStringResourcePointer on each request, and the render delegate for
        ''' RadCodeBlock1 writes two slices of it by offset: 0 to 1932, then 1932 to 2335 (1932 +
        ''' 403). It must therefore be set before any instance renders.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Filled once in the constructor from the markup and code-behind paths, then handed to
        ''' AddWrappedFileDependencies in FrameworkInitialize for each new instance. All instances
        ''' share the same wrapped object instead of building it per request.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Each lookup yields Nothing when the tracing assembly cannot be loaded. That turns every
        ''' __PageInspector_ call in this class into a no-op, so rendering does not depend on the
        ''' assembly being present.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        ''' <summary>
        ''' Looked up on its own, like the other two helpers. Each wrapper checks only its own
        ''' field, so a missing begin or end helper silences just that wrapper while the other calls
        ''' still run.
        ''' </summary>
        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this member when only user code is
        ''' debugged. The builder methods and the overrides near the end carry the same attribute.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' The code-behind's constructor runs first, so its work is done before the virtual
            ' path and the shared state below are set.
            MyBase.New()
            ' Relative URLs in the page resolve against the folder of this path.
            Me.AppRelativeVirtualPath = "~/passwords/shared/provideaccessreason2.aspx"
            ' Only an instance that finds the flag False reads the resource and builds the
            ' dependency list, and later instances reuse the shared fields. The flag is set last,
            ' after both fields hold their values.
            If Not __initialized Then
                ' The resource is kept as an opaque object. Nothing in this class reads its text
                ' directly; only WriteUTF8ResourceString uses it, by offset and length.
                __stringResource = Me.ReadStringResource()
                ' The markup file and its code-behind file.
                Dim dependencies(1) As String
                dependencies(0) = "~/passwords/shared/provideaccessreason2.aspx"
                dependencies(1) = "~/passwords/shared/provideaccessreason2.aspx.vb"
                ' GetWrappedFileDependencies turns the two virtual paths into the form
                ' AddWrappedFileDependencies accepts. Adding a dependency means resizing the array
                ' and adding an entry above.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' Set only after both shared fields are assigned, so an instance that skips the
                ' block finds them filled.
                __initialized = True
            End If
            ' ScriptTimeout is in seconds, about 347 days here. ASP.NET applies it only when
            ' compilation debug is off.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False means handlers such as Page_Load are not bound by their names. The
        ''' code-behind must attach its handlers with Handles or AddHandler.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' Builds the first child of the page: blank lines, the HTML5 doctype and the opening
            ' html element. The head built by __BuildControlHead1 follows directly, and the html
            ' element stays open until the closing literal in __BuildControl__control57.
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' Every SetTraceData call in this class passes the control, Nothing, a start, a length
            ' and a flag. The spans run end to end: this one starts at 332 with length 68, and 332
            ' + 68 = 400 is where Head1's span begins. The flag is True for each LiteralControl
            ' and False for every other control.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 332, 68, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' With throwOnError False, Type.GetType returns Nothing instead of throwing when the
        ''' assembly or type is absent. With ignoreCase False, the type name must match exactly.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(helperName As String) As MethodInfo
            ' The type is given by its full assembly-qualified name, so it is found only when that
            ' exact assembly identity can be loaded. The lookup runs once for each of the three
            ' shared MethodInfo fields while they are initialized.
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' GetMethod with a name alone searches public members. When no public method has
                ' that name it returns Nothing, which disables the matching wrapper just as a
                ' missing type does.
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' The helper is invoked as a shared method, hence Nothing as the target. The call is
        ''' skipped entirely when the helper was not found.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                ' The parameters array is passed as the argument list, so its length and element
                ' types must suit the helper's signature. An exception thrown inside the helper
                ' reaches the caller wrapped in a TargetInvocationException, and this wrapper does
                ' not catch it.
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Called only from __RenderRadCodeBlock1, before each piece of output, with the writer,
        ''' the page path, a start, a length and a flag. Each of those calls is matched by an
        ''' EndRenderTracing call that passes the writer alone.
        ''' </summary>
        Private Sub __PageInspector_BeginRenderTracing(parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Closes the span opened by the last BeginRenderTracing call. The render delegate ends one
        ''' span before it begins the next, so the spans never overlap.
        ''' </summary>
        Private Sub __PageInspector_EndRenderTracing(parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            ' Builds the stylesheet link that opens the head. HtmlLink resolves the tilde in Href
            ' against the application root when it renders, so the link stays correct under any
            ' virtual directory.
            Dim ctrl As New HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            ' rel and type go into the control's attribute collection and are rendered as written,
            ' because HtmlLink has no typed properties for them.
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 434, 81, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            ' Loads jQuery and then the site library as plain text, so the browser runs them in
            ' the order of the two script tags. These src paths are root-relative and written
            ' unchanged, unlike the tilde paths that controls resolve.
            Dim ctrl As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 515, 171, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlTitle
            ' An empty title element. Nothing in this class adds text or children to it, so it
            ' renders empty unless the page title is set elsewhere.
            Dim ctrl As New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 686, 15, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            ' A Literal writes its Text into the head between the title and the style block. It
            ' renders nothing of its own while Text is empty.
            Dim ctrl As New Literal()
            ' Assigned to the field inherited from the code-behind before the ID is set, so code
            ' there reaches this control through litHead and needs no FindControl lookup.
            litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 703, 43, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            ' Placed after the stylesheet link, so its rules for html, body and form come later in
            ' the cascade. They win over linked rules of the same specificity.
            Dim ctrl As New LiteralControl(vbCrLf &
                "     <style type=""text/css"">" & vbCrLf &
                "        html,body,form " & vbCrLf &
                "        { " & vbCrLf &
                "        " & vbTab & "/* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. " & vbCrLf &
                "               To ensure the image scrolls we need 'position: absolute' on the wrapping table */" & vbCrLf &
                vbTab & "        overflow: auto; " & vbCrLf &
                vbTab & "        padding: 0;" & vbCrLf &
                "            margin: 0;" & vbCrLf &
                "            height: 100%; " & vbCrLf &
                "        } " & vbCrLf &
                "    </style>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 746, 481, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' RadCodeBlock lets the server code blocks in its markup sit inside the head. Its output
        ''' comes from the render delegate set below rather than from child controls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            ' Telerik's RadCodeBlock. It is assigned to the inherited RadCodeBlock1 field before
            ' its ID and render delegate are set.
            Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock1 = ctrl
            ctrl.ID = "RadCodeBlock1"
            ' With a render delegate in place, rendering this control calls __RenderRadCodeBlock1,
            ' passing the writer and this control as parameterContainer. No parsed children are
            ' added to it here.
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
            ' The span starts at 1227 with length 2915 and ends at 4142, inside Head1's span from
            ' 400 to 4154. The render delegate's own spans start at 1283, a little past this
            ' control's start.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1227, 2915, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Writes the head script in a fixed sequence: fixed text, the encoded ViewPassword value,
        ''' the first resource slice, one of two refresh calls, then the second resource slice.
        ''' Reordering these pieces breaks the script, because each piece continues the text of the
        ''' one before it.
        ''' </summary>
        Private Sub __RenderRadCodeBlock1(__w As HtmlTextWriter, parameterContainer As Control)
            ' Used only as an argument to the tracing helper. It never reaches the output.
            Const pagePath As String = "/Passwordstate8/passwords/shared/provideaccessreason2.aspx"
            ' The render spans follow one another without gaps: 1283 + 207 = 1490, where the
            ' ViewPassword span begins, and 1490 + 40 = 1530, where the first resource slice
            ' begins. Here the flag is True for fixed text and resource slices, and False for code
            ' spans such as the ViewPassword expression and the If, Else and End If.
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 1283, 207, True})
            ' The text ends inside an open single-quoted JavaScript string, so the next write must
            ' supply that string's content. ResizeWindow runs once the document is ready; this
            ' text does not define it, so a script the browser has loaded by then must.
            __w.Write(vbCrLf &
                "    <script type=""text/javascript"">" & vbCrLf & vbCrLf &
                "        $(document).ready(function(){    " & vbCrLf &
                "                ResizeWindow();" & vbCrLf &
                "        });" & vbCrLf & vbCrLf &
                "        function pageLoad(sender, args) {" & vbCrLf &
                "            var ViewPassword = '")
            ' Each EndRenderTracing in this method closes exactly the span begun just before it.
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            ' Starts the span of length 40 for the ViewPassword expression, flagged False as code.
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 1490, 40, False})
            ' JavaScriptStringEncode escapes quotes, backslashes and control characters, so the
            ' query value stays inside the single-quoted literal opened just before it. A missing
            ' ViewPassword writes nothing, and the literal stays empty.
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request.QueryString("ViewPassword")))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 1530, 1932, True})
            ' Writes the string resource from offset 0 with length 1932. The slice after the
            ' branch starts at 1932, so the two ranges must stay adjacent.
            Me.WriteUTF8ResourceString(__w, 0, 1932, True)
            ' The first resource slice spans 1530 to 3462 (1530 + 1932), and 3462 is where the
            ' span for the NavFrom test begins.
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            ' The span starting at 3462 with length 62 covers the If test itself. It ends at 3524,
            ' where the text of the first branch begins.
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 3462, 62, False})
            ' A missing NavFrom is Nothing, which VB compares equal only to an empty string. A
            ' request without it therefore takes the Else branch and refreshes the passwords grid.
            If Request.QueryString("NavFrom") = "PasswordsHome" Then
                ' Tracing for the If test ends before the branch writes, so the branch text gets
                ' its own span.
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 3524, 87, True})
                ' The call goes through the top window's shell_frame. The page must be opened
                ' where that frame exists and defines refreshHomePageGrids, and
                ' refreshPasswordsGrid in the Else branch.
                __w.Write(vbCrLf & "                    top.frames['shell_frame'].refreshHomePageGrids('');" & vbCrLf & "            ")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                ' Begins the span of length 10 that reaches the Else at 3621. Control then jumps
                ' past the Else block, so the shared call after End If closes this span.
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 3611, 10, False})
            Else
                ' Closes the span of the If test on this path too. Only one branch runs, and each
                ' branch must end the span opened before the test.
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 3621, 83, True})
                ' Uses the same frame path as the first branch but calls refreshPasswordsGrid.
                ' Both calls pass an empty string.
                __w.Write(vbCrLf & "                top.frames['shell_frame'].refreshPasswordsGrid('');" & vbCrLf & "            ")
                Me.__PageInspector_EndRenderTracing(New Object() {__w})
                ' Begins the span for End If at 3704, which the shared call after the If block
                ' closes.
                Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 3704, 12, False})
            End If
            ' Closes whichever span the branch taken left open: the one at 3611 after the first
            ' branch, or the one at 3704 after the Else.
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, pagePath, 3716, 403, True})
            ' The second slice starts at offset 1932, where the first slice ended, and has length
            ' 403. Together the two slices write the resource from 0 to 2335, with the branch
            ' output between them.
            Me.WriteUTF8ResourceString(__w, 1932, 403, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        ''' <summary>
        ''' Children render in the order they are added. The jQuery script in control4 must come
        ''' before RadCodeBlock1, because the code block's script calls $(document).ready as soon as
        ''' it is parsed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' The tag name head is passed to the constructor. This HtmlHead is what Page.Header
            ' returns, and the page adds head content to it, such as a title set on the page.
            Dim ctrl As New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            ' AddParsedSubObject adds each built child to the head's Controls collection in the
            ' order of these calls.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControllitHead())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock1())
            ' The head spans 400 to 4154 (400 + 3754), and 4154 is where the body opening literal
            ' begins.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 400, 3754, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            ' Opens the body. The body element is plain text, not a server control, and it stays
            ' open until the final literal.
            Dim ctrl As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4154, 14, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            ' Whitespace between the form's opening tag and the script manager, kept as a
            ' LiteralControl so the output follows the markup text.
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4200, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            ' Telerik's RadScriptManager. It is the first control inside form1, ahead of
            ' RadAjaxManager1 and the ajax panels, which rely on a script manager being on the
            ' page.
            Dim ctrl As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds, so a partial postback may run for up to one hour
            ' (3600 s) before the client gives up on it.
            ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4206, 119, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4325, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            ' Telerik's RadAjaxManager. ApplyStyleSheetSkin runs before the ID and attribute are
            ' set, the same order the other skinnable controls in this class use.
            Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
            RadAjaxManager1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxManager1"
            ' Here the timeout is passed as a plain string attribute, not through a typed property
            ' as on RadScriptManager1.
            CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4331, 168, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            ' This absolutely positioned table is the wrapping table the style block in the head
            ' refers to. Changing its position style undoes the scrolling that style block
            ' describes.
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf &
                "   <table cellpadding=""0"" cellspacing=""0"" border=""0"" style=""position: absolute;"">" & vbCrLf &
                "   <tr>" & vbCrLf &
                "    <td valign=""top"">" & vbCrLf & vbCrLf &
                "<div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf &
                "        ")
            ' This literal spans 4499 to 4721 (4499 + 222), and 4721 is where MainPanel begins.
            ' The table, row, cell and outerPageContainer div it opens are closed only by
            ' __BuildControl__control56, after MainPanel and all the hidden fields.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4499, 222, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As LiteralControl
            ' First child of MainPanel. It opens innerPageContainer, paddingContainer and the
            ' title div. The title div closes in __BuildControl__control12 and the other two close
            ' in __BuildControl__control23, so the markup MainPanel renders is balanced on its
            ' own.
            Dim ctrl As New LiteralControl(vbCrLf &
                "        <div id=""innerPageContainer"" class=""innerPageContainer"">" & vbCrLf &
                "     <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "    <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4821, 150, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
            ' An Image renders as an img element inside the title div, ahead of the heading text
            ' in the next literal.
            Dim ctrl As New System.Web.UI.WebControls.Image()
            Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ' The tilde path is resolved against the application root when the image renders.
            ctrl.ImageUrl = "~/images/black-alert-16.png"
            ' Baseline renders as the img element's align attribute, which lines the icon up with
            ' the title text.
            ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4971, 101, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As LiteralControl
            ' Closes the title div opened in __BuildControl__control11 and draws a 250 px line
            ' under it, before the instruction text.
            Dim ctrl As New LiteralControl("&nbsp;Provide Reason for Access</div> " & vbCrLf &
                "    <div class=""line"" style=""width: 250px;""></div>  " & vbCrLf & vbCrLf &
                "        Please provide a reason why you need to view, edit or copy this Password.<br /><br /><br />" & vbCrLf &
                "        " & vbCrLf &
                "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5072, 215, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As LiteralControl
            ' Opens the wrapper div as the first child of RadAjaxPanel1. __BuildControl__control22
            ' closes it as that panel's last child.
            Dim ctrl As New LiteralControl(vbCrLf & "        <div id=""wrapper"" style=""text-align: left;"">" & vbCrLf & vbCrLf & "           ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5343, 69, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As Telerik.Web.UI.RadTab
            ' The single tab of RadTabStrip1. It has no ID and no server field, so code reaches it
            ' only through the strip's Tabs collection.
            Dim ctrl As New Telerik.Web.UI.RadTab()
            ' ApplyStyleSheetSkin runs before the properties are set, so values set in these
            ' builders override any stylesheet theme skin.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.Text = "Password Access"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5628, 56, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(__ctrl As Telerik.Web.UI.RadTabCollection)
            ' Adds the tab built above directly to the strip's Tabs collection. Tabs are not added
            ' through AddParsedSubObject.
            __ctrl.Add(Me.__BuildControl__control15())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
            ' Telerik's RadTabStrip, 637 px wide, with its tabs along the top.
            Dim ctrl As New Telerik.Web.UI.RadTabStrip()
            RadTabStrip1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadTabStrip1"
            ctrl.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTop
            ctrl.SelectedIndex = 0
            ctrl.Width = New Unit(637, UnitType.Pixel)
            ' Links the strip to RadMultiPage1 by ID. Both start at SelectedIndex 0, and the
            ' single tab maps to the single PasswordDetailsPage view, so adding a tab needs a
            ' matching page view in the same position.
            ctrl.MultiPageID = "RadMultiPage1"
            ' Metro names the skin the tab strip uses for its look. No other control in this class
            ' sets a Skin.
            ctrl.Skin = "Metro"
            ' Tab clicks do not run validation, so switching tabs is not blocked by an empty
            ' Reason.
            ctrl.CausesValidation = False
            ' Tabs are added after the strip's properties are set, including SelectedIndex 0,
            ' which refers to the tab added here.
            Me.__BuildControl__control14(ctrl.Tabs)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5412, 325, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5737, 116, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "        <!-- Beginning of Password Details Tab -->" & vbCrLf & "        " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5972, 74, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            ' Opens a padded div and a two-column table. The first cell is 70 px wide for the
            ' label, and the second is 480 px to match the Reason text box width.
            ' __BuildControl__control20 closes them.
            Dim ctrl As New LiteralControl(vbCrLf &
                "            <div style=""padding-left: 15px; padding-right: 15px; padding-top: 15px; padding-bottom: 0px;"">" & vbCrLf &
                "            " & vbCrLf &
                "                 <table cellpadding=""0"" cellspacing=""0"" border=""0"">" & vbCrLf &
                "                    <tr>" & vbCrLf &
                "                    <td style=""width: 70px; vertical-align: top;"">" & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6107, 311, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            ' The Label renders as a span with the text Reason followed by a colon. It has no
            ' AssociatedControlID, so it is not tied to the text box as an HTML label element.
            Dim ctrl As New Label()
            Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            ctrl.Text = "Reason :"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6418, 66, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            ' Follows the label inside the first cell with an asterisk in the requiredField class,
            ' then closes that cell and opens the 480 px input cell.
            Dim ctrl As New LiteralControl("<span class=""requiredField"">*</span></td>" & vbCrLf &
                "                    <td style=""width: 480px;"">" & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6484, 115, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlReason() As TextBox
            ' The only input the user sees on the page. The validator checks its posted Text, and
            ' the code-behind can read that text through the inherited Reason field.
            Dim ctrl As New TextBox()
            Reason = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Reason"
            ctrl.Width = New Unit(480, UnitType.Pixel)
            ' SingleLine renders an input element of type text, which is what the maxlength of 100
            ' below applies to.
            ctrl.TextMode = TextBoxMode.SingleLine
            ' Rendered as the maxlength attribute, so the limit of 100 characters is applied by
            ' the browser while the user types.
            ctrl.MaxLength = 100
            ' Key code 13 is Enter. The handler calls GotoNextButton and returns false, so the
            ' browser does not submit the form on its own.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeydown", "if (event.keyCode == 13) { GotoNextButton(); return false; }")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6599, 179, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            ' Closes the input cell, row, table and padded div opened in
            ' __BuildControl__control18, with a line break before the div ends.
            Dim ctrl As New LiteralControl("</td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                </table>" & vbCrLf & vbCrLf &
                "                <br />                " & vbCrLf &
                "            </div>" & vbCrLf &
                "            " & vbCrLf &
                "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6778, 144, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordDetailsPage() As Telerik.Web.UI.RadPageView
            ' The only view in RadMultiPage1. It holds the Reason label and text box that the
            ' validator further down checks by ID.
            Dim ctrl As New Telerik.Web.UI.RadPageView()
            ' Assigned to the inherited PasswordDetailsPage field. Its children are added in
            ' layout order: opening markup, label, asterisk, text box and closing markup.
            PasswordDetailsPage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PasswordDetailsPage"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(Me.__BuildControlLabel1())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            parser.AddParsedSubObject(Me.__BuildControlReason())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6046, 898, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "        <!-- End of Password Details Tab -->" & vbCrLf & "       " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6944, 67, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
            Dim ctrl As New Telerik.Web.UI.RadMultiPage()
            ' Width 635 px against the tab strip's 637 px, and a fixed height of 70 px for the
            ' single reason row.
            RadMultiPage1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadMultiPage1"
            ctrl.SelectedIndex = 0
            ctrl.CssClass = "multiPage"
            ctrl.Width = New Unit(635, UnitType.Pixel)
            ctrl.Height = New Unit(70, UnitType.Pixel)
            ' The page view is the middle of three children. The two literals around it carry the
            ' HTML comments that mark where the tab's content begins and ends.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControlPasswordDetailsPage())
            parser.AddParsedSubObject(Me.__BuildControl__control21())
            ' The multipage spans 5853 to 7034 (5853 + 1181), and 7034 is where the literal that
            ' closes the wrapper div begins.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5853, 1181, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As LiteralControl
            ' Closes the wrapper div opened in __BuildControl__control13. This is the last child
            ' of RadAjaxPanel1.
            Dim ctrl As New LiteralControl(" " & vbCrLf & vbCrLf & "        </div>" & vbCrLf & "       ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7034, 28, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxPanel1() As Telerik.Web.UI.RadAjaxPanel
            ' Telerik's RadAjaxPanel nested inside MainPanel. It holds the wrapper div, the tab
            ' strip and the multipage, while the Next and Cancel buttons sit outside it in
            ' MainPanel.
            Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
            RadAjaxPanel1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxPanel1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control13())
            parser.AddParsedSubObject(Me.__BuildControlRadTabStrip1())
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControlRadMultiPage1())
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            ' The panel spans 5287 to 7085 (5287 + 1798), and 7085 is where the footer literal
            ' begins.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5287, 1798, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            ' Closes paddingContainer and innerPageContainer from __BuildControl__control11, then
            ' opens the popupFooter div that holds Next and Cancel. __BuildControl__control27
            ' closes that div.
            Dim ctrl As New LiteralControl(vbCrLf &
                "     </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                "         <div id=""popupFooter"" class=""popupFooter"">" & vbCrLf &
                "             ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7085, 101, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            ' The link text of NextButton, added as its only child.
            Dim ctrl As New LiteralControl("Next")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7252, 4, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlNextButton() As LinkButton
            ' CausesValidation keeps its default of True here, so clicking Next runs
            ' Reason_RequiredFieldValidator first.
            Dim ctrl As New LinkButton()
            ' Assigned to the inherited NextButton field. A LinkButton renders an anchor whose
            ' href posts the form back through script, so the button needs script enabled in the
            ' browser.
            NextButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "NextButton"
            ctrl.CssClass = "stLink2"
            Dim parser As IParserAccessor = ctrl
            ' The text is a child control rather than the Text property, so the anchor's content
            ' comes from this LiteralControl.
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7186, 87, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "             ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7273, 15, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            ' The link text of CancelButton, added as its only child.
            Dim ctrl As New LiteralControl("Cancel")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7441, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCancelButton() As LinkButton
            Dim ctrl As New LinkButton()
            ' Assigned to the inherited CancelButton field. Its OnClientClick script runs in the
            ' browser before the postback.
            CancelButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CancelButton"
            ctrl.CssClass = "stLink2"
            ' Cancel skips validation, so it works while Reason is empty.
            ctrl.CausesValidation = False
            ' The script does not return false, so the postback still follows the CancelButton()
            ' call.
            ctrl.OnClientClick = "CancelButton();"
            ' The inline style adds 20 px of space to the right of Cancel, just before the footer
            ' div closes.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 20px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7288, 176, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        </div>  " & vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7464, 25, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
            ' Telerik's RadAjaxPanel, sized to 100 % of its container in both directions and given
            ' the mainPanel class.
            MainPanel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MainPanel"
            ctrl.Width = New Unit(100, UnitType.Percentage)
            ctrl.Height = New Unit(100, UnitType.Percentage)
            ctrl.CssClass = "mainPanel"
            Dim parser As IParserAccessor = ctrl
            ' The order of these calls matters because the literals open and close divs across
            ' them: title markup, icon, instruction text, RadAjaxPanel1, footer markup, then the
            ' two buttons.
            parser.AddParsedSubObject(Me.__BuildControl__control11())
            parser.AddParsedSubObject(Me.__BuildControlImage2())
            parser.AddParsedSubObject(Me.__BuildControl__control12())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxPanel1())
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            parser.AddParsedSubObject(Me.__BuildControlNextButton())
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControlCancelButton())
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            ' MainPanel spans 4721 to 7512 (4721 + 2791), and 7512 is where the hidden fields
            ' literal begins.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4721, 2791, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            ' Starts the block of form fields after MainPanel. The HTML comment in this literal is
            ' sent to the browser.
            Dim ctrl As New LiteralControl(vbCrLf & "     <!-- Beginning Hidden Fields -->" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7512, 49, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Controls with Visible False are not rendered at all, so the browser never sees or posts
        ''' them. A value set on the server comes back on postback only through view state, which
        ''' this page always encrypts. The same holds for all generator settings down to
        ''' PG_SeparateWordsWith.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPG_IncludeAlphaSpecial() As CheckBox
            Dim ctrl As New CheckBox()
            ' Assigned to the inherited PG_IncludeAlphaSpecial field, so the code-behind can read
            ' or set it even though it is not rendered.
            PG_IncludeAlphaSpecial = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PG_IncludeAlphaSpecial"
            ' An explicit empty Text means no caption label would appear beside the check box if
            ' it were made visible.
            ctrl.Text = ""
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7561, 83, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7644, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPG_IncludeWordPhrases() As CheckBox
            Dim ctrl As New CheckBox()
            PG_IncludeWordPhrases = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PG_IncludeWordPhrases"
            ctrl.Text = ""
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7654, 82, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7736, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMinLength() As TextBox
            Dim ctrl As New TextBox()
            ' Assigned to the inherited MinLength field. Its 50 px width takes effect only while
            ' Visible is True.
            MinLength = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MinLength"
            ctrl.Width = New Unit(50, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7746, 84, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7830, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMaxLength() As TextBox
            Dim ctrl As New TextBox()
            ' MaxLength here is the page field that holds this TextBox. It has nothing to do with
            ' the MaxLength property set to 100 on Reason.
            MaxLength = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MaxLength"
            ctrl.Width = New Unit(50, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7840, 84, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7924, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLowerCaseChars() As CheckBox
            Dim ctrl As New CheckBox()
            LowerCaseChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LowerCaseChars"
            ' Lower-case is the check box caption, rendered as a label beside it only while the
            ' control is visible.
            ctrl.Text = "Lower-case"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7934, 85, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8019, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpperCaseChars() As CheckBox
            Dim ctrl As New CheckBox()
            UpperCaseChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "UpperCaseChars"
            ctrl.Text = "Upper-case"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8029, 85, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8114, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlNumberChars() As CheckBox
            Dim ctrl As New CheckBox()
            NumberChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "NumberChars"
            ctrl.Text = "Numbers"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8124, 79, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8203, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlIncludeHigherAlphaRatio() As CheckBox
            Dim ctrl As New CheckBox()
            ' No Text is set, so this check box has no caption, unlike LowerCaseChars,
            ' UpperCaseChars and NumberChars.
            IncludeHigherAlphaRatio = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "IncludeHigherAlphaRatio"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8213, 76, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8289, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlIncludeAmbiguousChars() As CheckBox
            Dim ctrl As New CheckBox()
            IncludeAmbiguousChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "IncludeAmbiguousChars"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8299, 74, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8373, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlIncludeSpecialChars() As CheckBox
            Dim ctrl As New CheckBox()
            IncludeSpecialChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "IncludeSpecialChars"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8383, 72, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8455, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpecialChars() As TextBox
            Dim ctrl As New TextBox()
            SpecialChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SpecialChars"
            ' Like BracketChars and the four PG_ text boxes, it is 250 px wide and hidden, and
            ' code reaches it through the inherited SpecialChars field.
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8465, 88, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8553, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlIncludeBrackets() As CheckBox
            Dim ctrl As New CheckBox()
            IncludeBrackets = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "IncludeBrackets"
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8563, 68, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8631, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBracketChars() As TextBox
            Dim ctrl As New TextBox()
            BracketChars = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "BracketChars"
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8641, 88, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8729, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPG_NumberOfWords() As TextBox
            Dim ctrl As New TextBox()
            PG_NumberOfWords = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PG_NumberOfWords"
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8739, 92, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8831, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPG_MaximumWordLength() As TextBox
            Dim ctrl As New TextBox()
            PG_MaximumWordLength = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PG_MaximumWordLength"
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8841, 96, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8937, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPG_PrefixAppendWords() As TextBox
            Dim ctrl As New TextBox()
            PG_PrefixAppendWords = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PG_PrefixAppendWords"
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8947, 96, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9043, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPG_SeparateWordsWith() As TextBox
            Dim ctrl As New TextBox()
            PG_SeparateWordsWith = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PG_SeparateWordsWith"
            ctrl.Width = New Unit(250, UnitType.Pixel)
            ctrl.Visible = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9053, 96, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9149, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHidden_Title() As TextBox
            Dim ctrl As New TextBox()
            Hidden_Title = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Hidden_Title"
            ' Unlike the Visible False controls above, display: none still renders and posts this
            ' text box. Script on the page can therefore read and set it, and its value comes back
            ' on every postback. The same applies to Hidden_UserName and Hidden_Description.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9159, 83, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As LiteralControl
            Dim ctrl As New LiteralControl(" " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9242, 11, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHidden_UserName() As TextBox
            Dim ctrl As New TextBox()
            Hidden_UserName = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Hidden_UserName"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9253, 86, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As LiteralControl
            Dim ctrl As New LiteralControl(" " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9339, 11, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHidden_Description() As TextBox
            Dim ctrl As New TextBox()
            Hidden_Description = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Hidden_Description"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9350, 89, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As LiteralControl
            ' Ends the hidden fields block. The note about AddAuditLink in this literal reaches
            ' the browser as an HTML comment.
            Dim ctrl As New LiteralControl(" " & vbCrLf &
                "    <!-- End Hidden Fields -->" & vbCrLf &
                "        " & vbCrLf &
                "         <!-- AddAuditLink, in this instance, is only used to help display the popup message as we don't need to add an audit record to the database for copying a password to the clipboard. -->" & vbCrLf &
                "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9439, 248, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhiddenPasswordField() As HtmlInputHidden
            ' An HtmlInputHidden is rendered as an input element. Its value is part of the
            ' returned HTML and is posted back with the form.
            Dim ctrl As New HtmlInputHidden()
            ' Assigned to the inherited hiddenPasswordField field. The server reads the posted
            ' value back through its Value property.
            hiddenPasswordField = ctrl
            ctrl.ID = "hiddenPasswordField"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9687, 63, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9750, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidingClass() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' Follows the same pattern as hiddenPasswordField: an input of type hidden whose value
            ' passes between browser script and the server.
            hidingClass = ctrl
            ctrl.ID = "hidingClass"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9760, 55, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9815, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDomainorHostField() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' Another hidden input, reachable through the inherited DomainorHostField field.
            DomainorHostField = ctrl
            ctrl.ID = "DomainorHostField"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9825, 61, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9886, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlQueryADButton() As LinkButton
            Dim ctrl As New LinkButton()
            ' Assigned to the inherited QueryADButton field. It has no text or child controls, so
            ' it renders an anchor with no visible content, and its postbacks run no validators.
            QueryADButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "QueryADButton"
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9896, 92, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9988, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlStartSaveAndSync() As LinkButton
            Dim ctrl As New LinkButton()
            StartSaveAndSync = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "StartSaveAndSync"
            ' No control on this page sets a ValidationGroup, so this button is held to the same
            ' Reason requirement as Next.
            ctrl.CausesValidation = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9998, 94, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10092, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAddAuditLink() As LinkButton
            Dim ctrl As New LinkButton()
            ' Like QueryADButton, it has no text or children, so it shows no visible content.
            AddAuditLink = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "AddAuditLink"
            ' Skips validation, so its postback goes through even while Reason is empty.
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10102, 91, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        " & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10193, 16, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlReason_RequiredFieldValidator() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            Reason_RequiredFieldValidator = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Reason_RequiredFieldValidator"
            ' Display None keeps the message out of the page layout, and ValidationSummary1 shows
            ' it as an alert box instead. A reason made only of spaces also fails, because the
            ' validator trims the value before comparing it with the empty initial value.
            ctrl.Display = ValidatorDisplay.None
            ' Refers to the text box by its ID string. Renaming Reason without changing this value
            ' makes the page fail when the validator looks up the control.
            ctrl.ControlToValidate = "Reason"
            ' ValidationSummary1 lists this text in its alert. No Text is set and Display is None,
            ' so nothing appears next to the text box.
            ctrl.ErrorMessage = "Reason is a required field"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10209, 191, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10400, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            ' Assigned to the inherited ValidationSummary1 field. It collects the ErrorMessage of
            ' each failed validator; Reason_RequiredFieldValidator is the only validator built in
            ' this class.
            Dim ctrl As New ValidationSummary()
            ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ' ShowMessageBox True with ShowSummary False means validation errors appear only as a
            ' browser alert, never as text in the page.
            ctrl.ShowMessageBox = True
            ctrl.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10406, 106, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As LiteralControl
            ' Closes the outerPageContainer div, cell, row and absolutely positioned table opened
            ' in __BuildControl__control10.
            Dim ctrl As New LiteralControl(vbCrLf &
                "    </div>" & vbCrLf &
                "    </td>" & vbCrLf &
                "    </tr>" & vbCrLf &
                "    </table>" & vbCrLf &
                "     " & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10512, 61, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            ' form1 is the page's server form. Every postback control built here, from the script
            ' manager to the validation summary, sits inside it.
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            ' All fields posted back sit inside form1, including the hidden inputs after
            ' MainPanel. Anything moved outside the form is no longer posted.
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            ' The script manager comes before RadAjaxManager1 and MainPanel, so it is in the tree
            ' ahead of the controls that depend on it.
            parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control10())
            ' MainPanel carries all the visible content, between the opening of the wrapping table
            ' and the hidden fields.
            parser.AddParsedSubObject(Me.__BuildControlMainPanel())
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            ' The generator settings follow, each separated by a whitespace literal. With Visible
            ' False, only that whitespace reaches the output.
            parser.AddParsedSubObject(Me.__BuildControlPG_IncludeAlphaSpecial())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            parser.AddParsedSubObject(Me.__BuildControlPG_IncludeWordPhrases())
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(Me.__BuildControlMinLength())
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            parser.AddParsedSubObject(Me.__BuildControlMaxLength())
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            parser.AddParsedSubObject(Me.__BuildControlLowerCaseChars())
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            parser.AddParsedSubObject(Me.__BuildControlUpperCaseChars())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlNumberChars())
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(Me.__BuildControlIncludeHigherAlphaRatio())
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            parser.AddParsedSubObject(Me.__BuildControlIncludeAmbiguousChars())
            parser.AddParsedSubObject(Me.__BuildControl__control37())
            parser.AddParsedSubObject(Me.__BuildControlIncludeSpecialChars())
            parser.AddParsedSubObject(Me.__BuildControl__control38())
            parser.AddParsedSubObject(Me.__BuildControlSpecialChars())
            parser.AddParsedSubObject(Me.__BuildControl__control39())
            parser.AddParsedSubObject(Me.__BuildControlIncludeBrackets())
            parser.AddParsedSubObject(Me.__BuildControl__control40())
            parser.AddParsedSubObject(Me.__BuildControlBracketChars())
            parser.AddParsedSubObject(Me.__BuildControl__control41())
            parser.AddParsedSubObject(Me.__BuildControlPG_NumberOfWords())
            parser.AddParsedSubObject(Me.__BuildControl__control42())
            parser.AddParsedSubObject(Me.__BuildControlPG_MaximumWordLength())
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            parser.AddParsedSubObject(Me.__BuildControlPG_PrefixAppendWords())
            parser.AddParsedSubObject(Me.__BuildControl__control44())
            parser.AddParsedSubObject(Me.__BuildControlPG_SeparateWordsWith())
            parser.AddParsedSubObject(Me.__BuildControl__control45())
            ' The three text boxes styled display none come next, then the three hidden inputs,
            ' all inside form1 so their values post back.
            parser.AddParsedSubObject(Me.__BuildControlHidden_Title())
            parser.AddParsedSubObject(Me.__BuildControl__control46())
            parser.AddParsedSubObject(Me.__BuildControlHidden_UserName())
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            parser.AddParsedSubObject(Me.__BuildControlHidden_Description())
            parser.AddParsedSubObject(Me.__BuildControl__control48())
            parser.AddParsedSubObject(Me.__BuildControlhiddenPasswordField())
            parser.AddParsedSubObject(Me.__BuildControl__control49())
            parser.AddParsedSubObject(Me.__BuildControlhidingClass())
            parser.AddParsedSubObject(Me.__BuildControl__control50())
            parser.AddParsedSubObject(Me.__BuildControlDomainorHostField())
            parser.AddParsedSubObject(Me.__BuildControl__control51())
            ' The three link buttons with no text follow the hidden inputs, then the validator and
            ' its summary.
            parser.AddParsedSubObject(Me.__BuildControlQueryADButton())
            parser.AddParsedSubObject(Me.__BuildControl__control52())
            parser.AddParsedSubObject(Me.__BuildControlStartSaveAndSync())
            parser.AddParsedSubObject(Me.__BuildControl__control53())
            parser.AddParsedSubObject(Me.__BuildControlAddAuditLink())
            parser.AddParsedSubObject(Me.__BuildControl__control54())
            parser.AddParsedSubObject(Me.__BuildControlReason_RequiredFieldValidator())
            parser.AddParsedSubObject(Me.__BuildControl__control55())
            parser.AddParsedSubObject(Me.__BuildControlValidationSummary1())
            parser.AddParsedSubObject(Me.__BuildControl__control56())
            ' The form spans 4168 to 10580 (4168 + 6412), and 10580 is where the literal closing
            ' body and html begins.
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4168, 6412, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As LiteralControl
            ' The last child of the page. It closes body and html, which were opened as plain text
            ' in __BuildControl__control7 and __BuildControl__control2.
            Dim ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10580, 18, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As passwords_shared_provideaccessreason2_aspx)
            ' Set before any control is built, so view state for every control is encrypted,
            ' including the Visible False generator settings.
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            ' Runs before the controls are created, so any culture set by the code-behind is in
            ' effect while they are built.
            Me.InitializeCulture()
            ' The page itself is the root of the tree, so each child built below goes into the
            ' page's Controls collection.
            Dim parser As IParserAccessor = __ctrl
            ' Children are added in document order: the doctype and html opening, head, body
            ' opening, form, then the closing tags.
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(Me.__BuildControl__control57())
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base method runs first. This override then sets the resource pointer, builds the
            ' control tree, adds the dependencies and arms input validation, in that order.
            MyBase.FrameworkInitialize()
            ' The resource pointer must be set before rendering, because RadCodeBlock1 writes
            ' slices of this resource by offset.
            Me.SetStringResourcePointer(__stringResource, 0)
            ' The tree is built before the file dependencies are added and request validation is
            ' armed. Property values set in the builders are therefore in place before the page
            ' lifecycle begins.
            Me.__BuildControlTree(Me)
            ' Adds the shared dependency list prepared during the first constructor run. The list
            ' is not rebuilt for each request.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' ValidateInput only arms request validation. Form, QueryString and Cookies are
            ' checked the first time they are read afterwards, including the ViewPassword and
            ' NavFrom reads during rendering. Input that looks like markup then raises
            ' HttpRequestValidationException.
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' This value feeds the view state check on postback. Changing it makes view state
            ' rendered under the old value fail validation.
            Return -1981834949
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            ' Hands the request to the base page, which runs the whole page lifecycle, including
            ' FrameworkInitialize above.
            MyBase.ProcessRequest(context)
        End Sub

    End Class
End Namespace
