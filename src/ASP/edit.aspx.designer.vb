Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class admin_addomains_edit_aspx
        Inherits Global.admin_addomains_edit

        Private Shared initialized As Boolean
        Private Shared stringResource As Object
        Private Shared fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/admin/addomains/edit.aspx"
            If Not initialized Then
                stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/addomains/edit.aspx"
                dependencies(1) = "~/admin/addomains/edit.aspx.vb"
                fileDependencies = GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlStylesheetLink() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTitle() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            Dim ctrl As New Literal()
            litHead = ctrl
            ctrl.ID = "litHead"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim link As HtmlLink = __BuildControlStylesheetLink()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(link)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    "))
            Dim title As HtmlTitle = __BuildControlTitle()
            parser.AddParsedSubObject(title)
            Dim headLiteral As Literal = __BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ctrl.AsyncPostBackTimeout = 3600
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSaveButtonUpdated() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "SaveButton"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPrivilegedAccountReadUpdated() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "PrivilegedAccountRead"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlUpdatedControls(collection As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim saveButtonUpdated As Telerik.Web.UI.AjaxUpdatedControl = __BuildControlSaveButtonUpdated()
            collection.Add(saveButtonUpdated)
            Dim accountReadUpdated As Telerik.Web.UI.AjaxUpdatedControl = __BuildControlPrivilegedAccountReadUpdated()
            collection.Add(accountReadUpdated)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlSaveButtonAjaxSetting() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "SaveButton"
            __BuildControlUpdatedControls(ctrl.UpdatedControls)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlAjaxSettings(collection As Telerik.Web.UI.AjaxSettingsCollection)
            Dim setting As Telerik.Web.UI.AjaxSetting = __BuildControlSaveButtonAjaxSetting()
            collection.Add(setting)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
            RadAjaxManager1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxManager1"
            CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            __BuildControlAjaxSettings(ctrl.AjaxSettings)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As Image
            Dim ctrl As New Image()
            Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ctrl.ImageUrl = "~/images/black-active-directory-16.png"
            ctrl.ImageAlign = ImageAlign.Baseline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel5() As Label
            Dim ctrl As New Label()
            Label5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label5"
            ctrl.Text = "AD Domain NetBIOS Name"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlADDomainNetBIOS() As TextBox
            Dim ctrl As New TextBox()
            ADDomainNetBIOS = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ADDomainNetBIOS"
            ctrl.Width = New Unit(416.0, UnitType.Pixel)
            ctrl.MaxLength = 50
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As Label
            Dim ctrl As New Label()
            Label2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label2"
            ctrl.Text = "FQDN"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlFQDN() As TextBox
            Dim ctrl As New TextBox()
            FQDN = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "FQDN"
            ctrl.Width = New Unit(416.0, UnitType.Pixel)
            ctrl.MaxLength = 100
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As New Label()
            Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            ctrl.Text = "AD Domain LDAP Query String"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlADDomainLDAP() As TextBox
            Dim ctrl As New TextBox()
            ADDomainLDAP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ADDomainLDAP"
            ctrl.Width = New Unit(416.0, UnitType.Pixel)
            ctrl.MaxLength = 100
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel7() As Label
            Dim ctrl As New Label()
            Label7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label7"
            ctrl.Text = "Site Location"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSites() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            Sites = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Sites"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(420.0, UnitType.Pixel)
            ctrl.MaxHeight = New Unit(300.0, UnitType.Pixel)
            ctrl.DropDownWidth = New Unit(380.0, UnitType.Pixel)
            ctrl.NoWrap = True
            ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ctrl.AllowCustomText = False
            ctrl.MarkFirstMatch = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel6() As Label
            Dim ctrl As New Label()
            Label6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label6"
            ctrl.Text = "Account with Read Access"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPrivilegedAccountRead() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            PrivilegedAccountRead = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PrivilegedAccountRead"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(420.0, UnitType.Pixel)
            ctrl.MaxHeight = New Unit(300.0, UnitType.Pixel)
            ctrl.DropDownWidth = New Unit(380.0, UnitType.Pixel)
            ctrl.NoWrap = True
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel3() As Label
            Dim ctrl As New Label()
            Label3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label3"
            ctrl.Text = "Default Domain"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlStatusImage() As Image
            Dim ctrl As New Image()
            StatusImage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "StatusImage"
            ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
            ctrl.ImageUrl = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlStatusLabel() As Label
            Dim ctrl As New Label()
            StatusLabel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "StatusLabel"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel4() As Label
            Dim ctrl As New Label()
            Label4 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label4"
            ctrl.Text = "Used For Authentication"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAuthenticationYes() As ListItem
            Dim item As New ListItem()
            item.Value = "True"
            item.Selected = True
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAuthenticationNo() As ListItem
            Dim item As New ListItem()
            item.Value = "False"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlAuthenticationItems(items As ListItemCollection)
            Dim yesItem As ListItem = __BuildControlAuthenticationYes()
            items.Add(yesItem)
            Dim noItem As ListItem = __BuildControlAuthenticationNo()
            items.Add(noItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUsedForAuthentication() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            UsedForAuthentication = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "UsedForAuthentication"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            __BuildControlAuthenticationItems(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel13() As Label
            Dim ctrl As New Label()
            Label13 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label13"
            ctrl.Text = "(Show domain in dropdown list on Authentication Screens)"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-style: italic; color: #777777; float:left; padding-left: 5px; padding-top: 5px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel8() As Label
            Dim ctrl As New Label()
            Label8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label8"
            ctrl.Text = "Protocol"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLdapItem() As ListItem
            Dim item As New ListItem()
            item.Value = "True"
            item.Text = "LDAP (Port 389)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLdapsItem() As ListItem
            Dim item As New ListItem()
            item.Value = "False"
            item.Text = "LDAPS (Port 636)"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlProtocolItems(items As ListItemCollection)
            Dim ldapItem As ListItem = __BuildControlLdapItem()
            items.Add(ldapItem)
            Dim ldapsItem As ListItem = __BuildControlLdapsItem()
            items.Add(ldapsItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlLDAP() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            LDAP = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LDAP"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "float: left;")
            __BuildControlProtocolItems(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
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

        <DebuggerNonUserCode()>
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

        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator1"
            ctrl.ControlToValidate = "ADDomainNetBIOS"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "AD Domain NetBIOS Name is a required field"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            RequiredFieldValidator2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator2"
            ctrl.ControlToValidate = "ADDomainLDAP"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "AD Domain LDAP Query String is a required field"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            Dim ctrl As New ValidationSummary()
            ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ctrl.Height = New Unit(67.0, UnitType.Pixel)
            ctrl.ShowMessageBox = True
            ctrl.ShowSummary = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManager As Telerik.Web.UI.RadScriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim ajaxManager As Telerik.Web.UI.RadAjaxManager = __BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <br />" & vbCrLf & "    <div id=""pageContainer"" class=""pageContainer"" style=""height: 100%"">" & vbCrLf & "         <div class=""title"">"))
            Dim titleImage As Image = __BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 508, True))
            Dim netBiosLabel As Label = __BuildControlLabel5()
            parser.AddParsedSubObject(netBiosLabel)
            parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">"))
            Dim netBiosBox As TextBox = __BuildControlADDomainNetBIOS()
            parser.AddParsedSubObject(netBiosBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">"))
            Dim fqdnLabel As Label = __BuildControlLabel2()
            parser.AddParsedSubObject(fqdnLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                "))
            Dim fqdnBox As TextBox = __BuildControlFQDN()
            parser.AddParsedSubObject(fqdnBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">"))
            Dim ldapLabel As Label = __BuildControlLabel1()
            parser.AddParsedSubObject(ldapLabel)
            parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">"))
            Dim ldapBox As TextBox = __BuildControlADDomainLDAP()
            parser.AddParsedSubObject(ldapBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">"))
            Dim siteLabel As Label = __BuildControlLabel7()
            parser.AddParsedSubObject(siteLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                 "))
            Dim sitesBox As Telerik.Web.UI.RadComboBox = __BuildControlSites()
            parser.AddParsedSubObject(sitesBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">"))
            Dim readAccountLabel As Label = __BuildControlLabel6()
            parser.AddParsedSubObject(readAccountLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                 "))
            Dim readAccountBox As Telerik.Web.UI.RadComboBox = __BuildControlPrivilegedAccountRead()
            parser.AddParsedSubObject(readAccountBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px;"">"))
            Dim defaultDomainLabel As Label = __BuildControlLabel3()
            parser.AddParsedSubObject(defaultDomainLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px;"">" & vbCrLf & "                                 "))
            Dim statusImageCtrl As Image = __BuildControlStatusImage()
            parser.AddParsedSubObject(statusImageCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim statusLabelCtrl As Label = __BuildControlStatusLabel()
            parser.AddParsedSubObject(statusLabelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr> " & vbCrLf & "                    <tr>" & vbCrLf & "                            <td style=""height: 25px; width: 200px; vertical-align: top;"">"))
            Dim authenticationLabel As Label = __BuildControlLabel4()
            parser.AddParsedSubObject(authenticationLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""height: 25px; vertical-align: top;"">" & vbCrLf & "                                "))
            Dim authenticationList As RadioButtonList = __BuildControlUsedForAuthentication()
            parser.AddParsedSubObject(authenticationList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim authenticationHint As Label = __BuildControlLabel13()
            parser.AddParsedSubObject(authenticationHint)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr> " & vbCrLf & "                    <tr>" & vbCrLf & "                        <td style=""height: 25px; width: 200px; vertical-align: top;"">"))
            Dim protocolLabel As Label = __BuildControlLabel8()
            parser.AddParsedSubObject(protocolLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""height: 25px; vertical-align: top;"">" & vbCrLf & "                            "))
            Dim protocolList As RadioButtonList = __BuildControlLDAP()
            parser.AddParsedSubObject(protocolList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(508, 278, True))
            Dim saveLink As LinkButton = __BuildControlSaveButton()
            parser.AddParsedSubObject(saveLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim cancelLink As LinkButton = __BuildControlCancelButton()
            parser.AddParsedSubObject(cancelLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </td></tr>" & vbCrLf & "                </table>" & vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "        "))
            Dim netBiosValidator As RequiredFieldValidator = __BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(netBiosValidator)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ldapValidator As RequiredFieldValidator = __BuildControlRequiredFieldValidator2()
            parser.AddParsedSubObject(ldapValidator)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim summary As ValidationSummary = __BuildControlValidationSummary1()
            parser.AddParsedSubObject(summary)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(page As admin_addomains_edit_aspx)
            page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim head As HtmlHead = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim form As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 410003391
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
