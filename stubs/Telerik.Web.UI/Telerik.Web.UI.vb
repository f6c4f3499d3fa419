' Stand-in for Telerik.Web.UI, a commercial control suite that no registry serves.
' It holds only the members that the Edit AD Domain page calls: RadComboBox is a plain
' drop-down list, and RadAjaxManager renders nothing, so plain postbacks do its work.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.Web.UI

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadAjaxManager
        Inherits Control
        Implements IAttributeAccessor

        Private ReadOnly attributes As New Dictionary(Of String, String)
        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        Public Function GetAttribute(key As String) As String Implements IAttributeAccessor.GetAttribute
            Dim value As String = Nothing
            attributes.TryGetValue(key, value)
            Return value
        End Function

        Public Sub SetAttribute(key As String, value As String) Implements IAttributeAccessor.SetAttribute
            attributes(key) = value
        End Sub
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    Public Class AjaxSettingsCollection
        Inherits Collection(Of AjaxSetting)
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits Collection(Of AjaxUpdatedControl)
    End Class

    Public Enum RadComboBoxFilter
        Contains
    End Enum

    Public Class RadComboBox
        Inherits DropDownList

        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        ''' <summary>
        ''' In this stub, Filter and MarkFirstMatch are only stored. Telerik's RadComboBox filters
        ''' and highlights its items as the user types.
        ''' </summary>
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
    End Class

End Namespace
