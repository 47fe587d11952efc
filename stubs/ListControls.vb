' Stand-in for the Telerik.Web.UI list box and combo box (see Controls.vb). The list box with
' check boxes renders a checkbox per item; the combo box renders a select. Both keep their state
' on postback and take the posted values of their enabled items.

Namespace Telerik.Web.UI

    Public Class RadListBoxItemCollection
        Inherits ControlItemCollection(Of RadListBoxItem)

        Public Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RadListBoxItem
        Inherits ControlItem

        Public Property Enabled As Boolean = True

        Public Property Checked As Boolean
            Get
                Return CBool(If(ViewState("Checked"), False))
            End Get
            Set(ByVal value As Boolean)
                ViewState("Checked") = value
            End Set
        End Property
    End Class

    Public Class RadListBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
            Items = New RadListBoxItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As RadListBoxItemCollection
        Public Property CheckBoxes As Boolean
        ''' <summary>
        ''' Skin is stored but never rendered, here and on the combo box, so no Telerik skin styling
        ''' is applied.
        ''' </summary>
        Public Property Skin As String

        Public Function FindItemByValue(ByVal value As String) As RadListBoxItem
            Return Items.FirstOrDefault(Function(item) item.Value = value)
        End Function

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            If CheckBoxes Then Page.RegisterRequiresPostBack(Me)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each item As RadListBoxItem In Items
                writer.Write("<div class=""rlbItem""><label>")
                If CheckBoxes Then
                    writer.Write("<input type=""checkbox"" name=""{0}"" value=""{1}""{2}{3} /> ", UniqueID, HttpUtility.HtmlAttributeEncode(item.Value),
                                 If(item.Checked, " checked=""checked""", ""), If(item.Enabled, "", " disabled=""disabled"""))
                End If
                writer.Write("{0}</label></div>", HttpUtility.HtmlEncode(item.Text))
            Next
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As String() = If(postCollection.GetValues(postDataKey), New String() {})
            For Each item As RadListBoxItem In Items
                If item.Enabled Then item.Checked = posted.Contains(item.Value)
            Next
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

    Public Class RadComboBoxItemCollection
        Inherits ControlItemCollection(Of RadComboBoxItem)

        Public Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class RadComboBoxItem
        Inherits ControlItem
    End Class

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Select)
            Items = New RadComboBoxItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As RadComboBoxItemCollection
        Public Property Skin As String
        ''' <summary>
        ''' AutoPostBack, CausesValidation, Filter, AllowCustomText and MarkFirstMatch are stored
        ''' but never read. So choosing an item never posts back, and the select neither filters
        ''' items nor takes custom text, unlike Telerik's combo box.
        ''' </summary>
        Public Property AutoPostBack As Boolean
        Public Property CausesValidation As Boolean
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean

        ''' <summary>The value of the selected item: the one last set or posted, else the first.</summary>
        Public Property SelectedValue As String
            Get
                Dim value As String = CStr(ViewState("SelectedValue"))
                If Items.Any(Function(item) item.Value = value) Then Return value
                Return If(Items.FirstOrDefault()?.Value, "")
            End Get
            Set(ByVal value As String)
                ViewState("SelectedValue") = value
            End Set
        End Property

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each item As RadComboBoxItem In Items
                writer.Write("<option value=""{0}""{1}>{2}</option>", HttpUtility.HtmlAttributeEncode(item.Value),
                             If(item.Value = SelectedValue, " selected=""selected""", ""), HttpUtility.HtmlEncode(item.Text))
            Next
        End Sub

        ''' <summary>
        ''' Because this returns False, no change event follows a post, unlike Telerik's combo box,
        ''' which raises SelectedIndexChanged when the selection changes.
        ''' </summary>
        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            If IsEnabled AndAlso postCollection(postDataKey) IsNot Nothing Then SelectedValue = postCollection(postDataKey)
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

End Namespace
