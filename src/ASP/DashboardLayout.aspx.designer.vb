Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
    Public Class admin_useraccountpolicies_dashboardlayout_aspx
        Inherits Global.admin_useraccountpolicies_dashboardlayout

        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared fileDependencies As Object

        Public Sub New()
            Me.AppRelativeVirtualPath = "~/admin/useraccountpolicies/dashboardlayout.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/useraccountpolicies/dashboardlayout.aspx"
                dependencies(1) = "~/admin/useraccountpolicies/dashboardlayout.aspx.vb"
                fileDependencies = GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        Private Function BuildDocumentStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Return literal
        End Function

        Private Function BuildStylesheetLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/stylesheet-8000.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        Private Function BuildMenuStylesheetLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/Menu.Metro.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        Private Function BuildScriptIncludes() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/cs_library-8397.min.js""></script>" & vbCrLf)
            Return literal
        End Function

        Private Function BuildTitle() As HtmlTitle
            Dim title As New HtmlTitle()
            Return title
        End Function

        Private Function BuildLitHead() As Literal
            Dim headLiteral As New Literal()
            litHead = headLiteral
            headLiteral.ID = "litHead"
            Return headLiteral
        End Function

        Private Function BuildSkinCodeBlock() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderSkinCodeBlock))
            Return codeBlock
        End Function

        Private Sub RenderSkinCodeBlock(writer As HtmlTextWriter, parameterContainer As Control)
            Me.WriteUTF8ResourceString(writer, 0, 349, True)
            writer.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.WriteUTF8ResourceString(writer, 349, 996, True)
        End Sub

        Private Function BuildScriptLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "<script type=""text/javascript"">" & vbCrLf &
                vbCrLf &
                "    function pageLoad(sender, args) {" & vbCrLf &
                vbCrLf &
                "        //Only perform the following on initial page load, not postback" & vbCrLf &
                "        if (!args.get_isPartialLoad()) {" & vbCrLf &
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
                "        var height = parseInt(x + 100);" & vbCrLf &
                vbCrLf &
                "        if (height > BrowserHeight) {" & vbCrLf &
                "            //Since the RadWindow is higher than the browser window, we need to allow overflow to occur" & vbCrLf &
                "            changecss('html', 'overflow', 'auto')" & vbCrLf &
                "            changecss('body', 'overflow', 'auto')" & vbCrLf &
                "            changecss('form', 'overflow', 'auto')" & vbCrLf &
                vbCrLf &
                "            oWindow.set_height(BrowserHeight - 20);" & vbCrLf &
                "        }" & vbCrLf &
                "        else {" & vbCrLf &
                "            //Resize the window to the height of the paddingContainer, plus 70px" & vbCrLf &
                "            oWindow.set_height($('#paddingContainer').height() + 70);" & vbCrLf &
                "        }" & vbCrLf &
                vbCrLf &
                "        oWindow.center();" & vbCrLf &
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
                "    function SaveAndClose(DockSettings) {" & vbCrLf &
                vbCrLf &
                "        top.frames['shell_frame'].WindowCloseEvent('', DockSettings);" & vbCrLf &
                vbCrLf &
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
            Return literal
        End Function

        Private Function BuildRadCodeBlock1() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            Dim script As LiteralControl = BuildScriptLiteral()
            Dim parser As IParserAccessor = codeBlock
            parser.AddParsedSubObject(script)
            Return codeBlock
        End Function

        Private Function BuildHead1() As HtmlHead
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim stylesheet As HtmlLink = BuildStylesheetLink()
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(stylesheet)
            Dim menuStylesheet As HtmlLink = BuildMenuStylesheetLink()
            parser.AddParsedSubObject(menuStylesheet)
            Dim scripts As LiteralControl = BuildScriptIncludes()
            parser.AddParsedSubObject(scripts)
            Dim title As HtmlTitle = BuildTitle()
            parser.AddParsedSubObject(title)
            Dim headLiteral As Literal = BuildLitHead()
            parser.AddParsedSubObject(headLiteral)
            Dim skinBlock As RadCodeBlock = BuildSkinCodeBlock()
            parser.AddParsedSubObject(skinBlock)
            Dim scriptBlock As RadCodeBlock = BuildRadCodeBlock1()
            parser.AddParsedSubObject(scriptBlock)
            Return head
        End Function

        Private Function BuildBodyStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Return literal
        End Function

        Private Function BuildFormStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "     ")
            Return literal
        End Function

        Private Function BuildRadScriptManager1() As RadScriptManager
            Dim scriptManager As New RadScriptManager()
            RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            scriptManager.AsyncPostBackTimeout = 3600
            Return scriptManager
        End Function

        Private Function BuildScriptManagerSpacer() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Return literal
        End Function

        Private Function BuildRadAjaxManager1() As RadAjaxManager
            Dim ajaxManager As New RadAjaxManager()
            RadAjaxManager1 = ajaxManager
            ajaxManager.ApplyStyleSheetSkin(Me)
            ajaxManager.ID = "RadAjaxManager1"
            DirectCast(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Return ajaxManager
        End Function

        Private Function BuildOuterContainerStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf & "        ")
            Return literal
        End Function

        Private Function BuildInnerContainerStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "        <div id=""innerPageContainer"" class=""innerPageContainer"">" & vbCrLf &
                "            <div id=""paddingContainer"" class=""paddingContainer"" style=""height: 520px;"">" & vbCrLf &
                vbCrLf &
                "     <div class=""title"">")
            Return literal
        End Function

        Private Function BuildImage2() As WebControls.Image
            Dim titleImage As New WebControls.Image()
            Image2 = titleImage
            titleImage.ApplyStyleSheetSkin(Me)
            titleImage.ID = "Image2"
            titleImage.ImageUrl = "~/images/black-screen-options-16.png"
            titleImage.ImageAlign = ImageAlign.Baseline
            Return titleImage
        End Function

        Private Function BuildTitleText() As LiteralControl
            Dim literal As New LiteralControl("&nbsp;Dashboard Layout Settings</div> " & vbCrLf &
                "    <div class=""line"" style=""width: 180px;""></div> " & vbCrLf &
                vbCrLf &
                "        <div style=""padding-bottom: 10px;"">" & vbCrLf &
                "            Drag and drop the position of each of the panels below, and choose which panels to show or hide." & vbCrLf &
                "        </div>" & vbCrLf &
                vbCrLf &
                "        ")
            Return literal
        End Function

        Private Function BuildDashboardLayoutTab() As RadTab
            Dim tab As New RadTab()
            tab.ApplyStyleSheetSkin(Me)
            tab.Text = "Dashboard Layout"
            Return tab
        End Function

        Private Sub BuildTabs(tabs As RadTabCollection)
            Dim tab As RadTab = BuildDashboardLayoutTab()
            tabs.Add(tab)
        End Sub

        Private Function BuildRadTabStrip1() As RadTabStrip
            Dim tabStrip As New RadTabStrip()
            RadTabStrip1 = tabStrip
            tabStrip.ApplyStyleSheetSkin(Me)
            tabStrip.ID = "RadTabStrip1"
            tabStrip.Orientation = TabStripOrientation.HorizontalTop
            tabStrip.SelectedIndex = 0
            tabStrip.MultiPageID = "RadMultiPage1"
            tabStrip.Skin = "Metro"
            Dim width As New Unit(808.0R, UnitType.Pixel)
            tabStrip.Width = width
            BuildTabs(tabStrip.Tabs)
            Return tabStrip
        End Function

        Private Function BuildMultiPageComment() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->                        " & vbCrLf &
                "         ")
            Return literal
        End Function

        Private Function BuildMultiPageStart() As LiteralControl
            Dim literal As New LiteralControl(" <!--Float left is required here so the Multipage is of correct height -->" & vbCrLf &
                vbCrLf &
                "                <!-- Beginning of Panel Layout Tab -->" & vbCrLf &
                vbCrLf &
                "                    ")
            Return literal
        End Function

        Private Function BuildLayoutDivStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                        <div id=""DashboardLayout"" style=""padding: 10px; float: left;"">" & vbCrLf &
                "                            ")
            Return literal
        End Function

        Private Function BuildZone1Title() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                            <table>" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 1</div>" & vbCrLf &
                "                                        ")
            Return literal
        End Function

        Private Function BuildSearchPasswordsContentStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf &
                "                                                        ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Function BuildShowSearchPasswords() As CheckBox
            Dim checkBox As New CheckBox()
            ShowSearchPasswords = checkBox
            checkBox.TemplateControl = Me
            checkBox.ApplyStyleSheetSkin(Me)
            checkBox.ID = "ShowSearchPasswords"
            checkBox.Text = "Show Search Passwords on this screen."
            checkBox.CausesValidation = False
            Return checkBox
        End Function

        Private Function BuildSearchPasswordsContentEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    </div>" & vbCrLf &
                "                                                ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Sub BuildSearchPasswordsContent(container As Control)
            Dim contentStart As LiteralControl = BuildSearchPasswordsContentStart()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(contentStart)
            Dim checkBox As CheckBox = BuildShowSearchPasswords()
            parser.AddParsedSubObject(checkBox)
            Dim contentEnd As LiteralControl = BuildSearchPasswordsContentEnd()
            parser.AddParsedSubObject(contentEnd)
        End Sub

        Private Function BuildSearchPasswordsDock() As RadDock
            Dim dock As New RadDock()
            SearchPasswordsDock = dock
            dock.ApplyStyleSheetSkin(Me)
            dock.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildSearchPasswordsContent))
            dock.ID = "SearchPasswordsDock"
            dock.Title = "Search Passwords"
            dock.DockMode = DockMode.Docked
            dock.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
            Dim zones(3) As String
            zones(0) = "Zone1"
            zones(1) = "Zone2"
            zones(2) = "Zone3"
            zones(3) = "Zone4"
            dock.AllowedZones = zones
            Return dock
        End Function

        Private Sub BuildZone1Docks(controls As ControlCollection)
            Dim dock As RadDock = BuildSearchPasswordsDock()
            controls.Add(dock)
        End Sub

        Private Function BuildZone1() As RadDockZone
            Dim zone As New RadDockZone()
            Zone1 = zone
            zone.ApplyStyleSheetSkin(Me)
            zone.ID = "Zone1"
            zone.Orientation = WebControls.Orientation.Vertical
            Dim size As New Unit(280.0R, UnitType.Pixel)
            zone.Width = size
            size = New Unit(70.0R, UnitType.Pixel)
            zone.MinHeight = size
            zone.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
            BuildZone1Docks(zone.Controls)
            Return zone
        End Function

        Private Function BuildZone3Title() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                                                " & vbCrLf &
                "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 3</div>" & vbCrLf &
                "                                         ")
            Return literal
        End Function

        Private Function BuildRecentPasswordsContentStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf &
                "                                                        ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Function BuildShowRecentPasswords() As CheckBox
            Dim checkBox As New CheckBox()
            ShowRecentPasswords = checkBox
            checkBox.TemplateControl = Me
            checkBox.ApplyStyleSheetSkin(Me)
            checkBox.ID = "ShowRecentPasswords"
            checkBox.Text = "Show Recent Passwords on this screen."
            checkBox.CausesValidation = False
            Return checkBox
        End Function

        Private Function BuildRecentPasswordsContentEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    </div>" & vbCrLf &
                "                                                ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Sub BuildRecentPasswordsContent(container As Control)
            Dim contentStart As LiteralControl = BuildRecentPasswordsContentStart()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(contentStart)
            Dim checkBox As CheckBox = BuildShowRecentPasswords()
            parser.AddParsedSubObject(checkBox)
            Dim contentEnd As LiteralControl = BuildRecentPasswordsContentEnd()
            parser.AddParsedSubObject(contentEnd)
        End Sub

        Private Function BuildRecentPasswordsDock() As RadDock
            Dim dock As New RadDock()
            RecentPasswordsDock = dock
            dock.ApplyStyleSheetSkin(Me)
            dock.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildRecentPasswordsContent))
            dock.ID = "RecentPasswordsDock"
            dock.Title = "Recent Passwords"
            dock.DockMode = DockMode.Docked
            dock.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
            Dim zones(3) As String
            zones(0) = "Zone1"
            zones(1) = "Zone2"
            zones(2) = "Zone3"
            zones(3) = "Zone4"
            dock.AllowedZones = zones
            Return dock
        End Function

        Private Sub BuildZone3Docks(controls As ControlCollection)
            Dim dock As RadDock = BuildRecentPasswordsDock()
            controls.Add(dock)
        End Sub

        Private Function BuildZone3() As RadDockZone
            Dim zone As New RadDockZone()
            Zone3 = zone
            zone.ApplyStyleSheetSkin(Me)
            zone.ID = "Zone3"
            zone.Orientation = WebControls.Orientation.Vertical
            Dim size As New Unit(280.0R, UnitType.Pixel)
            zone.Width = size
            size = New Unit(70.0R, UnitType.Pixel)
            zone.MinHeight = size
            zone.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
            BuildZone3Docks(zone.Controls)
            Return zone
        End Function

        Private Function BuildZone2Title() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                    <td>" & vbCrLf &
                "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 2</div>" & vbCrLf &
                "                                        ")
            Return literal
        End Function

        Private Function BuildFavoritePasswordsContentStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf &
                "                                                        ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Function BuildShowFavoritePasswords() As CheckBox
            Dim checkBox As New CheckBox()
            ShowFavoritePasswords = checkBox
            checkBox.TemplateControl = Me
            checkBox.ApplyStyleSheetSkin(Me)
            checkBox.ID = "ShowFavoritePasswords"
            checkBox.Text = "Show Favorite Passwords on this screen."
            checkBox.CausesValidation = False
            Return checkBox
        End Function

        Private Function BuildFavoritePasswordsContentEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    </div>" & vbCrLf &
                "                                                ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Sub BuildFavoritePasswordsContent(container As Control)
            Dim contentStart As LiteralControl = BuildFavoritePasswordsContentStart()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(contentStart)
            Dim checkBox As CheckBox = BuildShowFavoritePasswords()
            parser.AddParsedSubObject(checkBox)
            Dim contentEnd As LiteralControl = BuildFavoritePasswordsContentEnd()
            parser.AddParsedSubObject(contentEnd)
        End Sub

        Private Function BuildFavoritePasswordsDock() As RadDock
            Dim dock As New RadDock()
            FavoritePasswordsDock = dock
            dock.ApplyStyleSheetSkin(Me)
            dock.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildFavoritePasswordsContent))
            dock.ID = "FavoritePasswordsDock"
            dock.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
            dock.Title = "Favorite Passwords"
            dock.DockMode = DockMode.Docked
            Dim zones(3) As String
            zones(0) = "Zone1"
            zones(1) = "Zone2"
            zones(2) = "Zone3"
            zones(3) = "Zone4"
            dock.AllowedZones = zones
            Return dock
        End Function

        Private Sub BuildZone2Docks(controls As ControlCollection)
            Dim dock As RadDock = BuildFavoritePasswordsDock()
            controls.Add(dock)
        End Sub

        Private Function BuildZone2() As RadDockZone
            Dim zone As New RadDockZone()
            Zone2 = zone
            zone.ApplyStyleSheetSkin(Me)
            zone.ID = "Zone2"
            zone.Orientation = WebControls.Orientation.Vertical
            Dim size As New Unit(280.0R, UnitType.Pixel)
            zone.Width = size
            size = New Unit(70.0R, UnitType.Pixel)
            zone.MinHeight = size
            zone.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
            BuildZone2Docks(zone.Controls)
            Return zone
        End Function

        Private Function BuildZone4Title() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                vbCrLf &
                vbCrLf &
                "                                        <div class=""homePageTitle"" style=""font-size: 15px;"">Zone 4</div>" & vbCrLf &
                "                                        ")
            Return literal
        End Function

        Private Function BuildFavoritePasswordListsContentStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    <div style=""padding-top: 10px; padding-bottom: 10px;"">" & vbCrLf &
                "                                                        ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Function BuildShowFavoritePasswordLists() As CheckBox
            Dim checkBox As New CheckBox()
            ShowFavoritePasswordLists = checkBox
            checkBox.TemplateControl = Me
            checkBox.ApplyStyleSheetSkin(Me)
            checkBox.ID = "ShowFavoritePasswordLists"
            checkBox.Text = "Show Favorite Password Lists on this screen."
            checkBox.CausesValidation = False
            Return checkBox
        End Function

        Private Function BuildFavoritePasswordListsContentEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                                    </div>" & vbCrLf &
                "                                                ")
            literal.TemplateControl = Me
            Return literal
        End Function

        Private Sub BuildFavoritePasswordListsContent(container As Control)
            Dim contentStart As LiteralControl = BuildFavoritePasswordListsContentStart()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(contentStart)
            Dim checkBox As CheckBox = BuildShowFavoritePasswordLists()
            parser.AddParsedSubObject(checkBox)
            Dim contentEnd As LiteralControl = BuildFavoritePasswordListsContentEnd()
            parser.AddParsedSubObject(contentEnd)
        End Sub

        Private Function BuildFavoritePasswordListsDock() As RadDock
            Dim dock As New RadDock()
            FavoritePasswordListsDock = dock
            dock.ApplyStyleSheetSkin(Me)
            dock.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf BuildFavoritePasswordListsContent))
            dock.ID = "FavoritePasswordListsDock"
            dock.Title = "Favorite Password Lists"
            dock.DockMode = DockMode.Docked
            dock.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
            Dim zones(3) As String
            zones(0) = "Zone1"
            zones(1) = "Zone2"
            zones(2) = "Zone3"
            zones(3) = "Zone4"
            dock.AllowedZones = zones
            Return dock
        End Function

        Private Sub BuildZone4Docks(controls As ControlCollection)
            Dim dock As RadDock = BuildFavoritePasswordListsDock()
            controls.Add(dock)
        End Sub

        Private Function BuildZone4() As RadDockZone
            Dim zone As New RadDockZone()
            Zone4 = zone
            zone.ApplyStyleSheetSkin(Me)
            zone.ID = "Zone4"
            zone.Orientation = WebControls.Orientation.Vertical
            Dim size As New Unit(280.0R, UnitType.Pixel)
            zone.Width = size
            size = New Unit(70.0R, UnitType.Pixel)
            zone.MinHeight = size
            zone.BackColor = System.Drawing.Color.FromArgb(245, 246, 247)
            BuildZone4Docks(zone.Controls)
            Return zone
        End Function

        Private Function BuildLayoutTableEnd() As LiteralControl
            Dim literal As New LiteralControl("                                        " & vbCrLf &
                "                                    </td>" & vbCrLf &
                "                                </tr>" & vbCrLf &
                "                            </table>" & vbCrLf &
                vbCrLf &
                "                        ")
            Return literal
        End Function

        Private Function BuildDashLayout1() As RadDockLayout
            Dim layout As New RadDockLayout()
            DashLayout1 = layout
            layout.ID = "DashLayout1"
            layout.Skin = "Metro"
            Dim zone1Title As LiteralControl = BuildZone1Title()
            Dim parser As IParserAccessor = layout
            parser.AddParsedSubObject(zone1Title)
            Dim firstZone As RadDockZone = BuildZone1()
            parser.AddParsedSubObject(firstZone)
            Dim zone3Title As LiteralControl = BuildZone3Title()
            parser.AddParsedSubObject(zone3Title)
            Dim thirdZone As RadDockZone = BuildZone3()
            parser.AddParsedSubObject(thirdZone)
            Dim zone2Title As LiteralControl = BuildZone2Title()
            parser.AddParsedSubObject(zone2Title)
            Dim secondZone As RadDockZone = BuildZone2()
            parser.AddParsedSubObject(secondZone)
            Dim zone4Title As LiteralControl = BuildZone4Title()
            parser.AddParsedSubObject(zone4Title)
            Dim fourthZone As RadDockZone = BuildZone4()
            parser.AddParsedSubObject(fourthZone)
            Dim tableEnd As LiteralControl = BuildLayoutTableEnd()
            parser.AddParsedSubObject(tableEnd)
            Return layout
        End Function

        Private Function BuildLayoutDivEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    ")
            Return literal
        End Function

        Private Function BuildRadPageView3() As RadPageView
            Dim pageView As New RadPageView()
            RadPageView3 = pageView
            pageView.ApplyStyleSheetSkin(Me)
            pageView.ID = "RadPageView3"
            Dim height As New Unit(100.0R, UnitType.Percentage)
            pageView.Height = height
            DirectCast(pageView, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100; overflow: auto !important;")
            Dim divStart As LiteralControl = BuildLayoutDivStart()
            Dim parser As IParserAccessor = pageView
            parser.AddParsedSubObject(divStart)
            Dim layout As RadDockLayout = BuildDashLayout1()
            parser.AddParsedSubObject(layout)
            Dim divEnd As LiteralControl = BuildLayoutDivEnd()
            parser.AddParsedSubObject(divEnd)
            Return pageView
        End Function

        Private Function BuildMultiPageEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                vbCrLf &
                "                <!-- End of Panel Layout Tab -->" & vbCrLf &
                "           " & vbCrLf &
                "        ")
            Return literal
        End Function

        Private Function BuildRadMultiPage1() As RadMultiPage
            Dim multiPage As New RadMultiPage()
            RadMultiPage1 = multiPage
            multiPage.ApplyStyleSheetSkin(Me)
            multiPage.ID = "RadMultiPage1"
            multiPage.SelectedIndex = 0
            Dim size As New Unit(806.0R, UnitType.Pixel)
            multiPage.Width = size
            size = New Unit(370.0R, UnitType.Pixel)
            multiPage.Height = size
            multiPage.CssClass = "multiPage"
            DirectCast(multiPage, IAttributeAccessor).SetAttribute("style", "float: left;")
            Dim multiPageStart As LiteralControl = BuildMultiPageStart()
            Dim parser As IParserAccessor = multiPage
            parser.AddParsedSubObject(multiPageStart)
            Dim pageView As RadPageView = BuildRadPageView3()
            parser.AddParsedSubObject(pageView)
            Dim multiPageEnd As LiteralControl = BuildMultiPageEnd()
            parser.AddParsedSubObject(multiPageEnd)
            Return multiPage
        End Function

        Private Function BuildInnerContainerEnd() As LiteralControl
            Dim literal As New LiteralControl("                                        " & vbCrLf &
                vbCrLf &
                "    </div>" & vbCrLf &
                "    </div>" & vbCrLf &
                "    ")
            Return literal
        End Function

        Private Function BuildMainPanel() As RadAjaxPanel
            Dim panel As New RadAjaxPanel()
            MainPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim width As New Unit(100.0R, UnitType.Percentage)
            panel.Width = width
            panel.CssClass = "mainPanel"
            Dim containerStart As LiteralControl = BuildInnerContainerStart()
            Dim parser As IParserAccessor = panel
            parser.AddParsedSubObject(containerStart)
            Dim titleImage As WebControls.Image = BuildImage2()
            parser.AddParsedSubObject(titleImage)
            Dim titleText As LiteralControl = BuildTitleText()
            parser.AddParsedSubObject(titleText)
            Dim tabStrip As RadTabStrip = BuildRadTabStrip1()
            parser.AddParsedSubObject(tabStrip)
            Dim multiPageComment As LiteralControl = BuildMultiPageComment()
            parser.AddParsedSubObject(multiPageComment)
            Dim multiPage As RadMultiPage = BuildRadMultiPage1()
            parser.AddParsedSubObject(multiPage)
            Dim containerEnd As LiteralControl = BuildInnerContainerEnd()
            parser.AddParsedSubObject(containerEnd)
            Return panel
        End Function

        Private Function BuildFooterStart() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "    </div>" & vbCrLf &
                "     <div id=""popupFooter"" class=""popupFooter"">" & vbCrLf &
                "        ")
            Return literal
        End Function

        Private Function BuildSaveButtonText() As LiteralControl
            Dim literal As New LiteralControl("Accept & Close")
            Return literal
        End Function

        Private Function BuildSaveButton() As LinkButton
            Dim button As New LinkButton()
            SaveButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "SaveButton"
            button.CssClass = "stLink2"
            Dim buttonText As LiteralControl = BuildSaveButtonText()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(buttonText)
            Return button
        End Function

        Private Function BuildFooterSpacer() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Return literal
        End Function

        Private Function BuildCancelButtonText() As LiteralControl
            Dim literal As New LiteralControl("Cancel")
            Return literal
        End Function

        Private Function BuildCancelButton() As LinkButton
            Dim button As New LinkButton()
            CancelButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CancelButton"
            button.CssClass = "stLink2"
            button.CausesValidation = False
            button.OnClientClick = "CloseWindow();"
            DirectCast(button, IAttributeAccessor).SetAttribute("style", "margin-right: 31px;")
            Dim buttonText As LiteralControl = BuildCancelButtonText()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(buttonText)
            Return button
        End Function

        Private Function BuildFooterEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    </div>" & vbCrLf & vbCrLf & "    ")
            Return literal
        End Function

        Private Function BuildForm1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim formStart As LiteralControl = BuildFormStart()
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(formStart)
            Dim scriptManager As RadScriptManager = BuildRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            Dim scriptManagerSpacer As LiteralControl = BuildScriptManagerSpacer()
            parser.AddParsedSubObject(scriptManagerSpacer)
            Dim ajaxManager As RadAjaxManager = BuildRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            Dim outerStart As LiteralControl = BuildOuterContainerStart()
            parser.AddParsedSubObject(outerStart)
            Dim panel As RadAjaxPanel = BuildMainPanel()
            parser.AddParsedSubObject(panel)
            Dim footerStart As LiteralControl = BuildFooterStart()
            parser.AddParsedSubObject(footerStart)
            Dim save As LinkButton = BuildSaveButton()
            parser.AddParsedSubObject(save)
            Dim footerSpacer As LiteralControl = BuildFooterSpacer()
            parser.AddParsedSubObject(footerSpacer)
            Dim cancel As LinkButton = BuildCancelButton()
            parser.AddParsedSubObject(cancel)
            Dim footerEnd As LiteralControl = BuildFooterEnd()
            parser.AddParsedSubObject(footerEnd)
            Return form
        End Function

        Private Function BuildDocumentEnd() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Return literal
        End Function

        Private Sub BuildControlTree(page As admin_useraccountpolicies_dashboardlayout_aspx)
            page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim documentStart As LiteralControl = BuildDocumentStart()
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(documentStart)
            Dim head As HtmlHead = BuildHead1()
            parser.AddParsedSubObject(head)
            Dim bodyStart As LiteralControl = BuildBodyStart()
            parser.AddParsedSubObject(bodyStart)
            Dim form As HtmlForm = BuildForm1()
            parser.AddParsedSubObject(form)
            Dim documentEnd As LiteralControl = BuildDocumentEnd()
            parser.AddParsedSubObject(documentEnd)
        End Sub

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(stringResource, 0)
            BuildControlTree(Me)
            AddWrappedFileDependencies(fileDependencies)
            Request.ValidateInput()
        End Sub

        Public Overrides Function GetTypeHashCode() As Integer
            Return -1871813465
        End Function
    End Class
End Namespace
