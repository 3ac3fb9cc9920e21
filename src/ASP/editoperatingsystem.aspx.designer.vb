Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class admin_hostsoperatingsystems_editoperatingsystem_aspx
        Inherits Global.admin_hostsoperatingsystems_editoperatingsystem

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/admin/hostsoperatingsystems/editoperatingsystem.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/admin/hostsoperatingsystems/editoperatingsystem.aspx"
                dependencies(1) = "~/admin/hostsoperatingsystems/editoperatingsystem.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode>
        Private Function __BuildControl__control2() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControllitHead() As Literal
            Dim ctrl As New Literal()
            litHead = ctrl
            ctrl.ID = "litHead"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim link As HtmlLink = __BuildControl__control2()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(link)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    "))
            Dim title As HtmlTitle = __BuildControl__control3()
            parser.AddParsedSubObject(title)
            Dim literalHead As Literal = __BuildControllitHead()
            parser.AddParsedSubObject(literalHead)
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ctrl.AsyncPostBackTimeout = 3600
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlImage2() As Image
            Dim ctrl As New Image()
            Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ctrl.ImageUrl = "~/images/black-hosts-os-16.png"
            ctrl.ImageAlign = WebControls.ImageAlign.Baseline
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As New Label()
            Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            ctrl.Text = "Host Type"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlHostTypes() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            HostTypes = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HostTypes"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(405.0R, UnitType.Pixel)
            ctrl.AutoPostBack = False
            ctrl.MaxHeight = New Unit(300.0R, UnitType.Pixel)
            ctrl.CausesValidation = False
            ctrl.DropDownWidth = New Unit(350.0R, UnitType.Pixel)
            ctrl.NoWrap = True
            ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ctrl.AllowCustomText = False
            ctrl.MarkFirstMatch = False
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlLabel5() As Label
            Dim ctrl As New Label()
            Label5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label5"
            ctrl.Text = "Operating System"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlOperatingSystem() As TextBox
            Dim ctrl As New TextBox()
            OperatingSystem = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "OperatingSystem"
            ctrl.Width = New Unit(400.0R, UnitType.Pixel)
            ctrl.MaxLength = 100
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlLabel2() As Label
            Dim ctrl As New Label()
            Label2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label2"
            ctrl.Text = "AD Attribute"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlADAttribute() As TextBox
            Dim ctrl As New TextBox()
            ADAttribute = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ADAttribute"
            ctrl.Width = New Unit(400.0R, UnitType.Pixel)
            ctrl.MaxLength = 100
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlLabel3() As Label
            Dim ctrl As New Label()
            Label3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label3"
            ctrl.Text = "Heartbeat Hours"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control4(ByVal __ctrl As Telerik.Web.UI.RadDateInput)
            __ctrl.ID = "DateEndPeriod"
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlHeartbeatStartHour() As Telerik.Web.UI.RadTimePicker
            Dim ctrl As New Telerik.Web.UI.RadTimePicker()
            HeartbeatStartHour = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HeartbeatStartHour"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Skin = "Metro"
            ctrl.Enabled = True
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            __BuildControl__control4(ctrl.DateInput)
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControl__control5(ByVal __ctrl As Telerik.Web.UI.RadDateInput)
            __ctrl.ID = "DateInput1"
        End Sub

        <DebuggerNonUserCode>
        Private Function __BuildControlHeartbeatEndHour() As Telerik.Web.UI.RadTimePicker
            Dim ctrl As New Telerik.Web.UI.RadTimePicker()
            HeartbeatEndHour = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HeartbeatEndHour"
            ctrl.Width = New Unit(100.0R, UnitType.Pixel)
            ctrl.Skin = "Metro"
            ctrl.Enabled = True
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            __BuildControl__control5(ctrl.DateInput)
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlSaveButton() As LinkButton
            Dim ctrl As New LinkButton()
            SaveButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SaveButton"
            ctrl.CssClass = "stLink2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Save"))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlCancelButton() As LinkButton
            Dim ctrl As New LinkButton()
            CancelButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CancelButton"
            ctrl.CssClass = "stLink2"
            ctrl.CausesValidation = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Cancel"))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator1"
            ctrl.ControlToValidate = "OperatingSystem"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "Operating System is a required field"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RequiredFieldValidator2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator2"
            ctrl.ControlToValidate = "ADAttribute"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "AD Attribute is a required field"
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            Dim ctrl As New ValidationSummary()
            ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ctrl.Height = New Unit(67.0R, UnitType.Pixel)
            ctrl.ShowMessageBox = True
            ctrl.ShowSummary = False
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
            MainPanel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MainPanel"
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ctrl.Height = New Unit(100.0R, UnitType.Percentage)
            ctrl.CssClass = "mainPanel"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">"))
            Dim titleImage As Image = __BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 211, True))
            Dim hostTypeLabel As Label = __BuildControlLabel1()
            parser.AddParsedSubObject(hostTypeLabel)
            parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 30px;""> "))
            Dim hostTypeCombo As Telerik.Web.UI.RadComboBox = __BuildControlHostTypes()
            parser.AddParsedSubObject(hostTypeCombo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 30px; width: 125px; vertical-align: top;"">"))
            Dim operatingSystemLabel As Label = __BuildControlLabel5()
            parser.AddParsedSubObject(operatingSystemLabel)
            parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 30px; vertical-align: top;"">"))
            Dim operatingSystemBox As TextBox = __BuildControlOperatingSystem()
            parser.AddParsedSubObject(operatingSystemBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 30px; width: 125px; vertical-align: top; vertical-align: top;"">"))
            Dim attributeLabel As Label = __BuildControlLabel2()
            parser.AddParsedSubObject(attributeLabel)
            parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 30px; vertical-align: top; vertical-align: top;"">"))
            Dim attributeBox As TextBox = __BuildControlADAttribute()
            parser.AddParsedSubObject(attributeBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(211, 221, True))
            Dim heartbeatLabel As Label = __BuildControlLabel3()
            parser.AddParsedSubObject(heartbeatLabel)
            parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 30px; vertical-align: top;"">" & vbCrLf & "                                "))
            Dim startPicker As Telerik.Web.UI.RadTimePicker = __BuildControlHeartbeatStartHour()
            parser.AddParsedSubObject(startPicker)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 "))
            Dim endPicker As Telerik.Web.UI.RadTimePicker = __BuildControlHeartbeatEndHour()
            parser.AddParsedSubObject(endPicker)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(432, 216, True))
            Dim saveLink As LinkButton = __BuildControlSaveButton()
            parser.AddParsedSubObject(saveLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim cancelLink As LinkButton = __BuildControlCancelButton()
            parser.AddParsedSubObject(cancelLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td></tr>" & vbCrLf & "                </table>" & vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "        "))
            Dim operatingSystemValidator As RequiredFieldValidator = __BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(operatingSystemValidator)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim attributeValidator As RequiredFieldValidator = __BuildControlRequiredFieldValidator2()
            parser.AddParsedSubObject(attributeValidator)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim summary As ValidationSummary = __BuildControlValidationSummary1()
            parser.AddParsedSubObject(summary)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlHidden_HeartbeatStartHour() As TextBox
            Dim ctrl As New TextBox()
            Hidden_HeartbeatStartHour = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Hidden_HeartbeatStartHour"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlHidden_HeartbeatEndHour() As TextBox
            Dim ctrl As New TextBox()
            Hidden_HeartbeatEndHour = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Hidden_HeartbeatEndHour"
            ctrl.Visible = False
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManager As Telerik.Web.UI.RadScriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        "))
            Dim panel As Telerik.Web.UI.RadAjaxPanel = __BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim hiddenStart As TextBox = __BuildControlHidden_HeartbeatStartHour()
            parser.AddParsedSubObject(hiddenStart)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim hiddenEnd As TextBox = __BuildControlHidden_HeartbeatEndHour()
            parser.AddParsedSubObject(hiddenEnd)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode>
        Private Sub __BuildControlTree(ByVal __ctrl As admin_hostsoperatingsystems_editoperatingsystem_aspx)
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim head As HtmlHead = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim pageForm As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(pageForm)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1060186531
        End Function

        <DebuggerNonUserCode>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
