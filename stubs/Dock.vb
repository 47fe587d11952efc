' Stand-in for the Telerik.Web.UI dock controls (see Controls.vb). Drag and drop is not rebuilt:
' each dock renders a select of its allowed zones that posts the dock's new zone with the form.
' Docks stay where they are declared in the control tree; only where they render and which zone
' lists them follow DockZoneID.

Namespace Telerik.Web.UI

    ''' <summary>
    ''' This stub holds only Skin, which nothing reads. It stores no dock positions and raises no
    ''' layout events, unlike Telerik's RadDockLayout, whose SaveDockLayout and LoadDockLayout
    ''' events carry each dock's state.
    ''' </summary>
    Public Class RadDockLayout
        Inherits Control

        Public Property Skin As String
    End Class

    Public Class RadDockZone
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        ''' <summary>
        ''' Orientation is stored but nothing in the rendering reads it, so it has no effect on how
        ''' the docks are laid out. Telerik's zone uses it to arrange docks horizontally or
        ''' vertically.
        ''' </summary>
        Public Property Orientation As Orientation
        Public Property MinHeight As Unit

        ''' <summary>The docks of the page whose zone is this zone.</summary>
        Public ReadOnly Property Docks As List(Of RadDock)
            Get
                Return FindDocks(Page).Where(Function(dock) dock.DockZoneID = ID).ToList()
            End Get
        End Property

        Private Shared Iterator Function FindDocks(ByVal parent As Control) As IEnumerable(Of RadDock)
            For Each child As Control In parent.Controls
                If TypeOf child Is RadDock Then Yield CType(child, RadDock)
                For Each dock As RadDock In FindDocks(child)
                    Yield dock
                Next
            Next
        End Function

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddStyleAttribute("min-height", MinHeight.ToString())
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each dock As RadDock In Docks
                dock.RenderControl(writer)
            Next
        End Sub
    End Class

    Public Class RadDock
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property ContentTemplate As ITemplate
        Public Property DockMode As DockMode
        Public Property DefaultCommands As Dock.DefaultCommands
        Public Property AllowedZones As String() = New String() {}

        Public Property Title As String

        ''' <summary>Starts as the zone that the dock is declared in.</summary>
        Public Property DockZoneID As String
            Get
                Return If(CStr(ViewState("DockZoneID")), Parent.ID)
            End Get
            Set(ByVal value As String)
                ViewState("DockZoneID") = value
            End Set
        End Property

        Public Property EnableDrag As Boolean
            Get
                Return CBool(If(ViewState("EnableDrag"), True))
            End Get
            Set(ByVal value As Boolean)
                ViewState("EnableDrag") = value
            End Set
        End Property

        Protected Overrides Sub OnInit(ByVal e As EventArgs)
            MyBase.OnInit(e)
            If ContentTemplate IsNot Nothing Then ContentTemplate.InstantiateIn(Me)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            writer.Write("<div class=""rdTitleBar""><em>{0}</em> <select name=""{1}""{2}>", HttpUtility.HtmlEncode(Title), UniqueID, If(EnableDrag, "", " disabled=""disabled"""))
            For Each zone As String In AllowedZones
                writer.Write("<option value=""{0}""{1}>{0}</option>", HttpUtility.HtmlEncode(zone), If(zone = DockZoneID, " selected=""selected""", ""))
            Next
            writer.Write("</select></div><div class=""rdContent"">")
            RenderChildren(writer)
            writer.Write("</div>")
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim zone As String = postCollection(postDataKey)
            If EnableDrag AndAlso AllowedZones.Contains(zone) Then DockZoneID = zone
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

End Namespace
