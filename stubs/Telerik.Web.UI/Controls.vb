' Stand-in for Telerik UI for ASP.NET AJAX, which no registry here serves: only the members the hosts
' tabs page calls, rendering the markup that the page's own styles and script expect.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Web.UI
Imports System.Web.UI.WebControls

<Assembly: WebResource("Telerik.Web.UI.Controls.js", "text/javascript")>

Public Enum RenderMode
    Lightweight
End Enum

Public Class RadScriptManager
    Inherits ScriptManager
End Class

Public Class AjaxUpdatedControl
    Public Property ControlID As String
End Class

Public Class AjaxUpdatedControlsCollection
    Inherits Collection(Of AjaxUpdatedControl)
End Class

Public Class AjaxSetting
    Public Property AjaxControlID As String
    Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
End Class

Public Class AjaxSettingsCollection
    Inherits Collection(Of AjaxSetting)
End Class

''' <summary>
''' The AjaxSettings collection is only stored and never read here, so no control is refreshed
''' through AJAX, whereas Telerik's RadAjaxManager sends the listed controls' updates through AJAX
''' requests instead of full postbacks.
''' </summary>
Public Class RadAjaxManager
    Inherits WebControl
    Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()
End Class

''' <summary>
''' Unlike Telerik's RadAjaxPanel, which refreshes its contents through AJAX, this is a plain Panel,
''' so its contents only change on full postbacks.
''' </summary>
Public Class RadAjaxPanel
    Inherits Panel
End Class

Public Class RadCodeBlock
    Inherits Control
End Class

Public Class RadTab
    Inherits Control
    Public Property Text As String
End Class

Public Class RadTabCollection
    Inherits Collection(Of RadTab)
End Class

''' <summary>
''' A div that the page's script manager makes a client control of the same name, from Controls.js.
''' </summary>
Public MustInherit Class ScriptWebControl
    Inherits WebControl
    Implements IScriptControl

    Protected Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
        MyBase.OnPreRender(e)
        ScriptManager.GetCurrent(Page).RegisterScriptControl(Me)
    End Sub

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        MyBase.Render(writer)
        ScriptManager.GetCurrent(Page).RegisterScriptDescriptors(Me)
    End Sub

    Protected Function GetScriptDescriptors() As IEnumerable(Of ScriptDescriptor) Implements IScriptControl.GetScriptDescriptors
        Dim descriptor As New ScriptControlDescriptor("Telerik.Web.UI." & [GetType]().Name, ClientID)
        AddClientProperties(descriptor)
        Return {descriptor}
    End Function

    ''' <summary>Adds the properties that the client control is created with.</summary>
    Protected Overridable Sub AddClientProperties(ByVal descriptor As ScriptControlDescriptor)
    End Sub

    Protected Function GetScriptReferences() As IEnumerable(Of ScriptReference) Implements IScriptControl.GetScriptReferences
        Return {New ScriptReference("Telerik.Web.UI.Controls.js", "Telerik.Web.UI")}
    End Function
End Class

Public Class RadTabStrip
    Inherits ScriptWebControl

    Public Property RenderMode As RenderMode
    Public Property ScrollChildren As Boolean
    Public Property SelectedIndex As Integer
    Public Property MultiPageID As String
    Public Property Skin As String
    Public Property CausesValidation As Boolean
    Public Property OnClientLoad As String
    ''' <summary>
    ''' AutoPostBack, CausesValidation and RenderMode are stored but nothing on the server side
    ''' reads them, while Telerik's RadTabStrip posts the page back on a tab click when AutoPostBack
    ''' is true.
    ''' </summary>
    Public Property AutoPostBack As Boolean
    Public ReadOnly Property Tabs As New RadTabCollection()

    Protected Overrides Sub AddClientProperties(ByVal descriptor As ScriptControlDescriptor)
        descriptor.AddProperty("multiPageID", NamingContainer.FindControl(MultiPageID).ClientID)
        descriptor.AddProperty("onClientLoad", OnClientLoad)
    End Sub

    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        CssClass = "RadTabStrip RadTabStrip_" & Skin & " RadTabStripTop_" & Skin
        MyBase.AddAttributesToRender(writer)
    End Sub

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsLevel rtsLevel1")
        writer.AddStyleAttribute("list-style", "none")
        writer.AddStyleAttribute("margin", "0")
        If ScrollChildren Then
            writer.AddStyleAttribute("white-space", "nowrap")
            writer.AddStyleAttribute("overflow-x", "auto")
        End If
        writer.RenderBeginTag(HtmlTextWriterTag.Ul)
        For index As Integer = 0 To Tabs.Count - 1
            Dim selected As String = If(index = SelectedIndex, " rtsSelected", "")
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsLI" & selected)
            writer.AddStyleAttribute("display", "inline-block")
            writer.RenderBeginTag(HtmlTextWriterTag.Li)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsLink" & selected)
            writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
            writer.RenderBeginTag(HtmlTextWriterTag.A)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsTxt")
            writer.RenderBeginTag(HtmlTextWriterTag.Span)
            writer.WriteEncodedText(Tabs(index).Text)
            writer.RenderEndTag()
            writer.RenderEndTag()
            writer.RenderEndTag()
        Next
        writer.RenderEndTag()
    End Sub
End Class

Public Class RadPageView
    Inherits WebControl

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub
End Class

Public Class RadMultiPage
    Inherits ScriptWebControl

    Public Property SelectedIndex As Integer

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        Dim index As Integer = 0
        For Each child As Control In Controls
            Dim view As RadPageView = TryCast(child, RadPageView)
            If view IsNot Nothing Then
                If index <> SelectedIndex Then view.Style("display") = "none"
                index += 1
            End If
            child.RenderControl(writer)
        Next
    End Sub
End Class
