' Stand-in for Telerik's commercial Telerik.Web.UI control library, which no registry serves.
' It holds only what the Edit Operating System page uses, built on System.Web's own controls:
' they render plain inputs and take back the posted values, with no AJAX and no skins.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class RadScriptManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer
End Class

Public Class RadAjaxPanel
    Inherits Panel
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
    Public Property Filter As RadComboBoxFilter
    Public Property AllowCustomText As Boolean
    Public Property MarkFirstMatch As Boolean
End Class

Public Class RadDateInput
    Inherits TextBox
End Class

''' <summary>A time picker: a text box holding the time as hh:mm.</summary>
Public Class RadTimePicker
    Inherits WebControl
    Implements INamingContainer

    Public ReadOnly Property DateInput As New RadDateInput()
    Public Property Skin As String

    Public Sub New()
        DateInput.Width = Unit.Percentage(100)
        Controls.Add(DateInput)
    End Sub

    Public Property SelectedTime As TimeSpan?
        Get
            Dim time As TimeSpan
            If TimeSpan.TryParse(DateInput.Text, time) Then Return time
            Return Nothing
        End Get
        Set(value As TimeSpan?)
            DateInput.Text = If(value.HasValue, value.Value.ToString("hh\:mm"), "")
        End Set
    End Property
End Class
