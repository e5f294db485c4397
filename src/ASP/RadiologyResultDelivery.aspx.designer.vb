Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class radiology_radiologyresultdelivery_aspx
        Inherits Global.Radiology_ResultDelivery
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Radiology/RadiologyResultDelivery.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(7) As String
                dependencies(0) = "~/Radiology/RadiologyResultDelivery.aspx"
                dependencies(1) = "~/Radiology/RadiologyMaster.master"
                dependencies(2) = "~/Radiology/RadiologyMaster.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/Radiology/RadiologyResultDelivery.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ctrl As Control)
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
        End Sub

        Private Sub __RenderContent1(writer As HtmlTextWriter, parameterContainer As Control)
            Me.WriteUTF8ResourceString(writer, 0, 23276, True)
            writer.Write(Me.Session("UserName"))
            Me.WriteUTF8ResourceString(writer, 23276, 3624, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFdate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFdate = ctrl
            ctrl.TemplateControl = Me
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
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtTdate = ctrl
            ctrl.TemplateControl = Me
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
        Private Function __BuildControlbtnshow() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnshow = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnshow"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.Value = "Show"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradDelivered() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            Me.radDelivered = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "radDelivered"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            ctrl.GroupName = "Rdelivery"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradNotDelivered() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            Me.radNotDelivered = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "radNotDelivered"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            ctrl.GroupName = "Rdelivery"
            ctrl.Checked = True
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnNotDelivered() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnNotDelivered = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnNotDelivered"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDelivered() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnDelivered = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnDelivered"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivVvipReq() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divVvipReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount vvipsub")
            ctrl.ID = "divVvipReq"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradVvip() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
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
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divVipreq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount vipSub")
            ctrl.ID = "divVipreq"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradVip() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            Me.radVip = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.GroupName = "Summery"
            ctrl.ID = "radVip"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv1() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.div1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount IPSUB")
            ctrl.ID = "div1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradIp() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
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
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.div2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount OPSUB")
            ctrl.ID = "div2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradOp() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            Me.radOp = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.GroupName = "Summery"
            ctrl.ID = "radOp"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivEmerg() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divEmerg = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount emrgSUB")
            ctrl.ID = "divEmerg"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradEmergency() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
            Me.radEmergency = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.GroupName = "Summery"
            ctrl.ID = "radEmergency"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivtotReq() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divtotReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "SummaryCount")
            ctrl.ID = "divtotReq"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlradTotal() As RadioButton
            Dim ctrl As RadioButton = New RadioButton()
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
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnTotTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnTotTxt"
            ctrl.Value = ""
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBillNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtBillNo = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtBillNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtBillNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 8%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill # [Alt+1]")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnBillNo() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnBillNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnBillNo"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientNo = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtPatientNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPatientNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 8%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID [Alt+2]")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatientNo() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnPatientNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnPatientNo"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientName = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtPatientName"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPatientName"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name [Alt+3]")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatientName() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnPatientName = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnPatientName"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMainProcedure() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtMainProcedure = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtMainProcedure"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtMainProcedure"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 14%;" & vbCrLf & "                        display: none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Main procedure")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMainProcedure() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnMainProcedure = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMainProcedure"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSubProcedure() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtSubProcedure = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtSubProcedure"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSubProcedure"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Test")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnSubProcedure() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnSubProcedure = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnSubProcedure"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnQuickSearch() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnQuickSearch = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnQuickSearch"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtQuickSearch() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtQuickSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtQuickSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtQuickSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Quick Search")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivNurseStationSel() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divNurseStationSel = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divNurseStationSel"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow  divNurseStationSel")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "left: 9px; display: none;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBTNprocessSearch() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.BTNprocessSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "BTNprocessSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "button"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnNSCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnNSCode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnNSCode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtWorkListNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtWorkListNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 3px; width: 10%;")
            ctrl.MaxLength = 30
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "17")
            ctrl.ID = "txtWorkListNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Work List#")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSampleNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtSampleNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 3px; width: 10%;")
            ctrl.MaxLength = 30
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "17")
            ctrl.ID = "txtSampleNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Sample#")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearchClear() As Button
            Dim ctrl As Button = New Button()
            Me.btnSearchClear = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSearchClear"
            ctrl.CssClass = "NewButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;" & vbCrLf & "                                margin-right: 5px; line-height: 1; padding: 4px;")
            ctrl.TabIndex = 22S
            ctrl.Text = "Clear"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearchStatus() As Button
            Dim ctrl As Button = New Button()
            Me.btnSearchStatus = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnSearchStatus"
            ctrl.CssClass = "NewButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;" & vbCrLf & "                                margin-right: 5px; line-height: 1; padding: 4px;")
            ctrl.TabIndex = 21S
            ctrl.Text = "Search"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltdNoData() As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            Me.tdNoData = ctrl
            ctrl.ID = "tdNoData"
            ctrl.ColSpan = 13
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-align: center;" & vbCrLf & "                                    background-color: rgb(205, 205, 205);")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    No data exists" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(cells As HtmlTableCellCollection)
            Dim cell As HtmlTableCell = Me.__BuildControltdNoData()
            cells.Add(cell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControltrNoData() As HtmlTableRow
            Dim ctrl As HtmlTableRow = New HtmlTableRow()
            Me.trNoData = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "trNoData"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "removableTR")
            Me.__BuildControl__control3(ctrl.Cells)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26900, 2720, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""text-align: left; width: 3%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 5%;"">" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control6
            Return ctrl
        End Function

        Public Sub __DataBind__control6(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnIPOP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control7
            Return ctrl
        End Function

        Public Sub __DataBinding__control7(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("bmc_ipopind"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <div class=""OP Legend LGShadow"" style='")
            ctrl.SetStaticString(1, "'>" & vbCrLf & "                                            OP</div>" & vbCrLf & "                                        <div class=""IP Legend LGShadow"" style='")
            ctrl.SetStaticString(2, "'>" & vbCrLf & "                                            IP</div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 8%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(3, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control8
            Return ctrl
        End Function

        Public Sub __DataBind__control8(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(IIf(container.DataItem("bmc_ipopind") = "OP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(IIf(container.DataItem("bmc_ipopind") = "IP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("bm_no"))), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidBMCSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control9
            Return ctrl
        End Function

        Public Sub __DataBinding__control9(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnBMCcnt"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control10
            Return ctrl
        End Function

        Public Sub __DataBinding__control10(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnBMNO"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control11
            Return ctrl
        End Function

        Public Sub __DataBinding__control11(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("bm_no"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 8%"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 10%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control12
            Return ctrl
        End Function

        Public Sub __DataBind__control12(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(CDate(container.DataItem("bmd_date")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("pt_no"))), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPtNo"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control13
            Return ctrl
        End Function

        Public Sub __DataBinding__control13(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("pt_no"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 15%;"" title='")
            ctrl.SetStaticString(1, "'>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control14
            Return ctrl
        End Function

        Public Sub __DataBind__control14(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("ptc_name"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(Me.CheckLength(container.DataItem("ptc_name"), 30))), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPtName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control15
            Return ctrl
        End Function

        Public Sub __DataBinding__control15(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ptc_name"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(9, 8)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""OrdrActnce"" style=""text-align: left; width: 10%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 15%;"" title='  ")
            ctrl.SetStaticString(2, "'>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(3, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 10%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(4, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 5%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(5, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 10%;"">" & vbCrLf & "                                        " & vbCrLf & "                                        <div id=""DivVvip"" class=""vvipStyle Legend LGShadow"" style='")
            ctrl.SetStaticString(6, "cursor: pointer;'>" & vbCrLf & "                                            VVIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivVip"" class=""vipStyle Legend LGShadow"" style='")
            ctrl.SetStaticString(7, "cursor: pointer;'>" & vbCrLf & "                                            VIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div>" & vbCrLf & "                                            ")
            ctrl.SetStaticString(8, vbCrLf & "                                        </div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td align=""center"" style=""text-align: left; width: 3%;"">" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control16
            Return ctrl
        End Function

        Public Sub __DataBind__control16(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("SRC_RADORDERNO"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("pdc_desc"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(Me.CheckLength(container.DataItem("pdc_desc"), 30))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(3, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("flc_desc"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(4, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("FLN_USED"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(5, Convert.ToString(IIf(container.DataItem("PTC_PTTYPE") = "VV", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(6, Convert.ToString(IIf(container.DataItem("PTC_PTTYPE") = "VI", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(7, Convert.ToString(IIf(IsDBNull(container.DataItem("BMC_ER")), "", IIf(container.DataItem("BMC_ER").Equals("Y"), "<span class='Legend LGShadow'><img src='../Img/Emergency.png' title='Mark as Emergency' style='float: left;'></span>", "")), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "bntDelivery"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnDelivery NewButton")
            ctrl.Value = "Delivery"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control17
            Return ctrl
        End Function

        Public Sub __DataBinding__control17(sender As Object, e As EventArgs)
            Dim target As HtmlInputButton = CType(sender, HtmlInputButton)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            CType(target, IAttributeAccessor).SetAttribute("data-age", Convert.ToString(container.DataItem("PtAge"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-gender", Convert.ToString(container.DataItem("Sex"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-testname", Convert.ToString(container.DataItem("pdc_desc"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-pttype", Convert.ToString(container.DataItem("bmc_ipopind"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-ptname", Convert.ToString(container.DataItem("ptc_name"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-ptno", Convert.ToString(container.DataItem("pt_no"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-pdcode", Convert.ToString(container.DataItem("pd_code"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-bmno", Convert.ToString(container.DataItem("bm_no"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-bmccnt", Convert.ToString(container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-bmcslno", Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-filimcode", Convert.ToString(container.DataItem("fl_CODE"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ctrl As Control)
            Dim rowStartLiteral As DataBoundLiteralControl = Me.__BuildControl__control6()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(rowStartLiteral)
            Dim ipopHidden As HtmlInputHidden = Me.__BuildControl__control7()
            parser.AddParsedSubObject(ipopHidden)
            Dim legendLiteral As DataBoundLiteralControl = Me.__BuildControl__control8()
            parser.AddParsedSubObject(legendLiteral)
            Dim bmcSlnoHidden As HtmlInputHidden = Me.__BuildControl__control9()
            parser.AddParsedSubObject(bmcSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim bmcCntHidden As HtmlInputHidden = Me.__BuildControl__control10()
            parser.AddParsedSubObject(bmcCntHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim bmNoHidden As HtmlInputHidden = Me.__BuildControl__control11()
            parser.AddParsedSubObject(bmNoHidden)
            Dim dateLiteral As DataBoundLiteralControl = Me.__BuildControl__control12()
            parser.AddParsedSubObject(dateLiteral)
            Dim ptNoHidden As HtmlInputHidden = Me.__BuildControl__control13()
            parser.AddParsedSubObject(ptNoHidden)
            Dim nameLiteral As DataBoundLiteralControl = Me.__BuildControl__control14()
            parser.AddParsedSubObject(nameLiteral)
            Dim ptNameHidden As HtmlInputHidden = Me.__BuildControl__control15()
            parser.AddParsedSubObject(ptNameHidden)
            Dim detailsLiteral As DataBoundLiteralControl = Me.__BuildControl__control16()
            parser.AddParsedSubObject(detailsLiteral)
            Dim deliveryButton As HtmlInputButton = Me.__BuildControl__control17()
            parser.AddParsedSubObject(deliveryButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlrptResults() As Repeater
            Dim ctrl As Repeater = New Repeater()
            Me.rptResults = ctrl
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control5))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control18))
            ctrl.ID = "rptResults"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29620, 3119, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""text-align: left; width: 2%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 4%;"">" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control21
            Return ctrl
        End Function

        Public Sub __DataBind__control21(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnIPOP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control22
            Return ctrl
        End Function

        Public Sub __DataBinding__control22(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("bmc_ipopind"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <div class=""OP Legend LGShadow"" style='")
            ctrl.SetStaticString(1, "'>" & vbCrLf & "                                            OP</div>" & vbCrLf & "                                        <div class=""IP Legend LGShadow"" style='")
            ctrl.SetStaticString(2, "'>" & vbCrLf & "                                            IP</div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 5%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(3, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control23
            Return ctrl
        End Function

        Public Sub __DataBind__control23(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(IIf(container.DataItem("bmc_ipopind") = "OP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(IIf(container.DataItem("bmc_ipopind") = "IP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("bm_no"))), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidBMCSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control24
            Return ctrl
        End Function

        Public Sub __DataBinding__control24(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnBMCcnt"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return ctrl
        End Function

        Public Sub __DataBinding__control25(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnBMNO"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control26
            Return ctrl
        End Function

        Public Sub __DataBinding__control26(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("bm_no"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 7%"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 7%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control27
            Return ctrl
        End Function

        Public Sub __DataBind__control27(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(CDate(container.DataItem("bmd_date")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("pt_no"))), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPtNo"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control28
            Return ctrl
        End Function

        Public Sub __DataBinding__control28(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("pt_no"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 8%;"" title='")
            ctrl.SetStaticString(1, "'>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control29
            Return ctrl
        End Function

        Public Sub __DataBind__control29(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("ptc_name"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(Me.CheckLength(container.DataItem("ptc_name"), 30))), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPtName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control30
            Return ctrl
        End Function

        Public Sub __DataBinding__control30(sender As Object, e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ptc_name"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(11, 10)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""OrdrActnce"" style=""text-align: left; width: 7%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 10%;"" title='  ")
            ctrl.SetStaticString(2, "'>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(3, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 7%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(4, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 5%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(5, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 15%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(6, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 10%;"" title='")
            ctrl.SetStaticString(7, "'>" & vbCrLf & "                                        ")
            ctrl.SetStaticString(8, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; width: 5%;"">" & vbCrLf & "                                        <div id=""DivVvip"" class=""vvipStyle Legend LGShadow"" style='")
            ctrl.SetStaticString(9, "cursor: pointer;'>" & vbCrLf & "                                            VVIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""DivVip"" class=""vipStyle Legend LGShadow"" style='")
            ctrl.SetStaticString(10, "cursor: pointer;'>" & vbCrLf & "                                            VIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td align=""center"" style=""text-align: left; width: 3%;"">" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control31
            Return ctrl
        End Function

        Public Sub __DataBind__control31(sender As Object, e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("SRC_RADORDERNO"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("pdc_desc"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(Me.CheckLength(container.DataItem("pdc_desc"), 30))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(3, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("flc_desc"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(4, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("FLN_USED"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(5, Convert.ToString(CDate(container.DataItem("DELIVERYTIME")).ToString("dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
            target.SetDataBoundString(6, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(container.DataItem("DELIVEREDTO"))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(7, Convert.ToString(Me.Server.HtmlEncode(Convert.ToString(Me.CheckLength(container.DataItem("DELIVEREDTO"), 10))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(8, Convert.ToString(IIf(container.DataItem("PTC_PTTYPE") = "VV", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(9, Convert.ToString(IIf(container.DataItem("PTC_PTTYPE") = "VI", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "bntDelivery"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnDelivery NewButton")
            ctrl.Value = "Re Delivery"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control32
            Return ctrl
        End Function

        Public Sub __DataBinding__control32(sender As Object, e As EventArgs)
            Dim target As HtmlInputButton = CType(sender, HtmlInputButton)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            CType(target, IAttributeAccessor).SetAttribute("data-age", Convert.ToString(container.DataItem("PtAge"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-gender", Convert.ToString(container.DataItem("Sex"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-testname", Convert.ToString(container.DataItem("pdc_desc"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-pttype", Convert.ToString(container.DataItem("bmc_ipopind"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-ptname", Convert.ToString(container.DataItem("ptc_name"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-ptno", Convert.ToString(container.DataItem("pt_no"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-pdcode", Convert.ToString(container.DataItem("pd_code"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-bmno", Convert.ToString(container.DataItem("bm_no"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-bmccnt", Convert.ToString(container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-bmcslno", Convert.ToString(container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-filimcode", Convert.ToString(container.DataItem("fl_CODE"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ctrl As Control)
            Dim rowStartLiteral As DataBoundLiteralControl = Me.__BuildControl__control21()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(rowStartLiteral)
            Dim ipopHidden As HtmlInputHidden = Me.__BuildControl__control22()
            parser.AddParsedSubObject(ipopHidden)
            Dim legendLiteral As DataBoundLiteralControl = Me.__BuildControl__control23()
            parser.AddParsedSubObject(legendLiteral)
            Dim bmcSlnoHidden As HtmlInputHidden = Me.__BuildControl__control24()
            parser.AddParsedSubObject(bmcSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim bmcCntHidden As HtmlInputHidden = Me.__BuildControl__control25()
            parser.AddParsedSubObject(bmcCntHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim bmNoHidden As HtmlInputHidden = Me.__BuildControl__control26()
            parser.AddParsedSubObject(bmNoHidden)
            Dim dateLiteral As DataBoundLiteralControl = Me.__BuildControl__control27()
            parser.AddParsedSubObject(dateLiteral)
            Dim ptNoHidden As HtmlInputHidden = Me.__BuildControl__control28()
            parser.AddParsedSubObject(ptNoHidden)
            Dim nameLiteral As DataBoundLiteralControl = Me.__BuildControl__control29()
            parser.AddParsedSubObject(nameLiteral)
            Dim ptNameHidden As HtmlInputHidden = Me.__BuildControl__control30()
            parser.AddParsedSubObject(ptNameHidden)
            Dim detailsLiteral As DataBoundLiteralControl = Me.__BuildControl__control31()
            parser.AddParsedSubObject(detailsLiteral)
            Dim deliveryButton As HtmlInputButton = Me.__BuildControl__control32()
            parser.AddParsedSubObject(deliveryButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlrptDelivered() As Repeater
            Dim ctrl As Repeater = New Repeater()
            Me.rptDelivered = ctrl
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control19))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control33))
            ctrl.ID = "rptDelivered"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivContent() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.DivContent = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DivContent"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "overflow-y: auto; margin-top: 10px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim resultsRepeater As Repeater = Me.__BuildControlrptResults()
            parser.AddParsedSubObject(resultsRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim deliveredRepeater As Repeater = Me.__BuildControlrptDelivered()
            parser.AddParsedSubObject(deliveredRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpnVip() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.SpnVip = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpnVip"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpnVVip() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.SpnVVip = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpnVVip"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpnOp() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.SpnOp = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpnOp"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -19px; margin-left: 8px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpnIp() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.SpnIp = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpnIp"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpnEmerg() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.SpnEmerg = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpnEmerg"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Datacount")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: -9px; margin-top: -11px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        0"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDeliveredTo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDeliveredTo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDeliveredTo"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            ctrl.MaxLength = 95
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 65%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkApplayToAllResutlSameBill() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Me.chkApplayToAllResutlSameBill = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;")
            ctrl.ID = "chkApplayToAllResutlSameBill"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkAllFilimDetails() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Me.chkAllFilimDetails = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;")
            ctrl.ID = "chkAllFilimDetails"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSaveResultDelivery() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnSaveResultDelivery = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnSaveResultDelivery"
            ctrl.Value = "Save"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancel() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnCancel = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnCancel"
            ctrl.Value = "Cancel"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidBmcSlno() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidBmcSlno = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidBmcSlno"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidBmcCnt() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidBmcCnt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidBmcCnt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidpdCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidpdCode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidpdCode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidPtNo() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidPtNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPtNo"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFilimCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidFilimCode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFilimCode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32739, 347, True))
            Dim fromDateInput As HtmlInputText = Me.__BuildControltxtFdate()
            parser.AddParsedSubObject(fromDateInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <span id="""" class=""UserName"" style=""cursor: default; margin-left: 10px; font-size: 12px;" & vbCrLf & "                    padding-right: 30px; font-weight: bold; color: Black;"">To</span>" & vbCrLf & "                "))
            Dim toDateInput As HtmlInputText = Me.__BuildControltxtTdate()
            parser.AddParsedSubObject(toDateInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim showButton As HtmlInputButton = Me.__BuildControlbtnshow()
            parser.AddParsedSubObject(showButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            "))
            Dim deliveredRadio As RadioButton = Me.__BuildControlradDelivered()
            parser.AddParsedSubObject(deliveredRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim notDeliveredRadio As RadioButton = Me.__BuildControlradNotDelivered()
            parser.AddParsedSubObject(notDeliveredRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim notDeliveredButton As HtmlInputButton = Me.__BuildControlbtnNotDelivered()
            parser.AddParsedSubObject(notDeliveredButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim deliveredButton As HtmlInputButton = Me.__BuildControlbtnDelivered()
            parser.AddParsedSubObject(deliveredButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33086, 311, True))
            Dim vvipCountDiv As HtmlGenericControl = Me.__BuildControldivVvipReq()
            parser.AddParsedSubObject(vvipCountDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote vvipsub'>" & vbCrLf & "                        VVIP Requests</div>" & vbCrLf & "                    "))
            Dim vvipRadio As RadioButton = Me.__BuildControlradVvip()
            parser.AddParsedSubObject(vvipRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class='SummaryMain VIPSUM Type'>" & vbCrLf & "                    "))
            Dim vipCountDiv As HtmlGenericControl = Me.__BuildControldivVipreq()
            parser.AddParsedSubObject(vipCountDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote vipSub Type'>" & vbCrLf & "                        VIP Requests</div>" & vbCrLf & "                    "))
            Dim vipRadio As RadioButton = Me.__BuildControlradVip()
            parser.AddParsedSubObject(vipRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                " & vbCrLf & "                <div class='SummaryMain IPSUM Type'>" & vbCrLf & "                    "))
            Dim ipCountDiv As HtmlGenericControl = Me.__BuildControldiv1()
            parser.AddParsedSubObject(ipCountDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote IPSUB'>" & vbCrLf & "                        IP Requests</div>" & vbCrLf & "                    "))
            Dim ipRadio As RadioButton = Me.__BuildControlradIp()
            parser.AddParsedSubObject(ipRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div class='SummaryMain OPSUM Type'>" & vbCrLf & "                    "))
            Dim opCountDiv As HtmlGenericControl = Me.__BuildControldiv2()
            parser.AddParsedSubObject(opCountDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote OPSUB'>" & vbCrLf & "                        OP Requests</div>" & vbCrLf & "                    "))
            Dim opRadio As RadioButton = Me.__BuildControlradOp()
            parser.AddParsedSubObject(opRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div style=""display: block;"" class='SummaryMain EmrgSum Type'>" & vbCrLf & "                    "))
            Dim emergencyCountDiv As HtmlGenericControl = Me.__BuildControldivEmerg()
            parser.AddParsedSubObject(emergencyCountDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote emrgSUB'>" & vbCrLf & "                        Emergency Requests</div>" & vbCrLf & "                    "))
            Dim emergencyRadio As RadioButton = Me.__BuildControlradEmergency()
            parser.AddParsedSubObject(emergencyRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                <div onclick=""tellClickedDivTot();"" id=""DivTot"" class='SummaryMain'>" & vbCrLf & "                    "))
            Dim totalCountDiv As HtmlGenericControl = Me.__BuildControldivtotReq()
            parser.AddParsedSubObject(totalCountDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class='SummaryNote'>" & vbCrLf & "                        <b class='DocName'>Total Requests</b></div>" & vbCrLf & "                    "))
            Dim totalRadio As RadioButton = Me.__BuildControlradTotal()
            parser.AddParsedSubObject(totalRadio)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim totalTextHidden As HtmlInputHidden = Me.__BuildControlhdnTotTxt()
            parser.AddParsedSubObject(totalTextHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "            <div id='DivDashBoardOP' style="""" class='LGShadow'>" & vbCrLf & "                <h1 style=""height: 32px;"">" & vbCrLf & "                    "))
            Dim billNoInput As HtmlInputText = Me.__BuildControltxtBillNo()
            parser.AddParsedSubObject(billNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                    "))
            Dim billNoHidden As HtmlInputHidden = Me.__BuildControlhdnBillNo()
            parser.AddParsedSubObject(billNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim patientNoInput As HtmlInputText = Me.__BuildControltxtPatientNo()
            parser.AddParsedSubObject(patientNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim patientNoHidden As HtmlInputHidden = Me.__BuildControlhdnPatientNo()
            parser.AddParsedSubObject(patientNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim patientNameInput As HtmlInputText = Me.__BuildControltxtPatientName()
            parser.AddParsedSubObject(patientNameInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim patientNameHidden As HtmlInputHidden = Me.__BuildControlhdnPatientName()
            parser.AddParsedSubObject(patientNameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim mainProcedureInput As HtmlInputText = Me.__BuildControltxtMainProcedure()
            parser.AddParsedSubObject(mainProcedureInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim mainProcedureHidden As HtmlInputHidden = Me.__BuildControlhdnMainProcedure()
            parser.AddParsedSubObject(mainProcedureHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim subProcedureInput As HtmlInputText = Me.__BuildControltxtSubProcedure()
            parser.AddParsedSubObject(subProcedureInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim subProcedureHidden As HtmlInputHidden = Me.__BuildControlhdnSubProcedure()
            parser.AddParsedSubObject(subProcedureHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div style=""float: right; margin-right: 10px;"">" & vbCrLf & "                        <span style=""display: none;"">" & vbCrLf & "                            "))
            Dim quickSearchHidden As HtmlInputHidden = Me.__BuildControlhdnQuickSearch()
            parser.AddParsedSubObject(quickSearchHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim quickSearchInput As HtmlInputText = Me.__BuildControltxtQuickSearch()
            parser.AddParsedSubObject(quickSearchInput)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33397, 878, True))
            Dim nurseStationDiv As HtmlGenericControl = Me.__BuildControldivNurseStationSel()
            parser.AddParsedSubObject(nurseStationDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </span>" & vbCrLf & "                    "))
            Dim processSearchButton As HtmlInputButton = Me.__BuildControlBTNprocessSearch()
            parser.AddParsedSubObject(processSearchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim nsCodeHidden As HtmlInputHidden = Me.__BuildControlhdnNSCode()
            parser.AddParsedSubObject(nsCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h1>" & vbCrLf & "                    </h1>" & vbCrLf & "                    <div id=""divCntrlsforSearch"" style=""display: none;"">" & vbCrLf & "                        <h1>" & vbCrLf & "                            "))
            Dim workListNoInput As HtmlInputText = Me.__BuildControltxtWorkListNo()
            parser.AddParsedSubObject(workListNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim sampleNoInput As HtmlInputText = Me.__BuildControltxtSampleNo()
            parser.AddParsedSubObject(sampleNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim searchClearButton As Button = Me.__BuildControlbtnSearchClear()
            parser.AddParsedSubObject(searchClearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim searchStatusButton As Button = Me.__BuildControlbtnSearchStatus()
            parser.AddParsedSubObject(searchStatusButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34275, 401, True))
            Dim noDataRow As HtmlTableRow = Me.__BuildControltrNoData()
            parser.AddParsedSubObject(noDataRow)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </tbody>" & vbCrLf & "                    </table>" & vbCrLf & "                    "))
            Dim contentDiv As HtmlGenericControl = Me.__BuildControlDivContent()
            parser.AddParsedSubObject(contentDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            </span>" & vbCrLf & "            <div class=""Clear"">" & vbCrLf & "            </div>" & vbCrLf & "            <div id=""DivLegendBar"">" & vbCrLf & "                <div style=""cursor: default;"" id=""DivVip"" class=""vipStyle Legend LGShadow"">" & vbCrLf & "                    VIP"))
            Dim vipSpan As HtmlGenericControl = Me.__BuildControlSpnVip()
            parser.AddParsedSubObject(vipSpan)
            parser.AddParsedSubObject(New LiteralControl("</div>" & vbCrLf & "                <div style=""cursor: default;"" id=""DivVvip"" class=""vvipStyle Legend LGShadow"">" & vbCrLf & "                    VVIP"))
            Dim vvipSpan As HtmlGenericControl = Me.__BuildControlSpnVVip()
            parser.AddParsedSubObject(vvipSpan)
            parser.AddParsedSubObject(New LiteralControl("</div>" & vbCrLf & "                <div style=""cursor: default;"" id=""DivOP"" class=""OP Legend LGShadow"">" & vbCrLf & "                    OP"))
            Dim opSpan As HtmlGenericControl = Me.__BuildControlSpnOp()
            parser.AddParsedSubObject(opSpan)
            parser.AddParsedSubObject(New LiteralControl("</div>" & vbCrLf & "                <div style=""cursor: default;"" id=""DivIP"" class=""IP Legend LGShadow"">" & vbCrLf & "                    IP"))
            Dim ipSpan As HtmlGenericControl = Me.__BuildControlSpnIp()
            parser.AddParsedSubObject(ipSpan)
            parser.AddParsedSubObject(New LiteralControl("</div>" & vbCrLf & "                <div style=""cursor: default;"" id=""DivEmrgency"" style=""padding-top: 4px;"" class="" "">" & vbCrLf & "                    "))
            Dim emergencySpan As HtmlGenericControl = Me.__BuildControlSpnEmerg()
            parser.AddParsedSubObject(emergencySpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34676, 3016, True))
            Dim deliveredToInput As HtmlInputText = Me.__BuildControltxtDeliveredTo()
            parser.AddParsedSubObject(deliveredToInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr>" & vbCrLf & "                        <td colspan=""4"">" & vbCrLf & "                            <div style=""width: 50%; margin-left: 21%;"">" & vbCrLf & "                                "))
            Dim applyToAllCheckBox As HtmlInputCheckBox = Me.__BuildControlchkApplayToAllResutlSameBill()
            parser.AddParsedSubObject(applyToAllCheckBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37692, 423, True))
            Dim allFilmDetailsCheckBox As HtmlInputCheckBox = Me.__BuildControlchkAllFilimDetails()
            parser.AddParsedSubObject(allFilmDetailsCheckBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38115, 582, True))
            Dim saveButton As HtmlInputButton = Me.__BuildControlbtnSaveResultDelivery()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim cancelButton As HtmlInputButton = Me.__BuildControlbtnCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim bmcSlnoHidden As HtmlInputHidden = Me.__BuildControlhidBmcSlno()
            parser.AddParsedSubObject(bmcSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim bmcCntHidden As HtmlInputHidden = Me.__BuildControlhidBmcCnt()
            parser.AddParsedSubObject(bmcCntHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim pdCodeHidden As HtmlInputHidden = Me.__BuildControlhidpdCode()
            parser.AddParsedSubObject(pdCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim ptNoHidden As HtmlInputHidden = Me.__BuildControlhidPtNo()
            parser.AddParsedSubObject(ptNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim filmCodeHidden As HtmlInputHidden = Me.__BuildControlhidFilimCode()
            parser.AddParsedSubObject(filmCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                </table>" & vbCrLf & "                <img src=""Img/ReportHandover.png"" style=""position: absolute; top: 34px; right: 13px;"" />" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnNotDelivered"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnDelivered"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnSaveResultDelivery"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "txtDeliveredTo"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(triggers As UpdatePanelTriggerCollection)
            Dim notDeliveredTrigger As AsyncPostBackTrigger = Me.__BuildControl__control35()
            triggers.Add(notDeliveredTrigger)
            Dim deliveredTrigger As AsyncPostBackTrigger = Me.__BuildControl__control36()
            triggers.Add(deliveredTrigger)
            Dim saveTrigger As AsyncPostBackTrigger = Me.__BuildControl__control37()
            triggers.Add(saveTrigger)
            Dim deliveredToTrigger As AsyncPostBackTrigger = Me.__BuildControl__control38()
            triggers.Add(deliveredToTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatepanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.Updatepanel1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "Updatepanel1"
            Me.__BuildControl__control34(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38697, 4208, True))
            Dim panel As UpdatePanel = Me.__BuildControlUpdatepanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ctrl As radiology_radiologyresultdelivery_aspx)
            ctrl.Title = ""
            ctrl.MasterPageFile = "~/Radiology/RadiologyMaster.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("head", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Me.AddContentTemplate("ContentPlaceHolder1", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
            Dim parser As IParserAccessor = ctrl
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
            Return -113586511
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
