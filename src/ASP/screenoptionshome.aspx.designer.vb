Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP

<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class preferences_screenoptionshome_aspx
    Inherits Global.preferences_screenoptionshome

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/preferences/screenoptionshome.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies As String() = New String() {"~/preferences/screenoptionshome.aspx", "~/preferences/screenoptionshome.aspx.vb"}
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "~/App_Themes/Menu.Metro.css"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Return New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf)
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlTitle
        Return New HtmlTitle()
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Literal
        Dim ctrl As New Literal()
        Me.litHead = ctrl
        ctrl.ID = "litHead"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control7))
        Return ctrl
    End Function

    Private Sub __Render__control7(__w As HtmlTextWriter, parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 349, True)
        __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
        Me.WriteUTF8ResourceString(__w, 349, 996, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As LiteralControl
        Return New LiteralControl(vbCrLf &
            "<script type=""text/javascript"">" & vbCrLf &
            vbCrLf &
            "    function pageLoad(sender, args) {" & vbCrLf &
            "         " & vbCrLf &
            "        //Only perform the following on initial page load, not postback" & vbCrLf &
            "        if (!args.get_isPartialLoad()) {" & vbCrLf &
            "            //We need to set the height of the paddingContainer so the window can be resized correctly" & vbCrLf &
            "            if (document.getElementById('UserAccountPolicyLabel'))" & vbCrLf &
            "                $('#paddingContainer').height(590);" & vbCrLf &
            "            else" & vbCrLf &
            "                $('#paddingContainer').height(550);" & vbCrLf &
            vbCrLf &
            "            ResizeWindow();" & vbCrLf &
            "        }" & vbCrLf &
            "    }" & vbCrLf &
            vbCrLf &
            "    //Automatically resize the window. The resize functionality differs to the EditPassword page in the following way:" & vbCrLf &
            "    //* Height on telerik:RadMultiPage" & vbCrLf &
            "    //* float: left; on inner Divs inside RadPageViews" & vbCrLf &
            "    //* fixed height on paddingContainer" & vbCrLf &
            "    //* ResizeWindow references popupFooter instead of bottomPositionDivx" & vbCrLf &
            "    //* ResizeWindow only needs to resize if the window is too large for the screen resolution - because it's a fixed height" & vbCrLf &
            "    function ResizeWindow() {" & vbCrLf &
            "        //Get the Rad Window" & vbCrLf &
            "        var oWindow = GetRadWindow();" & vbCrLf &
            "        var BrowserHeight = $(window.top).height();" & vbCrLf &
            "        var x = parseInt(getOffset(document.getElementById('popupFooter')).top);" & vbCrLf &
            "            var height = parseInt(x + 100);" & vbCrLf &
            vbCrLf &
            "            if (height > BrowserHeight) {" & vbCrLf &
            "                //Since the RadWindow is higher than the browser window, we need to allow overflow to occur" & vbCrLf &
            "                changecss('html', 'overflow', 'auto')" & vbCrLf &
            "                changecss('body', 'overflow', 'auto')" & vbCrLf &
            "                changecss('form', 'overflow', 'auto')" & vbCrLf &
            vbCrLf &
            "                oWindow.set_height(BrowserHeight - 20);" & vbCrLf &
            "            }" & vbCrLf &
            "            else {" & vbCrLf &
            "                //Resize the window to the height of the paddingContainer, plus 80px" & vbCrLf &
            "                oWindow.set_height($('#paddingContainer').height() + 80); " & vbCrLf &
            "            }" & vbCrLf &
            vbCrLf &
            "             oWindow.center();" & vbCrLf &
            "    }" & vbCrLf &
            vbCrLf &
            "    function getOffset(el) {" & vbCrLf &
            "        var _x = 0;" & vbCrLf &
            "        var _y = 0;" & vbCrLf &
            "        while (el && !isNaN(el.offsetLeft) && !isNaN(el.offsetTop)) {" & vbCrLf &
            "            _x += el.offsetLeft - el.scrollLeft;" & vbCrLf &
            "            _y += el.offsetTop - el.scrollTop;" & vbCrLf &
            "            el = el.offsetParent;" & vbCrLf &
            "        }" & vbCrLf &
            "        return { top: _y, left: _x };" & vbCrLf &
            "    }" & vbCrLf &
            vbCrLf &
            "    function GetRadWindow() {" & vbCrLf &
            "        var oWindow = null;" & vbCrLf &
            "        if (window.radWindow) oWindow = window.radWindow;" & vbCrLf &
            "        else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow;" & vbCrLf &
            "        return oWindow;" & vbCrLf &
            "    }" & vbCrLf &
            vbCrLf &
            "    function SaveAndClose() {" & vbCrLf &
            vbCrLf &
            "        top.frames['shell_frame'].WindowCloseEvent('Screen Options successfully Saved.', 'Screen Options Saved');" & vbCrLf &
            "        var oWindow = GetRadWindow();" & vbCrLf &
            "        oWindow.close(""Confirmed"");" & vbCrLf &
            "    }" & vbCrLf &
            vbCrLf &
            "    function CloseWindow() {" & vbCrLf &
            vbCrLf &
            "        var oWindow = GetRadWindow();" & vbCrLf &
            "        oWindow.close(""Confirmed"");" & vbCrLf &
            "    }" & vbCrLf &
            "</script>" & vbCrLf)
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control8())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim ctrl As New HtmlHead("head")
        Me.Head1 = ctrl
        ctrl.ID = "Head1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control3())
        parser.AddParsedSubObject(__BuildControl__control4())
        parser.AddParsedSubObject(__BuildControl__control5())
        parser.AddParsedSubObject(__BuildControl__control6())
        parser.AddParsedSubObject(__BuildControllitHead())
        parser.AddParsedSubObject(__BuildControl__control7())
        parser.AddParsedSubObject(__BuildControlRadCodeBlock1())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As LiteralControl
        Return New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As LiteralControl
        Return New LiteralControl(vbCrLf & "     ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        Dim ctrl As New Telerik.Web.UI.RadScriptManager()
        Me.RadScriptManager1 = ctrl
        ctrl.ID = "RadScriptManager1"
        ctrl.AsyncPostBackTimeout = 3600
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As LiteralControl
        Return New LiteralControl(vbCrLf & "    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
        Me.RadAjaxManager1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As LiteralControl
        Return New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf & "        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As LiteralControl
        Return New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & vbCrLf & "     <div class=""title"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As Image
        Dim ctrl As New Image()
        Me.Image2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image2"
        ctrl.ImageUrl = "~/images/black-screen-options-16.png"
        ctrl.ImageAlign = ImageAlign.Baseline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As LiteralControl
        Return New LiteralControl("&nbsp;Screen Options</div> " & vbCrLf & "    <div class=""line"" style=""width: 180px;""></div> " & vbCrLf & vbCrLf & "        <div style=""padding-bottom: 10px;"">" & vbCrLf & "            Please review each of the tabs below, and customize the page as required." & vbCrLf & vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As LiteralControl
        Return New LiteralControl(vbCrLf & "                <br />" & vbCrLf & "                ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage11() As Image
        Dim ctrl As New Image()
        Me.Image11 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image11"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As LiteralControl
        Return New LiteralControl(vbCrLf & "                &nbsp;Please note your Security Administrators of Passwordstate have set various preferences for you via a User Account Policy, which cannot be changed. These disabled options will have a Red flag displayed next to them." & vbCrLf & "                <br />" & vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUserAccountPolicyLabel() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.UserAccountPolicyLabel = ctrl
        ctrl.ID = "UserAccountPolicyLabel"
        ctrl.Visible = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control15())
        parser.AddParsedSubObject(__BuildControlImage11())
        parser.AddParsedSubObject(__BuildControl__control16())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As LiteralControl
        Return New LiteralControl(vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As Telerik.Web.UI.RadTab
        Dim ctrl As New Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Dashboard Layout"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As Telerik.Web.UI.RadTab
        Dim ctrl As New Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Password Columns"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As Telerik.Web.UI.RadTab
        Dim ctrl As New Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Number Of Records"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As Telerik.Web.UI.RadTab
        Dim ctrl As New Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Grid Paging Style"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As Telerik.Web.UI.RadTab
        Dim ctrl As New Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Statistics"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(__ctrl As Telerik.Web.UI.RadTabCollection)
        __ctrl.Add(__BuildControl__control19())
        __ctrl.Add(__BuildControl__control20())
        __ctrl.Add(__BuildControl__control21())
        __ctrl.Add(__BuildControl__control22())
        __ctrl.Add(__BuildControl__control23())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
        Dim ctrl As New Telerik.Web.UI.RadTabStrip()
        Me.RadTabStrip1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadTabStrip1"
        ctrl.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTop
        ctrl.SelectedIndex = 0
        ctrl.MultiPageID = "RadMultiPage1"
        ctrl.Skin = "Metro"
        ctrl.Width = New Unit(708, UnitType.Pixel)
        __BuildControl__control18(ctrl.Tabs)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As LiteralControl
        Return New LiteralControl(vbCrLf & "        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->                        " & vbCrLf & "         ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As LiteralControl
        Return New LiteralControl(" <!--Float left is required here so the Multipage is of correct height -->" & vbCrLf & vbCrLf & "                <!-- Beginning of Panel Layout Tab -->" & vbCrLf & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        <div id=""DashboardLayout"" style=""padding: 10px; float: left;"">" & vbCrLf & "                            Drag and drop the position of each of the panels below, and choose which panels to show or hide.                            " & vbCrLf & "                            <br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            <table>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 1</div>" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf & "                                                        ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlShowSearchPasswords() As CheckBox
        Dim ctrl As New CheckBox()
        Me.ShowSearchPasswords = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ShowSearchPasswords"
        ctrl.Text = "Show Search Passwords on this screen."
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    </div>" & vbCrLf & "                                                ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControl__control30())
        parser.AddParsedSubObject(__BuildControlShowSearchPasswords())
        parser.AddParsedSubObject(__BuildControl__control31())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlSearchPasswordsDock() As Telerik.Web.UI.RadDock
        Dim ctrl As New Telerik.Web.UI.RadDock()
        Me.SearchPasswordsDock = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control29))
        ctrl.ID = "SearchPasswordsDock"
        ctrl.Title = "Search Passwords"
        ctrl.DockMode = Telerik.Web.UI.DockMode.Docked
        ctrl.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
        ctrl.AllowedZones = New String() {"Zone1", "Zone2", "Zone3", "Zone4"}
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control28(__ctrl As ControlCollection)
        __ctrl.Add(__BuildControlSearchPasswordsDock())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlZone1() As Telerik.Web.UI.RadDockZone
        Dim ctrl As New Telerik.Web.UI.RadDockZone()
        Me.Zone1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Zone1"
        ctrl.Orientation = System.Web.UI.WebControls.Orientation.Vertical
        ctrl.Width = New Unit(280, UnitType.Pixel)
        ctrl.MinHeight = New Unit(70, UnitType.Pixel)
        ctrl.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
        __BuildControl__control28(ctrl.Controls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 3</div>" & vbCrLf & "                                         ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf & "                                                        ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlShowRecentPasswords() As CheckBox
        Dim ctrl As New CheckBox()
        Me.ShowRecentPasswords = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ShowRecentPasswords"
        ctrl.Text = "Show Recent Passwords on this screen."
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    </div>" & vbCrLf & "                                                ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControl__control35())
        parser.AddParsedSubObject(__BuildControlShowRecentPasswords())
        parser.AddParsedSubObject(__BuildControl__control36())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRecentPasswordsDock() As Telerik.Web.UI.RadDock
        Dim ctrl As New Telerik.Web.UI.RadDock()
        Me.RecentPasswordsDock = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control34))
        ctrl.ID = "RecentPasswordsDock"
        ctrl.Title = "Recent Passwords"
        ctrl.DockMode = Telerik.Web.UI.DockMode.Docked
        ctrl.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
        ctrl.AllowedZones = New String() {"Zone1", "Zone2", "Zone3", "Zone4"}
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control33(__ctrl As ControlCollection)
        __ctrl.Add(__BuildControlRecentPasswordsDock())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlZone3() As Telerik.Web.UI.RadDockZone
        Dim ctrl As New Telerik.Web.UI.RadDockZone()
        Me.Zone3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Zone3"
        ctrl.Orientation = System.Web.UI.WebControls.Orientation.Vertical
        ctrl.Width = New Unit(280, UnitType.Pixel)
        ctrl.MinHeight = New Unit(70, UnitType.Pixel)
        ctrl.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
        __BuildControl__control33(ctrl.Controls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 2</div>" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf & "                                                        ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlShowFavoritePasswords() As CheckBox
        Dim ctrl As New CheckBox()
        Me.ShowFavoritePasswords = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ShowFavoritePasswords"
        ctrl.Text = "Show Favorite Passwords on this screen."
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    </div>" & vbCrLf & "                                                ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControl__control40())
        parser.AddParsedSubObject(__BuildControlShowFavoritePasswords())
        parser.AddParsedSubObject(__BuildControl__control41())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlFavoritePasswordsDock() As Telerik.Web.UI.RadDock
        Dim ctrl As New Telerik.Web.UI.RadDock()
        Me.FavoritePasswordsDock = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control39))
        ctrl.ID = "FavoritePasswordsDock"
        ctrl.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
        ctrl.Title = "Favorite Passwords"
        ctrl.DockMode = Telerik.Web.UI.DockMode.Docked
        ctrl.AllowedZones = New String() {"Zone1", "Zone2", "Zone3", "Zone4"}
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(__ctrl As ControlCollection)
        __ctrl.Add(__BuildControlFavoritePasswordsDock())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlZone2() As Telerik.Web.UI.RadDockZone
        Dim ctrl As New Telerik.Web.UI.RadDockZone()
        Me.Zone2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Zone2"
        ctrl.Orientation = System.Web.UI.WebControls.Orientation.Vertical
        ctrl.Width = New Unit(280, UnitType.Pixel)
        ctrl.MinHeight = New Unit(70, UnitType.Pixel)
        ctrl.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
        __BuildControl__control38(ctrl.Controls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 4</div>" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf & "                                                        ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlShowFavoritePasswordLists() As CheckBox
        Dim ctrl As New CheckBox()
        Me.ShowFavoritePasswordLists = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ShowFavoritePasswordLists"
        ctrl.Text = "Show Favorite Password Lists on this screen."
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                    </div>" & vbCrLf & "                                                ")
        ctrl.TemplateControl = Me
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control44(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControl__control45())
        parser.AddParsedSubObject(__BuildControlShowFavoritePasswordLists())
        parser.AddParsedSubObject(__BuildControl__control46())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlFavoritePasswordListsDock() As Telerik.Web.UI.RadDock
        Dim ctrl As New Telerik.Web.UI.RadDock()
        Me.FavoritePasswordListsDock = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control44))
        ctrl.ID = "FavoritePasswordListsDock"
        ctrl.Title = "Favorite Password Lists"
        ctrl.DockMode = Telerik.Web.UI.DockMode.Docked
        ctrl.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
        ctrl.AllowedZones = New String() {"Zone1", "Zone2", "Zone3", "Zone4"}
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(__ctrl As ControlCollection)
        __ctrl.Add(__BuildControlFavoritePasswordListsDock())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlZone4() As Telerik.Web.UI.RadDockZone
        Dim ctrl As New Telerik.Web.UI.RadDockZone()
        Me.Zone4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Zone4"
        ctrl.Orientation = System.Web.UI.WebControls.Orientation.Vertical
        ctrl.Width = New Unit(280, UnitType.Pixel)
        ctrl.MinHeight = New Unit(70, UnitType.Pixel)
        ctrl.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
        __BuildControl__control43(ctrl.Controls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As LiteralControl
        Return New LiteralControl("                                        " & vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & vbCrLf & "                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDashLayout1() As Telerik.Web.UI.RadDockLayout
        Dim ctrl As New Telerik.Web.UI.RadDockLayout()
        Me.DashLayout1 = ctrl
        ctrl.ID = "DashLayout1"
        ctrl.Skin = "Metro"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control27())
        parser.AddParsedSubObject(__BuildControlZone1())
        parser.AddParsedSubObject(__BuildControl__control32())
        parser.AddParsedSubObject(__BuildControlZone3())
        parser.AddParsedSubObject(__BuildControl__control37())
        parser.AddParsedSubObject(__BuildControlZone2())
        parser.AddParsedSubObject(__BuildControl__control42())
        parser.AddParsedSubObject(__BuildControlZone4())
        parser.AddParsedSubObject(__BuildControl__control47())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDashboardLayoutPageView() As Telerik.Web.UI.RadPageView
        Dim ctrl As New Telerik.Web.UI.RadPageView()
        Me.DashboardLayoutPageView = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DashboardLayoutPageView"
        ctrl.Height = New Unit(100, UnitType.Percentage)
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100; overflow: auto !important;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control26())
        parser.AddParsedSubObject(__BuildControlDashLayout1())
        parser.AddParsedSubObject(__BuildControl__control48())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "                <!-- End of Panel Layout Tab -->" & vbCrLf & vbCrLf & "                <!-- Beginning of Password Columns Tab -->" & vbCrLf & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        <div style=""padding: 10px; float: left;"">" & vbCrLf & "                            Please specify which columns you would like displayed on this screen for all 'Password' grids." & vbCrLf & "                            <br /><br />" & vbCrLf & vbCrLf & "                            <table cellpadding=""0"" cellspacing=""0"" border=""0"">" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td style=""vertical-align: top;"">" & vbCrLf & "                                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Title"
        ctrl.Value = "Title"
        ctrl.Enabled = False
        ctrl.Checked = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Tree Path"
        ctrl.Value = "TreePath"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "User Name"
        ctrl.Value = "UserName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Description"
        ctrl.Value = "Description"
        ctrl.Checked = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Account Type"
        ctrl.Value = "AccountType"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "URL"
        ctrl.Value = "URL"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Password"
        ctrl.Value = "Password"
        ctrl.Checked = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Password Strength"
        ctrl.Value = "PasswordStrength"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As Telerik.Web.UI.RadListBoxItem
        Dim ctrl As New Telerik.Web.UI.RadListBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Expiry Date"
        ctrl.Value = "ExpiryDate"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control51(__ctrl As Telerik.Web.UI.RadListBoxItemCollection)
        __ctrl.Add(__BuildControl__control52())
        __ctrl.Add(__BuildControl__control53())
        __ctrl.Add(__BuildControl__control54())
        __ctrl.Add(__BuildControl__control55())
        __ctrl.Add(__BuildControl__control56())
        __ctrl.Add(__BuildControl__control57())
        __ctrl.Add(__BuildControl__control58())
        __ctrl.Add(__BuildControl__control59())
        __ctrl.Add(__BuildControl__control60())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlSearchResultsColumns() As Telerik.Web.UI.RadListBox
        Dim ctrl As New Telerik.Web.UI.RadListBox()
        Me.SearchResultsColumns = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SearchResultsColumns"
        ctrl.CheckBoxes = True
        ctrl.Width = New Unit(250, UnitType.Pixel)
        ctrl.Height = New Unit(250, UnitType.Pixel)
        ctrl.Skin = "Metro"
        ctrl.BorderStyle = BorderStyle.None
        ctrl.BorderWidth = New Unit(0, UnitType.Pixel)
        __BuildControl__control51(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control61() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td style=""vertical-align: top; width: 20px;"">" & vbCrLf & "                                                " & vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                                <td style=""vertical-align: top;"">" & vbCrLf & "                                    <strong>Please Note: </strong>It's possible to search for values in Generic Fields here on this page, but it's not possible to display the columns as each Password List can have different <strong>Field Types</strong> for these columns." & vbCrLf & "                                </td>" & vbCrLf & "                            </tr>                                            " & vbCrLf & "                            </table>" & vbTab & vbTab & vbTab & vbTab & "                            " & vbCrLf & "                        </div>" & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPasswordsColumnPageView() As Telerik.Web.UI.RadPageView
        Dim ctrl As New Telerik.Web.UI.RadPageView()
        Me.PasswordsColumnPageView = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordsColumnPageView"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control50())
        parser.AddParsedSubObject(__BuildControlSearchResultsColumns())
        parser.AddParsedSubObject(__BuildControl__control61())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "                <!-- End of Password Columns Tab -->" & vbCrLf & "             " & vbCrLf & "                <!-- Beginning of Number of Records Tab -->" & vbCrLf & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control63() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        <div style=""padding: 10px; float: left;"">" & vbCrLf & "                            Please specify the number of Records to display on the screen for the Search Results and Favorite Passwords." & vbCrLf & "                            <br /><br /><br />" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "            Number of records per page:<br />" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlNumberOfRecords() As TextBox
        Dim ctrl As New TextBox()
        Me.NumberOfRecords = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "NumberOfRecords"
        ctrl.Width = New Unit(165, UnitType.Pixel)
        ctrl.MaxLength = 100
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control64() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            <br /><br />" & vbCrLf & "                            <strong>Note: </strong>" & vbCrLf & "                            specifying 0 will display all records, but can slow down page rendering significantly if you have many records to display." & vbCrLf & "                        </div>" & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlNumberRecordsPage() As Telerik.Web.UI.RadPageView
        Dim ctrl As New Telerik.Web.UI.RadPageView()
        Me.NumberRecordsPage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "NumberRecordsPage"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control63())
        parser.AddParsedSubObject(__BuildControlNumberOfRecords())
        parser.AddParsedSubObject(__BuildControl__control64())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control65() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "                <!-- End of Number of Records Tab -->" & vbCrLf & "                        " & vbCrLf & "                <!-- Beginning of Grid Paging Style Tab -->" & vbCrLf & "                ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control66() As LiteralControl
        Return New LiteralControl(vbCrLf & "                    <div style=""padding: 10px; float: left;"">" & vbCrLf & "                        Please select which Paging style you would like to use for the Search Results and Favourite Passwords Grids - The pagers will appear in the footer of the grid." & vbCrLf & "                                    <br /><br />" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "                    <div style=""float: left;"">" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control68() As ListItem
        Dim item As New ListItem()
        item.Value = "NextPrev"
        item.Text = "Next Previous Buttons"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control69() As ListItem
        Dim item As New ListItem()
        item.Value = "Slider"
        item.Text = "Slider"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control70() As ListItem
        Dim item As New ListItem()
        item.Value = "Numeric Pages"
        item.Text = ""
        item.Text = "Numeric Pages"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control67(__ctrl As ListItemCollection)
        __ctrl.Add(__BuildControl__control68())
        __ctrl.Add(__BuildControl__control69())
        __ctrl.Add(__BuildControl__control70())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlPagerStyleRadioButton() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.PagerStyleRadioButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PagerStyleRadioButton"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        __BuildControl__control67(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control71() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                        &nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPagerStyleAlert() As Image
        Dim ctrl As New Image()
        Me.PagerStyleAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PagerStyleAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Passwordstate Security Administrator."
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px; margin-left: 5px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control72() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                        <br /><br /><br />" & vbCrLf & "                                        <table cellspacing=""0"" cellpadding=""0"">" & vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""vertical-align: top; padding-bottom: 5px;""><strong>Next Previous Buttons</strong></td>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage4() As Image
        Dim ctrl As New Image()
        Me.Image4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image4"
        ctrl.ImageUrl = "~/images/spacer.gif"
        ctrl.Width = New Unit(20, UnitType.Pixel)
        ctrl.Height = New Unit(1, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control73() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                                <td style=""vertical-align: top;""><strong>Slider</strong></td>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage5() As Image
        Dim ctrl As New Image()
        Me.Image5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image5"
        ctrl.ImageUrl = "~/images/spacer.gif"
        ctrl.Width = New Unit(20, UnitType.Pixel)
        ctrl.Height = New Unit(1, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control74() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                                <td style=""vertical-align: top;""><strong>Numeric</strong></td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage1() As Image
        Dim ctrl As New Image()
        Me.Image1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image1"
        ctrl.ImageUrl = "~/images/nav_nextprev.png"
        ctrl.ImageAlign = ImageAlign.Middle
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control75() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage3() As Image
        Dim ctrl As New Image()
        Me.Image3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image3"
        ctrl.ImageUrl = "~/images/spacer.gif"
        ctrl.Width = New Unit(20, UnitType.Pixel)
        ctrl.Height = New Unit(1, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control76() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage8() As Image
        Dim ctrl As New Image()
        Me.Image8 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image8"
        ctrl.ImageUrl = "~/images/nav_slider.png"
        ctrl.ImageAlign = ImageAlign.Bottom
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "padding-top: 3px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control77() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage9() As Image
        Dim ctrl As New Image()
        Me.Image9 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image9"
        ctrl.ImageUrl = "~/images/spacer.gif"
        ctrl.Width = New Unit(20, UnitType.Pixel)
        ctrl.Height = New Unit(1, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                                <td style=""vertical-align: top;"">")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage10() As Image
        Dim ctrl As New Image()
        Me.Image10 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image10"
        ctrl.ImageUrl = "~/images/nav_numeric.png"
        ctrl.ImageAlign = ImageAlign.Bottom
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "padding-top: 3px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As LiteralControl
        Return New LiteralControl("</td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                        </table>" & vbCrLf & "                                    </div>" & vbCrLf & "                    </div>" & vbCrLf & "                ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPagerStylePage() As Telerik.Web.UI.RadPageView
        Dim ctrl As New Telerik.Web.UI.RadPageView()
        Me.PagerStylePage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PagerStylePage"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control66())
        parser.AddParsedSubObject(__BuildControlPagerStyleRadioButton())
        parser.AddParsedSubObject(__BuildControl__control71())
        parser.AddParsedSubObject(__BuildControlPagerStyleAlert())
        parser.AddParsedSubObject(__BuildControl__control72())
        parser.AddParsedSubObject(__BuildControlImage4())
        parser.AddParsedSubObject(__BuildControl__control73())
        parser.AddParsedSubObject(__BuildControlImage5())
        parser.AddParsedSubObject(__BuildControl__control74())
        parser.AddParsedSubObject(__BuildControlImage1())
        parser.AddParsedSubObject(__BuildControl__control75())
        parser.AddParsedSubObject(__BuildControlImage3())
        parser.AddParsedSubObject(__BuildControl__control76())
        parser.AddParsedSubObject(__BuildControlImage8())
        parser.AddParsedSubObject(__BuildControl__control77())
        parser.AddParsedSubObject(__BuildControlImage9())
        parser.AddParsedSubObject(__BuildControl__control78())
        parser.AddParsedSubObject(__BuildControlImage10())
        parser.AddParsedSubObject(__BuildControl__control79())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "            <!-- End of Grid Paging Style Tab -->" & vbCrLf & vbCrLf & "                <!-- Beginning of Statistics Tab -->" & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        <div style=""padding: 10px; float: left"">" & vbCrLf & "                            You can choose to show or hide the Passwords Statistics Chart, as well as change the type of chart, whether the data is 'stacked', and the color theme." & vbCrLf & "                            <br /><br />" & vbCrLf & vbCrLf & "                                <table cellspacing=""0"" cellpadding=""0"">" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""vertical-align: top;"">" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCB_ShowStatisticsChart() As CheckBox
        Dim ctrl As New CheckBox()
        Me.CB_ShowStatisticsChart = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CB_ShowStatisticsChart"
        ctrl.Text = "Show the Statistics Chart"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsVisibleAlert() As Image
        Dim ctrl As New Image()
        Me.StatisticsVisibleAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsVisibleAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Passwordstate Security Administrator."
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As LiteralControl
        Return New LiteralControl("<br /><br />" & vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""vertical-align: top;"">" & vbCrLf & "                                        <strong>")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As Label
        Dim ctrl As New Label()
        Me.Label1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Text = "Choose the Graph Type:"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 3px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control84() As LiteralControl
        Return New LiteralControl("</strong>" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control86() As ListItem
        Dim item As New ListItem()
        item.Value = "area"
        item.Text = "Area"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control87() As ListItem
        Dim item As New ListItem()
        item.Value = "line"
        item.Text = "Line"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As ListItem
        Dim item As New ListItem()
        item.Value = "column"
        item.Text = "Bar"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control85(__ctrl As ListItemCollection)
        __ctrl.Add(__BuildControl__control86())
        __ctrl.Add(__BuildControl__control87())
        __ctrl.Add(__BuildControl__control88())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsGraphType() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.StatisticsGraphType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsGraphType"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        __BuildControl__control85(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control89() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                            &nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsGraphTypeAlert() As Image
        Dim ctrl As New Image()
        Me.StatisticsGraphTypeAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsGraphTypeAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Passwordstate Security Administrator."
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px; margin-left: 5px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                    <td style=""vertical-align: top; padding-top: 15px;"">" & vbCrLf & "                                        <strong>")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel2() As Label
        Dim ctrl As New Label()
        Me.Label2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label2"
        ctrl.Text = "Stack the data points on top of each other:"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 3px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As LiteralControl
        Return New LiteralControl("</strong>" & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As ListItem
        Dim item As New ListItem()
        item.Value = "True"
        item.Text = "Yes"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control94() As ListItem
        Dim item As New ListItem()
        item.Value = "False"
        item.Text = "No"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control92(__ctrl As ListItemCollection)
        __ctrl.Add(__BuildControl__control93())
        __ctrl.Add(__BuildControl__control94())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsGraphStacked() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.StatisticsGraphStacked = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsGraphStacked"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        __BuildControl__control92(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                        &nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsGraphStackedAlert() As Image
        Dim ctrl As New Image()
        Me.StatisticsGraphStackedAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsGraphStackedAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Passwordstate Security Administrator."
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px; margin-left: 5px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                    <td style=""vertical-align: top; padding-top: 15px;"">" & vbCrLf & "                                        <strong>")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel3() As Label
        Dim ctrl As New Label()
        Me.Label3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label3"
        ctrl.Text = "Choose Color Theme :"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 3px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As LiteralControl
        Return New LiteralControl("</strong>  " & vbCrLf & "                                        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control99() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Default"
        ctrl.Value = "default"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Blue Opal"
        ctrl.Value = "blueopal"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Bootstrap"
        ctrl.Value = "bootstrap"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Silver"
        ctrl.Value = "silver"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Uniform"
        ctrl.Value = "uniform"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control104() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Metro"
        ctrl.Value = "metro"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Black"
        ctrl.Value = "black"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Metro Black"
        ctrl.Value = "metroblack"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "High Contrast"
        ctrl.Value = "highcontrast"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control108() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Moonlight"
        ctrl.Value = "moonlight"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Telerik.Web.UI.RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Flat"
        ctrl.Value = "flat"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control98(__ctrl As Telerik.Web.UI.RadComboBoxItemCollection)
        __ctrl.Add(__BuildControl__control99())
        __ctrl.Add(__BuildControl__control100())
        __ctrl.Add(__BuildControl__control101())
        __ctrl.Add(__BuildControl__control102())
        __ctrl.Add(__BuildControl__control103())
        __ctrl.Add(__BuildControl__control104())
        __ctrl.Add(__BuildControl__control105())
        __ctrl.Add(__BuildControl__control106())
        __ctrl.Add(__BuildControl__control107())
        __ctrl.Add(__BuildControl__control108())
        __ctrl.Add(__BuildControl__control109())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsGraphTheme() As Telerik.Web.UI.RadComboBox
        Dim ctrl As New Telerik.Web.UI.RadComboBox()
        Me.StatisticsGraphTheme = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsGraphTheme"
        ctrl.Skin = "Metro"
        ctrl.AutoPostBack = False
        ctrl.CausesValidation = False
        ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
        ctrl.AllowCustomText = False
        ctrl.MarkFirstMatch = False
        ctrl.Width = New Unit(150, UnitType.Pixel)
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-left: 5px;")
        __BuildControl__control98(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                        &nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsGraphThemeAlert() As Image
        Dim ctrl As New Image()
        Me.StatisticsGraphThemeAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsGraphThemeAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Passwordstate Security Administrator."
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left; margin-top: 5px; margin-left: 5px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                        <br /><br />" & vbCrLf & "                                        <strong>Note: </strong>The color theme you select here will also apply to the 'Auditing Graphs' screen as well." & vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & "                        </div>" & vbCrLf & "                    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatisticsPage() As Telerik.Web.UI.RadPageView
        Dim ctrl As New Telerik.Web.UI.RadPageView()
        Me.StatisticsPage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatisticsPage"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control81())
        parser.AddParsedSubObject(__BuildControlCB_ShowStatisticsChart())
        parser.AddParsedSubObject(__BuildControl__control82())
        parser.AddParsedSubObject(__BuildControlStatisticsVisibleAlert())
        parser.AddParsedSubObject(__BuildControl__control83())
        parser.AddParsedSubObject(__BuildControlLabel1())
        parser.AddParsedSubObject(__BuildControl__control84())
        parser.AddParsedSubObject(__BuildControlStatisticsGraphType())
        parser.AddParsedSubObject(__BuildControl__control89())
        parser.AddParsedSubObject(__BuildControlStatisticsGraphTypeAlert())
        parser.AddParsedSubObject(__BuildControl__control90())
        parser.AddParsedSubObject(__BuildControlLabel2())
        parser.AddParsedSubObject(__BuildControl__control91())
        parser.AddParsedSubObject(__BuildControlStatisticsGraphStacked())
        parser.AddParsedSubObject(__BuildControl__control95())
        parser.AddParsedSubObject(__BuildControlStatisticsGraphStackedAlert())
        parser.AddParsedSubObject(__BuildControl__control96())
        parser.AddParsedSubObject(__BuildControlLabel3())
        parser.AddParsedSubObject(__BuildControl__control97())
        parser.AddParsedSubObject(__BuildControlStatisticsGraphTheme())
        parser.AddParsedSubObject(__BuildControl__control110())
        parser.AddParsedSubObject(__BuildControlStatisticsGraphThemeAlert())
        parser.AddParsedSubObject(__BuildControl__control111())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "                <!-- End of Statistics Tab -->" & vbCrLf & "                        " & vbCrLf & "        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
        Dim ctrl As New Telerik.Web.UI.RadMultiPage()
        Me.RadMultiPage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadMultiPage1"
        ctrl.SelectedIndex = 0
        ctrl.Width = New Unit(706, UnitType.Pixel)
        ctrl.Height = New Unit(395, UnitType.Pixel)
        ctrl.CssClass = "multiPage"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control25())
        parser.AddParsedSubObject(__BuildControlDashboardLayoutPageView())
        parser.AddParsedSubObject(__BuildControl__control49())
        parser.AddParsedSubObject(__BuildControlPasswordsColumnPageView())
        parser.AddParsedSubObject(__BuildControl__control62())
        parser.AddParsedSubObject(__BuildControlNumberRecordsPage())
        parser.AddParsedSubObject(__BuildControl__control65())
        parser.AddParsedSubObject(__BuildControlPagerStylePage())
        parser.AddParsedSubObject(__BuildControl__control80())
        parser.AddParsedSubObject(__BuildControlStatisticsPage())
        parser.AddParsedSubObject(__BuildControl__control112())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As LiteralControl
        Return New LiteralControl("                                        " & vbCrLf & vbCrLf & "    </div>" & vbCrLf & "    </div>" & vbCrLf & "    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
        Me.MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        ctrl.Width = New Unit(100, UnitType.Percentage)
        ctrl.CssClass = "mainPanel"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control13())
        parser.AddParsedSubObject(__BuildControlImage2())
        parser.AddParsedSubObject(__BuildControl__control14())
        parser.AddParsedSubObject(__BuildControlUserAccountPolicyLabel())
        parser.AddParsedSubObject(__BuildControl__control17())
        parser.AddParsedSubObject(__BuildControlRadTabStrip1())
        parser.AddParsedSubObject(__BuildControl__control24())
        parser.AddParsedSubObject(__BuildControlRadMultiPage1())
        parser.AddParsedSubObject(__BuildControl__control113())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As LiteralControl
        Return New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "     <div id=""popupFooter"" class=""popupFooter"">" & vbCrLf & "        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As LiteralControl
        Return New LiteralControl("Save")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.SaveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveButton"
        ctrl.CssClass = "stLink2"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control115())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As LiteralControl
        Return New LiteralControl(vbCrLf & "        ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As LiteralControl
        Return New LiteralControl("Cancel")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCancelButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.CancelButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CancelButton"
        ctrl.CssClass = "stLink2"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "CloseWindow();"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 31px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control117())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As LiteralControl
        Return New LiteralControl(vbCrLf & "    </div>" & vbCrLf & vbCrLf & "    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator50() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator50 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator50"
        ctrl.ControlToValidate = "NumberOfRecords"
        ctrl.Display = ValidatorDisplay.None
        ctrl.ValidationExpression = "\b\d+\b"
        ctrl.ErrorMessage = "Please enter a positive integer value for the number of records to display in the grid."
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As LiteralControl
        Return New LiteralControl(vbCrLf & "    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlValidationSummary1() As ValidationSummary
        Dim ctrl As New ValidationSummary()
        Me.ValidationSummary1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ValidationSummary1"
        ctrl.Height = New Unit(67, UnitType.Pixel)
        ctrl.ShowMessageBox = True
        ctrl.ShowSummary = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As LiteralControl
        Return New LiteralControl(vbCrLf & vbCrLf & "    ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As New HtmlForm()
        Me.form1 = ctrl
        ctrl.ID = "form1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(__BuildControl__control10())
        parser.AddParsedSubObject(__BuildControlRadScriptManager1())
        parser.AddParsedSubObject(__BuildControl__control11())
        parser.AddParsedSubObject(__BuildControlRadAjaxManager1())
        parser.AddParsedSubObject(__BuildControl__control12())
        parser.AddParsedSubObject(__BuildControlMainPanel())
        parser.AddParsedSubObject(__BuildControl__control114())
        parser.AddParsedSubObject(__BuildControlSaveButton())
        parser.AddParsedSubObject(__BuildControl__control116())
        parser.AddParsedSubObject(__BuildControlCancelButton())
        parser.AddParsedSubObject(__BuildControl__control118())
        parser.AddParsedSubObject(__BuildControlRegularExpressionValidator50())
        parser.AddParsedSubObject(__BuildControl__control119())
        parser.AddParsedSubObject(__BuildControlValidationSummary1())
        parser.AddParsedSubObject(__BuildControl__control120())
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As LiteralControl
        Return New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(__ctrl As preferences_screenoptionshome_aspx)
        __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        Me.InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(__BuildControl__control2())
        parser.AddParsedSubObject(__BuildControlHead1())
        parser.AddParsedSubObject(__BuildControl__control9())
        parser.AddParsedSubObject(__BuildControlform1())
        parser.AddParsedSubObject(__BuildControl__control121())
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1634872427
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub

End Class
End Namespace
