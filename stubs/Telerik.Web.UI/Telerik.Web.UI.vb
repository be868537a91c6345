' Stand-in for the Telerik.Web.UI control suite, which no package registry serves. It holds only
' the members the page calls, each doing its work with the framework's own controls: full
' postbacks stand in for the AJAX ones.
Namespace Telerik.Web.UI

    ''' <summary>Renders through the render method the page sets on it.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>Hands on to ScriptManager, which loads the client framework that calls pageLoad.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>Takes its settings as attributes and renders nothing.</summary>
    Public Class RadAjaxManager
        Inherits WebControl

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    ''' <summary>Renders its children in a div.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    ''' <summary>Renders its children in a div.</summary>
    Public Class RadPageView
        Inherits Panel
    End Class

    ''' <summary>Renders in a div only the RadPageView at SelectedIndex.</summary>
    Public Class RadMultiPage
        Inherits Panel

        Public Property SelectedIndex As Integer

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim index As Integer = 0
            For Each child As Control In Controls
                If TypeOf child Is RadPageView Then
                    If index = SelectedIndex Then child.RenderControl(writer)
                    index += 1
                Else
                    child.RenderControl(writer)
                End If
            Next
        End Sub
    End Class

    Public Enum TabStripOrientation
        HorizontalTop
    End Enum

    Public Class RadTab
        Inherits Control

        Public Property Text As String
    End Class

    Public Class RadTabCollection
        Inherits List(Of RadTab)
    End Class

    ''' <summary>Renders its tabs' Text, the one at SelectedIndex marked selected, with its Skin as a CSS class.</summary>
    Public Class RadTabStrip
        Inherits WebControl

        Public Property Orientation As TabStripOrientation
        Public Property SelectedIndex As Integer
        Public Property MultiPageID As String
        Public Property Skin As String
        Public Property CausesValidation As Boolean
        Public ReadOnly Property Tabs As New RadTabCollection

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "RadTabStrip RadTabStrip_" & Skin)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.Write("<ul class=""rtsUL"">")
            For i As Integer = 0 To Tabs.Count - 1
                writer.Write("<li class=""" & If(i = SelectedIndex, "rtsLI rtsSelected", "rtsLI") & """><span class=""rtsTxt"">")
                writer.WriteEncodedText(Tabs(i).Text)
                writer.Write("</span></li>")
            Next
            writer.Write("</ul>")
        End Sub
    End Class

End Namespace
