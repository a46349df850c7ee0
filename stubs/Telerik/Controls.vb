' Stand-in for the Telerik UI for ASP.NET AJAX controls that the page uses: only the types and
' members that it calls, rendered as plain HTML with full postbacks.

Namespace Telerik.Web
    Public Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, name As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, name)
        End Function
    End Class
End Namespace

Namespace Telerik.Web.UI.Dock
    Public Enum DefaultCommands
        None
    End Enum
End Namespace

Namespace Telerik.Web.UI
    Public Enum DockMode
        Docked
    End Enum

    Public Enum TabStripOrientation
        HorizontalTop
    End Enum

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadGrid
    End Class

    Public Class RadAjaxManager
        Inherits WebControl

        ''' <summary>Shows the message in the browser's alert box once the page has loaded.</summary>
        Public Sub Alert(message As String)
            ScriptManager.RegisterStartupScript(Page, GetType(RadAjaxManager), "Alert", "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class RadTab
        Inherits Control
        Public Property Text As String
    End Class

    Public Class RadTabCollection
        Inherits List(Of RadTab)
    End Class

    Public Class RadTabStrip
        Inherits Panel
        Public Property Orientation As TabStripOrientation
        Public Property SelectedIndex As Integer
        Public Property MultiPageID As String
        Public Property Skin As String
        Public ReadOnly Property Tabs As New RadTabCollection

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            For Each Tab As RadTab In Tabs
                writer.Write("<span class=""rtsTxt"">" & HttpUtility.HtmlEncode(Tab.Text) & "</span>")
            Next
        End Sub
    End Class

    Public Class RadPageView
        Inherits Panel
    End Class

    ''' <summary>Renders its other content and only the selected one of its page views.</summary>
    Public Class RadMultiPage
        Inherits Panel
        Public Property SelectedIndex As Integer

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim Views As List(Of RadPageView) = Controls.OfType(Of RadPageView)().ToList()
            For Each Child As Control In Controls
                If Not TypeOf Child Is RadPageView OrElse Views.IndexOf(Child) = SelectedIndex Then Child.RenderControl(writer)
            Next
        End Sub
    End Class

    Public Class RadDockLayout
        Inherits Control
        Public Property Skin As String
    End Class

    Public Class RadDockZone
        Inherits Panel
        Public Property Orientation As Orientation
        Public Property MinHeight As Unit

        ''' <summary>The docks that the zone holds, in order.</summary>
        Public ReadOnly Property Docks As List(Of RadDock)
            Get
                Return Controls.OfType(Of RadDock)().ToList()
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddStyleAttribute("min-height", MinHeight.ToString())
        End Sub
    End Class

    ''' <summary>
    ''' A panel that sits in one zone. In place of dragging, it renders its title and a picker of
    ''' its allowed zones; the posted zone moves it before the page's Load.
    ''' </summary>
    Public Class RadDock
        Inherits Control
        Implements IPostBackDataHandler

        Public Property Title As String
        Public Property DockMode As DockMode
        Public Property DefaultCommands As Dock.DefaultCommands
        Public Property AllowedZones As String()
        Public Property ContentTemplate As ITemplate

        ''' <summary>The ID of the zone that holds the dock; setting it moves the dock there.</summary>
        Public Property DockZoneID As String
            Get
                Return Parent.ID
            End Get
            Set(value As String)
                Dim Zone As Control = Page.FindControl(value)
                If TypeOf Zone Is RadDockZone AndAlso Zone IsNot Parent Then Zone.Controls.Add(Me)
            End Set
        End Property

        Protected Overrides Sub OnInit(e As EventArgs)
            MyBase.OnInit(e)
            If Controls.Count = 0 AndAlso ContentTemplate IsNot Nothing Then ContentTemplate.InstantiateIn(Me)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            writer.Write("<div class=""rdDock""><div class=""rdTitleBar"">" & HttpUtility.HtmlEncode(Title) & " <select name=""" & UniqueID & """>")
            For Each Zone As String In AllowedZones
                writer.Write("<option" & If(Zone = DockZoneID, " selected=""selected""", "") & ">" & HttpUtility.HtmlEncode(Zone) & "</option>")
            Next
            writer.Write("</select></div>")
            RenderChildren(writer)
            writer.Write("</div>")
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            DockZoneID = postCollection(postDataKey)
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class
End Namespace
