Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class theatre_thpendingsurrequisition_aspx
    Inherits Global.Theatre_Default

    '''<summary>
    '''UpdateProgress1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdateProgress1 As Global.System.Web.UI.UpdateProgress

    '''<summary>
    '''BtnLoadHome control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BtnLoadHome As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''hidLabBackDays control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidLabBackDays As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''btnshow control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnshow As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''txtFdate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFdate As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtTdate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTdate As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''btnSearchDate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnSearchDate As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''DivResultEntry control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivResultEntry As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''cmbWiseSelection control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbWiseSelection As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtID control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtID As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtPtName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPtName As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtPackage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPackage As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtSurgery control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSurgery As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''btnSearch control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnSearch As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''BTNprocessSearch control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNprocessSearch As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''rptPendingSurgeryRequisition control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rptPendingSurgeryRequisition As Global.System.Web.UI.WebControls.Repeater

    '''<summary>
    '''btnSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnSave As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''DivRepeater control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivRepeater As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DivNoData control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivNoData As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divVvipReq control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divVvipReq As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''radVvip control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radVvip As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''divVipreq control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divVipreq As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''radVip control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radVip As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''divHpReq control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divHpReq As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''radHp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radHp As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''div1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents div1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''radIp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radIp As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''div2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents div2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''radOp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radOp As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''divtotReq control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divtotReq As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''radTotal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents radTotal As Global.System.Web.UI.WebControls.RadioButton

    '''<summary>
    '''hdnTotTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnTotTxt As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''SpnVip control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnVip As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnVVip control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnVVip As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnHp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnHp As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnOp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnOp As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnIp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnIp As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnPending control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnPending As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DivAssPending control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivAssPending As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnCompleted control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnCompleted As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DivAssComp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivAssComp As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''SpnDeleted control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SpnDeleted As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''DivAssDelt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DivAssDelt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''txtremarks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtremarks As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''UpdHome control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdHome As Global.System.Web.UI.UpdatePanel

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/Theatre/THPendingSurRequisition.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(7) As String
            dependencies(0) = "~/Theatre/THPendingSurRequisition.aspx"
            dependencies(1) = "~/Theatre/TheatreMaster.master"
            dependencies(2) = "~/Theatre/TheatreMaster.master.vb"
            dependencies(3) = "~/UIComponents/Alerts.ascx"
            dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
            dependencies(5) = "~/UIComponents/ToolBar.ascx"
            dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
            dependencies(7) = "~/Theatre/THPendingSurRequisition.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
    End Sub

    Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 1503, True)
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 1503, 4881, True)
        __w.Write(Global.System.Web.HttpUtility.HtmlEncode(Request("Result")))
        Me.WriteUTF8ResourceString(__w, 6384, 6715, True)
        __w.Write(Global.System.Web.HttpUtility.HtmlEncode(Request("AllowbackTime")))
        Me.WriteUTF8ResourceString(__w, 13099, 25826, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 4px;"">" & vbCrLf & "                Working...Please Wait..." & vbCrLf & "            </div>" & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdateProgress1() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        Me.UpdateProgress1 = ctrl
        ctrl.TemplateControl = Me
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        ctrl.ID = "UpdateProgress1"
        ctrl.AssociatedUpdatePanelID = "UpdHome"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBtnLoadHome() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.BtnLoadHome = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "BtnLoadHome"
        ctrl.Value = "sam"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidLabBackDays() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hidLabBackDays = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidLabBackDays"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnshow() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnshow = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnshow"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFdate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtFdate = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtFdate"
        ctrl.Name = "txtFDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70px;" & vbCrLf & "                    margin-left: 5px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTdate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtTdate = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtTdate"
        ctrl.Name = "txtTDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 70px;" & vbCrLf & "                    margin-left: 5px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "2")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSearchDate() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnSearchDate = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnSearchDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.Value = "Show"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 3px; margin-left: 10px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivResultEntry() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivResultEntry = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivResultEntry"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -27px !important; top: 10.2% !important;" & vbCrLf & "                margin-left: 25% !important; width: 38% !important;")
        Dim fromDate As HtmlInputText
        Dim toDate As HtmlInputText
        Dim searchDateButton As HtmlInputButton
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <span id="""" class=""UserName"" style=""cursor: default; margin-left: 10px; font-size: 12px;" & vbCrLf & "                    padding-right: 30px; font-weight: bold; color: black;"">From</span>" & vbCrLf & "                "))
        fromDate = Me.__BuildControltxtFdate()
        parser.AddParsedSubObject(fromDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <span id="""" class=""UserName"" style=""cursor: default; margin-left: 10px; font-size: 12px;" & vbCrLf & "                    padding-right: 30px; font-weight: bold; color: black;"">To</span>" & vbCrLf & "                "))
        toDate = Me.__BuildControltxtTdate()
        parser.AddParsedSubObject(toDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        searchDateButton = Me.__BuildControlbtnSearchDate()
        parser.AddParsedSubObject(searchDateButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "PW"
        ctrl.Text = "Patient ID "
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "IP"
        ctrl.Text = "IP #"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbWiseSelection() As HtmlSelect
        Dim ctrl As New HtmlSelect()
        Me.cmbWiseSelection = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "cmbWiseSelection"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; min-width: 82px;")
        Dim patientItem As ListItem = Me.__BuildControl__control4()
        Dim ipItem As ListItem
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(patientItem)
        ipItem = Me.__BuildControl__control5()
        parser.AddParsedSubObject(ipItem)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtID() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtID = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtID"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 16px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
        ctrl.MaxLength = 10
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPtName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPtName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPtName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 16px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPackage() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPackage = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPackage"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 16px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Package")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSurgery() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtSurgery = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSurgery"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 16px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Surgery")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSearch() As Button
        Dim ctrl As New Button()
        Me.btnSearch = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.CssClass = "NewButton"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 0px;")
        ctrl.Text = "Search [Alt+R]"
        ctrl.ID = "btnSearch"
        ctrl.ToolTip = "Search"
        ctrl.AccessKey = "R"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNprocessSearch() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.BTNprocessSearch = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "BTNprocessSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "button"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38925, 2783, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(6, 5)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style="""" class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(1, "'" & vbCrLf & "                                        title='")
        ctrl.SetStaticString(2, "' data-srslno='")
        ctrl.SetStaticString(3, "'" & vbCrLf & "                                        data-time='")
        ctrl.SetStaticString(4, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(5, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control8
        Return ctrl
    End Function

    Public Sub __DataBind__control8(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidSlno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control9
        Return ctrl
    End Function

    Public Sub __DataBinding__control9(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(6, 5)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(1, "'" & vbCrLf & "                                        title='")
        ctrl.SetStaticString(2, "' data-srslno='")
        ctrl.SetStaticString(3, "'" & vbCrLf & "                                        data-time='")
        ctrl.SetStaticString(4, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(5, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control10
        Return ctrl
    End Function

    Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("NSC_ALIAS"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(2, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Me.TrimString(container.DataItem("NSC_ALIAS"), 15), CultureInfo.CurrentCulture)))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidPtno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control11
        Return ctrl
    End Function

    Public Sub __DataBinding__control11(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("NSC_ALIAS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidsr_slno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control12
        Return ctrl
    End Function

    Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(6, 5)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" class='BtnTrBooking OrdrActnce' data-uniquesrslno='")
        ctrl.SetStaticString(1, "'" & vbCrLf & "                                        title='")
        ctrl.SetStaticString(2, "' data-srslno='")
        ctrl.SetStaticString(3, "'" & vbCrLf & "                                        data-time='")
        ctrl.SetStaticString(4, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(5, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control13
        Return ctrl
    End Function

    Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(container.DataItem("PT_NO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, Convert.ToString(container.DataItem("PT_NO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidPatientNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control14
        Return ctrl
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("PT_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(57, 56)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" title='")
        ctrl.SetStaticString(1, "' class='BtnTrBooking'" & vbCrLf & "                                        data-uniquesrslno='")
        ctrl.SetStaticString(2, "' data-srslno='")
        ctrl.SetStaticString(3, "'" & vbCrLf & "                                        data-time='")
        ctrl.SetStaticString(4, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(5, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(6, "'" & vbCrLf & "                                        title='")
        ctrl.SetStaticString(7, "' data-srslno='")
        ctrl.SetStaticString(8, "'" & vbCrLf & "                                        data-time='")
        ctrl.SetStaticString(9, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(10, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(11, "'" & vbCrLf & "                                        title='")
        ctrl.SetStaticString(12, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(13, "' data-time='")
        ctrl.SetStaticString(14, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(15, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""">" & vbCrLf & "                                        <img src='../img/TreatmentSum.png' id=""btnTrSummary"" alt=""Treatment Summary"" class='NewButton PToolClick'" & vbCrLf & "                                            title='")
        ctrl.SetStaticString(16, "'" & vbCrLf & "                                            data-ptno='")
        ctrl.SetStaticString(17, "' data-ipno='")
        ctrl.SetStaticString(18, "'" & vbCrLf & "                                            style=""margin-top: 2px; margin-left: 5px; margin-right: 5px; display: inline;" & vbCrLf & "                                            height: 11px; padding: 3px;"" />" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" title='")
        ctrl.SetStaticString(19, "' class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(20, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(21, "' data-time='")
        ctrl.SetStaticString(22, "'>" & vbCrLf & "                                        <div id=""DivMultipleSur"" title=""Multiple Surgery Request"" class=""Legend ""                                                 " & vbCrLf & "                                               style='")
        ctrl.SetStaticString(23, "'>" & vbCrLf & "                                                <b>M</b>" & vbCrLf & "                                                </div>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(24, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(25, "'" & vbCrLf & "                                        title='")
        ctrl.SetStaticString(26, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(27, "' data-time='")
        ctrl.SetStaticString(28, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(29, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" title='")
        ctrl.SetStaticString(30, "' class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(31, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(32, "' data-time='")
        ctrl.SetStaticString(33, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(34, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" title='")
        ctrl.SetStaticString(35, "' class='BtnTrBooking' data-uniquesrslno='")
        ctrl.SetStaticString(36, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(37, "' data-time='")
        ctrl.SetStaticString(38, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(39, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class='BtnTrBooking' style="""" title='")
        ctrl.SetStaticString(40, "' data-uniquesrslno='")
        ctrl.SetStaticString(41, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(42, "' data-time='")
        ctrl.SetStaticString(43, "'>" & vbCrLf & "                                        ")
        ctrl.SetStaticString(44, vbCrLf & "                                    </td>" & vbCrLf & "                                    " & vbCrLf & "                                    <td id=""tdIcons"" style="""" data-uniquesrslno='")
        ctrl.SetStaticString(45, "'" & vbCrLf & "                                        data-ptno='")
        ctrl.SetStaticString(46, "' data-ipno='")
        ctrl.SetStaticString(47, "'" & vbCrLf & "                                        data-srslno='")
        ctrl.SetStaticString(48, "' data-docname='")
        ctrl.SetStaticString(49, "'" & vbCrLf & "                                        data-requested='")
        ctrl.SetStaticString(50, "' data-sheduled='")
        ctrl.SetStaticString(51, "'>" & vbCrLf & "                                        <img src=""../img/view.png"" alt="""" title=""View"" style=""display: inline-block;"" class=""ViewTrBooking"" />" & vbCrLf & "                                        " & vbCrLf & "                                        <div id=""dIVhp"" class='Legend  Priority HPSUM Type' style='")
        ctrl.SetStaticString(52, "cursor: pointer;'" & vbCrLf & "                                            title=""High Priority"">" & vbCrLf & "                                            HP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        " & vbCrLf & "                                        <div id=""DivVvip"" class=""vvipStyle Legend "" style='")
        ctrl.SetStaticString(53, "cursor: pointer;'" & vbCrLf & "                                            title=""VVIP"">" & vbCrLf & "                                            VVIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivVip"" class=""vipStyle Legend "" style='")
        ctrl.SetStaticString(54, "cursor: pointer;'" & vbCrLf & "                                            title=""VIP"">" & vbCrLf & "                                            VIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        " & vbCrLf & "                                        <div class=""OP Legend "" style='")
        ctrl.SetStaticString(55, "'" & vbCrLf & "                                            title=""OP"">" & vbCrLf & "                                            OP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div class=""IP Legend "" style='")
        ctrl.SetStaticString(56, "'" & vbCrLf & "                                            title=""IP"">" & vbCrLf & "                                            IP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control15
        Return ctrl
    End Function

    Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("PTC_PTNAME"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(1, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("PTC_PTNAME"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(5, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(6, Convert.ToString(container.DataItem("ip_no"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(7, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(8, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(9, Convert.ToString(container.DataItem("ip_no"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(10, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(11, Convert.ToString(CDate(container.DataItem("RQ_DATE")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(12, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(13, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(14, Convert.ToString(CDate(container.DataItem("RQ_DATE")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(15, Convert.ToString(IIf(Me.CheckIPOP(container.DataItem("IP_NO")) = "NO", "Treatment Summary", "Progress Note Summary"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(16, Convert.ToString(container.DataItem("PT_NO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(17, Convert.ToString(container.DataItem("ip_no"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(18, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("SRC_DESC"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(19, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(20, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(21, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(22, Convert.ToString(IIf(container.DataItem("surgerycnt") > 1, "display:block; color:red; margin-top: -2px;padding:2px;float:left;width: 8px;margin-right:2px;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(23, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Me.TrimString(container.DataItem("SRC_DESC"), 40), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(24, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(25, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(26, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(27, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(28, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(29, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("doc_name"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(30, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(31, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(32, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(33, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Me.TrimString(container.DataItem("doc_name"), 40), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(34, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("Package"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(35, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(36, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(37, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(38, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Me.TrimString(container.DataItem("Package"), 40), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(39, System.Web.HttpUtility.HtmlEncode(Convert.ToString(container.DataItem("DocName"), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(40, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(41, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(42, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(43, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Me.TrimString(container.DataItem("DocName"), 40), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(44, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(45, Convert.ToString(container.DataItem("PT_NO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(46, Convert.ToString(container.DataItem("ip_no"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(47, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(48, System.Web.HttpUtility.HtmlEncode(Convert.ToString(Me.TrimString(container.DataItem("doc_name"), 15), CultureInfo.CurrentCulture)))
        target.SetDataBoundString(49, Convert.ToString(container.DataItem("RQ_DATE"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(50, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
        target.SetDataBoundString(51, Convert.ToString(IIf(container.DataItem("SRC_PRIORITY") = "H", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(52, Convert.ToString(IIf(container.DataItem("PTC_TYPE") = "VV", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(53, Convert.ToString(IIf(container.DataItem("PTC_TYPE") = "VI", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(54, Convert.ToString(IIf(Me.CheckIPOP(container.DataItem("IP_NO")) = "NO", "display:inline-block;", "display:none; "), CultureInfo.CurrentCulture))
        target.SetDataBoundString(55, Convert.ToString(IIf(Not Me.CheckIPOP(container.DataItem("IP_NO")) = "NO", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As HtmlImage
        Dim ctrl As New HtmlImage()
        ctrl.TemplateControl = Me
        ctrl.ID = "imgContagious"
        ctrl.Src = "../img/Diseases.png"
        ctrl.Alt = "alert img"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Vulnerable Contagious InfectionFlag")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As HtmlImage
        Dim ctrl As New HtmlImage()
        ctrl.TemplateControl = Me
        ctrl.ID = "imgVulnerable"
        ctrl.Src = "../img/Diseases.png"
        ctrl.Alt = "alert img"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Vulnerable InfectionFlag")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnAssessment"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
        Return ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("SRC_ASSESSTATUS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(5, 4)
        ctrl.SetStaticString(0, vbCrLf & "                                            <div id=""DivAssPending"" title=""Assessment Pending"" class="" Completed Legend "" style='")
        ctrl.SetStaticString(1, "cursor: pointer;" & vbCrLf & "                                                padding: 3px; font-weight: bold;'>" & vbCrLf & "                                                AP" & vbCrLf & "                                            </div>" & vbCrLf & "                                            <div id=""DivAssComp"" title=""Assessment Completed"" class="" Arrived Legend "" style='")
        ctrl.SetStaticString(2, "cursor: pointer;" & vbCrLf & "                                                padding: 3px; font-weight: bold;'>" & vbCrLf & "                                                AC" & vbCrLf & "                                            </div>" & vbCrLf & "                                            <div id=""DivAssDelt"" title=""Assessment Deleted"" class="" Renovation Legend "" style='")
        ctrl.SetStaticString(3, "cursor: pointer;" & vbCrLf & "                                                padding: 3px; font-weight: bold;'>" & vbCrLf & "                                                AD" & vbCrLf & "                                            </div>" & vbCrLf & "                                            <div id=""DivAssno"" title=""Assessment Deleted"" class="" Renovation Legend "" style='")
        ctrl.SetStaticString(4, "cursor: pointer;" & vbCrLf & "                                                padding: 3px; font-weight: bold;'>" & vbCrLf & "                                                Not enabled" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control20
        Return ctrl
    End Function

    Public Sub __DataBind__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(IIf(container.DataItem("SRC_ASSESSTATUS") = "P", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(IIf(container.DataItem("SRC_ASSESSTATUS") = "C", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(IIf(container.DataItem("SRC_ASSESSTATUS") = "X", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(IIf(container.DataItem("SRC_ASSESSTATUS") = "N", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        ctrl.TemplateControl = Me
        ctrl.ID = "divAssessmentIcons"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: inline-block;")
        Dim assessmentHidden As HtmlInputHidden
        Dim assessmentLiteral As DataBoundLiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        assessmentHidden = Me.__BuildControl__control19()
        parser.AddParsedSubObject(assessmentHidden)
        assessmentLiteral = Me.__BuildControl__control20()
        parser.AddParsedSubObject(assessmentLiteral)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnInsStatus"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
        Return ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("INS_STATUS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(13, 12)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <div id=""DivInsPending"" title=""Insurance Approval Pending"" class=""Legend "" style='")
        ctrl.SetStaticString(1, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            IAP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivInsSent"" title=""Insurance Sent"" class=""Legend "" style='")
        ctrl.SetStaticString(2, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            IS" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivInsReject"" title=""Insurance Rejected"" class=""Legend "" style='")
        ctrl.SetStaticString(3, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            IR" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivInsApproved"" title=""Insurance Approved"" class=""Legend "" style='")
        ctrl.SetStaticString(4, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            IA" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivInsIntQryAsked"" title=""Internal Query Asked"" class=""Legend "" style='")
        ctrl.SetStaticString(5, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            IQA" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivInsIntQryReplied"" title=""Internal Query Replied"" class=""Legend "" style='")
        ctrl.SetStaticString(6, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            IQR" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivExtIntQryAsked"" title=""External Query Asked"" class=""Legend "" style='")
        ctrl.SetStaticString(7, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            EQA" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivExtIntQryReplied"" title=""External Query Replied"" class=""Legend "" style='")
        ctrl.SetStaticString(8, "cursor: pointer;" & vbCrLf & "                                            padding: 3px; background: white; font-weight: bold;'>" & vbCrLf & "                                            EQR" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <img src=""../img/calendar.png"" style=""")
        ctrl.SetStaticString(9, """" & vbCrLf & "                                            title=""Rescheduled "" />" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style="""" data-uniquesrslno='")
        ctrl.SetStaticString(10, "' data-srslno='")
        ctrl.SetStaticString(11, "'" & vbCrLf & "                                        data-time='")
        ctrl.SetStaticString(12, "'>" & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control22
        Return ctrl
    End Function

    Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "P", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "S", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "R", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "A", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "I", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(5, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "E", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(6, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "Q", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(7, Convert.ToString(IIf(container.DataItem("INS_STATUS") = "D", "display:inline-block;", "display:none;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(8, Convert.ToString(IIf(container.DataItem("SRC_RESCHEDULE") = "N", "display:none;", "display:inline-block;"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(9, Convert.ToString(container.DataItem("SR_SLNOUQ"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(10, Convert.ToString(container.DataItem("sr_slno"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(11, Convert.ToString(CDate(container.DataItem("RQ_SURDATE")).ToString("dd/MM/yyyy hh:mm tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "txtStatus")
        ctrl.ID = "txtStatus"
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control23
        Return ctrl
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("Staus"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "hidStatus")
        ctrl.ID = "hidStatus"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control24
        Return ctrl
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("RQ_STATUS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "hidRemark")
        ctrl.ID = "hidRemark"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOldStatus"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control26
        Return ctrl
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("RQ_STATUS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As Control)
        Dim firstCell As DataBoundLiteralControl = Me.__BuildControl__control8()
        Dim vulnerableImage As HtmlImage
        Dim assessmentIcons As HtmlGenericControl
        Dim insuranceHidden As HtmlInputHidden
        Dim insuranceLiteral As DataBoundLiteralControl
        Dim statusText As HtmlInputText
        Dim statusHidden As HtmlInputHidden
        Dim remarkHidden As HtmlInputHidden
        Dim oldStatusHidden As HtmlInputHidden
        Dim serialHidden As HtmlInputHidden
        Dim aliasLiteral As DataBoundLiteralControl
        Dim patientHidden As HtmlInputHidden
        Dim requestHidden As HtmlInputHidden
        Dim patientNoLiteral As DataBoundLiteralControl
        Dim patientNoHidden As HtmlInputHidden
        Dim detailsLiteral As DataBoundLiteralControl
        Dim contagiousImage As HtmlImage
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(firstCell)
        serialHidden = Me.__BuildControl__control9()
        parser.AddParsedSubObject(serialHidden)
        aliasLiteral = Me.__BuildControl__control10()
        parser.AddParsedSubObject(aliasLiteral)
        patientHidden = Me.__BuildControl__control11()
        parser.AddParsedSubObject(patientHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        requestHidden = Me.__BuildControl__control12()
        parser.AddParsedSubObject(requestHidden)
        patientNoLiteral = Me.__BuildControl__control13()
        parser.AddParsedSubObject(patientNoLiteral)
        patientNoHidden = Me.__BuildControl__control14()
        parser.AddParsedSubObject(patientNoHidden)
        detailsLiteral = Me.__BuildControl__control15()
        parser.AddParsedSubObject(detailsLiteral)
        contagiousImage = Me.__BuildControl__control16()
        parser.AddParsedSubObject(contagiousImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                        " & vbCrLf & "                                            "))
        vulnerableImage = Me.__BuildControl__control17()
        parser.AddParsedSubObject(vulnerableImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                        " & vbCrLf & "                                        "))
        assessmentIcons = Me.__BuildControl__control18()
        parser.AddParsedSubObject(assessmentIcons)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        insuranceHidden = Me.__BuildControl__control21()
        parser.AddParsedSubObject(insuranceHidden)
        insuranceLiteral = Me.__BuildControl__control22()
        parser.AddParsedSubObject(insuranceLiteral)
        statusText = Me.__BuildControl__control23()
        parser.AddParsedSubObject(statusText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        statusHidden = Me.__BuildControl__control24()
        parser.AddParsedSubObject(statusHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        remarkHidden = Me.__BuildControl__control25()
        parser.AddParsedSubObject(remarkHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        oldStatusHidden = Me.__BuildControl__control26()
        parser.AddParsedSubObject(oldStatusHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control27(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptPendingSurgeryRequisition() As Repeater
        Dim ctrl As New Repeater()
        Me.rptPendingSurgeryRequisition = ctrl
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control6))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control27))
        ctrl.ID = "rptPendingSurgeryRequisition"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSave() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.btnSave = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnSave"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px;")
        ctrl.Value = "Save [Alt+S]"
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "S")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivRepeater() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivRepeater = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivRepeater"
        Dim requisitionRepeater As Repeater
        Dim saveButton As HtmlInputButton
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        requisitionRepeater = Me.__BuildControlrptPendingSurgeryRequisition()
        parser.AddParsedSubObject(requisitionRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div style=""background-color: #f5f5f5; padding: 5px; text-align: right; border-left: none;" & vbCrLf & "                            border-right: none; box-sizing: border-box; margin-top: 1px"" class=""LGBorder"">" & vbCrLf & "                            "))
        saveButton = Me.__BuildControlbtnSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivNoData() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivNoData = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: rgb(161, 168, 174);" & vbCrLf & "                        margin-top: 18px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "cssNoContent")
        ctrl.ID = "DivNoData"
        ctrl.Visible = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <span style=""font-size: medium; color: rgb(255, 255, 255);"">No Pending" & vbCrLf & "                            Request Found</span>" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivVvipReq() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divVvipReq = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount vvipsub")
        ctrl.ID = "divVvipReq"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlradVvip() As RadioButton
        Dim ctrl As New RadioButton()
        Me.radVvip = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.GroupName = "Summery"
        ctrl.ID = "radVvip"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivVipreq() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divVipreq = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount vipSub")
        ctrl.ID = "divVipreq"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlradVip() As RadioButton
        Dim ctrl As New RadioButton()
        Me.radVip = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.GroupName = "Summery"
        ctrl.ID = "radVip"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivHpReq() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divHpReq = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount HPSub")
        ctrl.ID = "divHpReq"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlradHp() As RadioButton
        Dim ctrl As New RadioButton()
        Me.radHp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.GroupName = "Summery"
        ctrl.ID = "radHp"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldiv1() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.div1 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount IPSUB")
        ctrl.ID = "div1"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlradIp() As RadioButton
        Dim ctrl As New RadioButton()
        Me.radIp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.GroupName = "Summery"
        ctrl.ID = "radIp"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldiv2() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.div2 = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount OPSUB")
        ctrl.ID = "div2"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlradOp() As RadioButton
        Dim ctrl As New RadioButton()
        Me.radOp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.GroupName = "Summery"
        ctrl.ID = "radOp"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivtotReq() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.divtotReq = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount")
        ctrl.ID = "divtotReq"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlradTotal() As RadioButton
        Dim ctrl As New RadioButton()
        Me.radTotal = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.GroupName = "Summery"
        ctrl.ID = "radTotal"
        ctrl.Checked = True
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnTotTxt() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnTotTxt = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnTotTxt"
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnVip() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnVip = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "SpnVip"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("10"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnVVip() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnVVip = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "SpnVVip"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("10"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnHp() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnHp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "SpnHp"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("10"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnOp() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnOp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "SpnOp"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("10"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnIp() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnIp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "SpnIp"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("10"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnPending() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnPending = ctrl
        ctrl.ID = "SpnPending"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("0"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivAssPending() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivAssPending = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivAssPending"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Assessment Pending")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", " Completed Legend ")
        Dim pendingSpan As HtmlGenericControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    AP"))
        pendingSpan = Me.__BuildControlSpnPending()
        parser.AddParsedSubObject(pendingSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnCompleted() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnCompleted = ctrl
        ctrl.ID = "SpnCompleted"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("0"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivAssComp() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivAssComp = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivAssComp"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Assessment Completed")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", " Arrived Legend ")
        Dim completedSpan As HtmlGenericControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    AC"))
        completedSpan = Me.__BuildControlSpnCompleted()
        parser.AddParsedSubObject(completedSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSpnDeleted() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.SpnDeleted = ctrl
        ctrl.ID = "SpnDeleted"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("0"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivAssDelt() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.DivAssDelt = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivAssDelt"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Assessment Deleted")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", " Renovation Legend ")
        Dim deletedSpan As HtmlGenericControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    AD"))
        deletedSpan = Me.__BuildControlSpnDeleted()
        parser.AddParsedSubObject(deletedSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtremarks() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        Me.txtremarks = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtremarks"
        ctrl.ID = "txtremarks"
        ctrl.Rows = 2
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Dictionary Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%;" & vbCrLf & "                        margin-top: 0px; vertical-align: middle; min-height: 150px; min-width: 250px;" & vbCrLf & "                        box-sizing: border-box;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim loadHomeButton As HtmlInputButton
        Dim searchButton As Button
        Dim processSearchButton As HtmlInputButton
        Dim repeaterDiv As HtmlGenericControl
        Dim noDataDiv As HtmlGenericControl
        Dim vvipDiv As HtmlGenericControl
        Dim vvipRadio As RadioButton
        Dim vipDiv As HtmlGenericControl
        Dim vipRadio As RadioButton
        Dim highPriorityDiv As HtmlGenericControl
        Dim highPriorityRadio As RadioButton
        Dim labBackDaysHidden As HtmlInputHidden
        Dim ipDiv As HtmlGenericControl
        Dim ipRadio As RadioButton
        Dim opDiv As HtmlGenericControl
        Dim opRadio As RadioButton
        Dim totalDiv As HtmlGenericControl
        Dim totalRadio As RadioButton
        Dim totalHidden As HtmlInputHidden
        Dim vipSpan As HtmlGenericControl
        Dim vvipSpan As HtmlGenericControl
        Dim highPrioritySpan As HtmlGenericControl
        Dim showButton As HtmlInputButton
        Dim opSpan As HtmlGenericControl
        Dim ipSpan As HtmlGenericControl
        Dim assessmentPendingDiv As HtmlGenericControl
        Dim assessmentCompletedDiv As HtmlGenericControl
        Dim assessmentDeletedDiv As HtmlGenericControl
        Dim remarksArea As HtmlTextArea
        Dim resultEntryDiv As HtmlGenericControl
        Dim wiseSelection As HtmlSelect
        Dim idText As HtmlInputText
        Dim patientNameText As HtmlInputText
        Dim packageText As HtmlInputText
        Dim surgeryText As HtmlInputText
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none;"">" & vbCrLf & "                Refreshing...." & vbCrLf & "            </div>" & vbCrLf & "            "))
        loadHomeButton = Me.__BuildControlBtnLoadHome()
        parser.AddParsedSubObject(loadHomeButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        labBackDaysHidden = Me.__BuildControlhidLabBackDays()
        parser.AddParsedSubObject(labBackDaysHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        showButton = Me.__BuildControlbtnshow()
        parser.AddParsedSubObject(showButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        resultEntryDiv = Me.__BuildControlDivResultEntry()
        parser.AddParsedSubObject(resultEntryDiv)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41708, 562, True))
        wiseSelection = Me.__BuildControlcmbWiseSelection()
        parser.AddParsedSubObject(wiseSelection)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        idText = Me.__BuildControltxtID()
        parser.AddParsedSubObject(idText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        patientNameText = Me.__BuildControltxtPtName()
        parser.AddParsedSubObject(patientNameText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        packageText = Me.__BuildControltxtPackage()
        parser.AddParsedSubObject(packageText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        surgeryText = Me.__BuildControltxtSurgery()
        parser.AddParsedSubObject(surgeryText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                " & vbCrLf & "                                "))
        searchButton = Me.__BuildControlbtnSearch()
        parser.AddParsedSubObject(searchButton)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42270, 678, True))
        processSearchButton = Me.__BuildControlBTNprocessSearch()
        parser.AddParsedSubObject(processSearchButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                </div>" & vbCrLf & "                <div id=""DivContent"" style="""">" & vbCrLf & "                    "))
        repeaterDiv = Me.__BuildControlDivRepeater()
        parser.AddParsedSubObject(repeaterDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                </div>" & vbCrLf & "                "))
        noDataDiv = Me.__BuildControlDivNoData()
        parser.AddParsedSubObject(noDataDiv)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42948, 529, True))
        vvipDiv = Me.__BuildControldivVvipReq()
        parser.AddParsedSubObject(vvipDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote vvipsub'>" & vbCrLf & "                        VVIP Requests" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        vvipRadio = Me.__BuildControlradVvip()
        parser.AddParsedSubObject(vvipRadio)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class='SummaryMain VIPSUM Type'>" & vbCrLf & "                    "))
        vipDiv = Me.__BuildControldivVipreq()
        parser.AddParsedSubObject(vipDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote vipSub Type'>" & vbCrLf & "                        VIP Requests" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        vipRadio = Me.__BuildControlradVip()
        parser.AddParsedSubObject(vipRadio)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class='SummaryMain HPSUM Type'>" & vbCrLf & "                    "))
        highPriorityDiv = Me.__BuildControldivHpReq()
        parser.AddParsedSubObject(highPriorityDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote HPSub'>" & vbCrLf & "                        High Priority Requests" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        highPriorityRadio = Me.__BuildControlradHp()
        parser.AddParsedSubObject(highPriorityRadio)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class='SummaryMain IPSUM Type'>" & vbCrLf & "                    "))
        ipDiv = Me.__BuildControldiv1()
        parser.AddParsedSubObject(ipDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote IPSUB'>" & vbCrLf & "                        IP Requests" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        ipRadio = Me.__BuildControlradIp()
        parser.AddParsedSubObject(ipRadio)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class='SummaryMain OPSUM Type'>" & vbCrLf & "                    "))
        opDiv = Me.__BuildControldiv2()
        parser.AddParsedSubObject(opDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote OPSUB'>" & vbCrLf & "                        OP Requests" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        opRadio = Me.__BuildControlradOp()
        parser.AddParsedSubObject(opRadio)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div onclick=""tellClickedDivTot();"" id=""DivTot"" class='SummaryMain'>" & vbCrLf & "                    "))
        totalDiv = Me.__BuildControldivtotReq()
        parser.AddParsedSubObject(totalDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote'>" & vbCrLf & "                        <b class='DocName'>Total Requests</b>" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        totalRadio = Me.__BuildControlradTotal()
        parser.AddParsedSubObject(totalRadio)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        totalHidden = Me.__BuildControlhdnTotTxt()
        parser.AddParsedSubObject(totalHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""DivLegendBar"">" & vbCrLf & "                <div id=""DivVip"" style=""cursor: default;"" class=""vipStyle Legend "" title=""VIP"">" & vbCrLf & "                    VIP"))
        vipSpan = Me.__BuildControlSpnVip()
        parser.AddParsedSubObject(vipSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div id=""DivVvip"" style=""cursor: default;"" class=""vvipStyle Legend "" title=""VVIP"">" & vbCrLf & "                    VVIP"))
        vvipSpan = Me.__BuildControlSpnVVip()
        parser.AddParsedSubObject(vvipSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div id=""dIVhp"" style=""cursor: default;"" class='Legend  Priority HPSUM Type' title=""High Priority"">" & vbCrLf & "                    HP"))
        highPrioritySpan = Me.__BuildControlSpnHp()
        parser.AddParsedSubObject(highPrioritySpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div id=""DivOP"" style=""cursor: default;"" class=""OP Legend "" title=""Outpatient"">" & vbCrLf & "                    OP"))
        opSpan = Me.__BuildControlSpnOp()
        parser.AddParsedSubObject(opSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div id=""DivIP"" style=""cursor: default;"" class=""IP Legend "" title=""Inpatient"">" & vbCrLf & "                    IP"))
        ipSpan = Me.__BuildControlSpnIp()
        parser.AddParsedSubObject(ipSpan)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                "))
        assessmentPendingDiv = Me.__BuildControlDivAssPending()
        parser.AddParsedSubObject(assessmentPendingDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        assessmentCompletedDiv = Me.__BuildControlDivAssComp()
        parser.AddParsedSubObject(assessmentCompletedDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        assessmentDeletedDiv = Me.__BuildControlDivAssDelt()
        parser.AddParsedSubObject(assessmentDeletedDiv)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43477, 2823, True))
        remarksArea = Me.__BuildControltxtremarks()
        parser.AddParsedSubObject(remarksArea)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div style=""float: right;"">" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdHome() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        Me.UpdHome = ctrl
        ctrl.TemplateControl = Me
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        ctrl.ID = "UpdHome"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlContent2(ByVal __ctrl As Control)
        Dim progress As UpdateProgress
        Dim homePanel As UpdatePanel
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        progress = Me.__BuildControlUpdateProgress1()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        homePanel = Me.__BuildControlUpdHome()
        parser.AddParsedSubObject(homePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""DivPatDisesList"" class=""LGShadow LGBorder"" style=""display: none; width: 40%"">" & vbCrLf & "    </div>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As theatre_thpendingsurrequisition_aspx)
        __ctrl.Title = ""
        __ctrl.MasterPageFile = "~/Theatre/TheatreMaster.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("head", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
        Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 627665063
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
