' Stand-in for the Telerik.Web.UI controls that the Screen Options page uses. It holds only the
' members that the page calls, built on ASP.NET's own controls. Partial (AJAX) rendering is not
' rebuilt: the page posts back whole.

Namespace Telerik.Web

    Public Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(ByVal page As Page, ByVal type As Type, ByVal name As String) As String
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

    Public Enum TabStripOrientation
        HorizontalTop
    End Enum

    Public Enum DockMode
        Docked
    End Enum

    Public Enum RadComboBoxFilter
        Contains
    End Enum

    ''' <summary>Used by the page only as a type token for a web resource.</summary>
    Public Class RadGrid
        Inherits WebControl
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadAjaxManager
        Inherits Control
        Implements IAttributeAccessor

        Private ReadOnly Attributes As New Dictionary(Of String, String)

        Public Function GetAttribute(ByVal key As String) As String Implements IAttributeAccessor.GetAttribute
            Dim value As String = Nothing
            Attributes.TryGetValue(key, value)
            Return value
        End Function

        Public Sub SetAttribute(ByVal key As String, ByVal value As String) Implements IAttributeAccessor.SetAttribute
            Attributes(key) = value
        End Sub

        ''' <summary>Shows the message in a browser alert when the response arrives.</summary>
        Public Sub Alert(ByVal message As String)
            ScriptManager.RegisterStartupScript(Page, GetType(RadAjaxManager), "Alert", "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub
    End Class

    ''' <summary>An item of a list control.</summary>
    Public Class ControlItem
        Inherits Control

        Public Property Text As String
        Public Property Value As String
    End Class

    ''' <summary>The items of a list control are its child controls of type T.</summary>
    Public Class ControlItemCollection(Of T As Control)
        Implements IEnumerable(Of T)

        Private ReadOnly Owner As Control

        Public Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public Sub Add(ByVal item As T)
            Owner.Controls.Add(item)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Owner.Controls.OfType(Of T)().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
