' Stand-ins for the Telerik controls around the grid and for SkinRegistrar, which no registry here serves: only
' what the page calls.

<Assembly: WebResource("Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png", "image/png")>

Namespace Telerik.Web

    Public Class SkinRegistrar
        ' The URL at which WebResource.axd serves a resource embedded in the given type's assembly.
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, resourceName As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, resourceName)
        End Function
    End Class

End Namespace

Namespace Telerik.Web.UI

    Public Enum ToolTipRelativeDisplay
        Element
    End Enum

    Public Enum ToolTipPosition
        BottomCenter
    End Enum

    ' Renders its content where it stands.
    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    ' Holds its settings and renders nothing: every request is a full postback.
    Public Class RadAjaxManager
        Inherits WebControl

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    Public Class RadScriptManager
        Inherits Control

        Public Property AsyncPostBackTimeout As Integer
    End Class

    ' Shows its content while the pointer is on its target, the control named by TargetControlID in the same
    ' naming container (a grid row), as the target's title.
    Public Class RadToolTip
        Inherits Control

        Public Property TargetControlID As String
        Public Property RelativeTo As ToolTipRelativeDisplay
        Public Property Position As ToolTipPosition
        Public Property Skin As String
        Public Property AutoCloseDelay As Integer

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Dim content As New StringWriter()
            RenderChildren(New HtmlTextWriter(content))
            CType(NamingContainer.FindControl(TargetControlID), IAttributeAccessor).SetAttribute("title", HttpUtility.HtmlDecode(content.ToString()))
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

End Namespace
