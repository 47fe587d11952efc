' Stand-in for the Telerik.Web.UI tab strip and multi-page controls (see Controls.vb). Hidden tabs
' and page views are not rendered; a click on a tab shows its page view in the browser.

Namespace Telerik.Web.UI

    ''' <summary>A control of whose child controls of type T one is selected.</summary>
    Public MustInherit Class SelectingControl(Of T As Control)
        Inherits WebControl

        Protected Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return CInt(If(ViewState("SelectedIndex"), -1))
            End Get
            Set(ByVal value As Integer)
                ViewState("SelectedIndex") = value
            End Set
        End Property

        Friend Property IsSelected(ByVal item As T) As Boolean
            Get
                Return SelectedIndex = Controls.OfType(Of T)().ToList().IndexOf(item)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    SelectedIndex = Controls.OfType(Of T)().ToList().IndexOf(item)
                ElseIf IsSelected(item) Then
                    SelectedIndex = -1
                End If
            End Set
        End Property
    End Class

    Public Class RadTabCollection
        Inherits ControlItemCollection(Of RadTab)

        Public Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RadTab
        Inherits ControlItem

        Public Property Selected As Boolean
            Get
                Return CType(Parent, RadTabStrip).IsSelected(Me)
            End Get
            Set(ByVal value As Boolean)
                CType(Parent, RadTabStrip).IsSelected(Me) = value
            End Set
        End Property
    End Class

    Public Class RadTabStrip
        Inherits SelectingControl(Of RadTab)

        Public Sub New()
            Tabs = New RadTabCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As RadTabCollection
        ''' <summary>
        ''' Orientation and Skin are stored but never read by the rendering. The strip always
        ''' renders as a plain list, without Telerik's skins or its vertical layouts.
        ''' </summary>
        Public Property Orientation As TabStripOrientation
        Public Property MultiPageID As String
        Public Property Skin As String

        Public Function FindTabByText(ByVal text As String) As RadTab
            Return Tabs.FirstOrDefault(Function(tab) tab.Text = text)
        End Function

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.RegisterClientScriptBlock(GetType(RadTabStrip), "Select",
                "function RadTabStrip_Select(a, id) {" &
                " var tabs = a.parentNode.parentNode.children; for (var i = 0; i < tabs.length; i++) tabs[i].className = 'rtsLI';" &
                " a.parentNode.className = 'rtsLI rtsSelected';" &
                " var view = document.getElementById(id); if (!view) return false;" &
                " var views = view.parentNode.children; for (var j = 0; j < views.length; j++) views[j].style.display = 'none';" &
                " view.style.display = ''; return false; }", True)
        End Sub

        ''' <summary>
        ''' A tab picked in the browser changes only classes and styles, and SelectedIndex is not
        ''' posted. After a postback the server's selection is rendered again, unlike Telerik's tab
        ''' strip, which keeps the client's choice in its posted client state.
        ''' </summary>
        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim multiPage As RadMultiPage = TryCast(NamingContainer.FindControl(MultiPageID), RadMultiPage)
            Dim tabs As List(Of RadTab) = Me.Tabs.ToList()
            writer.Write("<ul class=""rtsUL"">")
            For i As Integer = 0 To tabs.Count - 1
                If tabs(i).Visible Then
                    Dim target As String = ""
                    If multiPage IsNot Nothing AndAlso i < multiPage.PageViews.Count Then target = multiPage.PageViews(i).ClientID
                    writer.Write("<li class=""rtsLI{0}""><a href=""#"" onclick=""return RadTabStrip_Select(this, '{1}');"">{2}</a></li>",
                                 If(tabs(i).Selected, " rtsSelected", ""), target, HttpUtility.HtmlEncode(tabs(i).Text))
                End If
            Next
            writer.Write("</ul>")
        End Sub
    End Class

    Public Class RadMultiPage
        Inherits SelectingControl(Of RadPageView)

        Public ReadOnly Property PageViews As List(Of RadPageView)
            Get
                Return Controls.OfType(Of RadPageView)().ToList()
            End Get
        End Property

        Public Function FindPageViewByID(ByVal id As String) As RadPageView
            Return PageViews.FirstOrDefault(Function(view) view.ID = id)
        End Function
    End Class

    Public Class RadPageView
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property Selected As Boolean
            Get
                Return CType(Parent, RadMultiPage).IsSelected(Me)
            End Get
            Set(ByVal value As Boolean)
                CType(Parent, RadMultiPage).IsSelected(Me) = value
            End Set
        End Property

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            If Not Selected Then Attributes.CssStyle("display") = "none"
            MyBase.Render(writer)
        End Sub
    End Class

End Namespace
