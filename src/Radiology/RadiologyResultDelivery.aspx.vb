' Lists radiology results that are either waiting to be delivered or already delivered, and
' records a delivery. On the first request, Page_Load caches the outlet code in session, sets a
' default date range, builds the procedure-group selector and loads the grid.
' FillNotDeliveryDetails fetches a DataTable from RadiologyBLL and fills the summary counters. It
' then turns the search boxes and category radio buttons into a DataTable.Select filter and binds
' one of two repeaters. The save handler copies hidden-field values into a delivery DTO, calls
' SaveDelivery and reloads the grid. The session keys HoCode, OutletCode and UserCode and the
' hidden group-code list hdnNSCode are shared across these steps.
Imports System.Globalization
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Text
Imports System.Web

Public Class Radiology_ResultDelivery
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Fields for controls declared in the page markup; WithEvents lets the handlers below attach
    ''' through Handles clauses.
    ''' </summary>
    Protected WithEvents txtFdate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTdate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents btnshow As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents radDelivered As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents radNotDelivered As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents btnNotDelivered As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnDelivered As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents divVvipReq As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents radVvip As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents divVipreq As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents radVip As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents div1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents radIp As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents div2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents radOp As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents divEmerg As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents radEmergency As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents divtotReq As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents radTotal As Global.System.Web.UI.WebControls.RadioButton
    Protected WithEvents hdnTotTxt As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtBillNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnBillNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtPatientNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnPatientNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtPatientName As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnPatientName As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtMainProcedure As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnMainProcedure As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtSubProcedure As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hdnSubProcedure As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnQuickSearch As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtQuickSearch As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents divNurseStationSel As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents BTNprocessSearch As Global.System.Web.UI.HtmlControls.HtmlInputButton
    ''' <summary>
    ''' Comma-separated procedure-group codes posted back from the selector; FillProcedures reads it
    ''' to mark checkboxes and FillNotDeliveryDetails reads it to build its code list.
    ''' </summary>
    Protected WithEvents hdnNSCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtWorkListNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtSampleNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents btnSearchClear As Global.System.Web.UI.WebControls.Button
    Protected WithEvents btnSearchStatus As Global.System.Web.UI.WebControls.Button
    Protected WithEvents tdNoData As Global.System.Web.UI.HtmlControls.HtmlTableCell
    Protected WithEvents trNoData As Global.System.Web.UI.HtmlControls.HtmlTableRow
    Protected WithEvents rptResults As Global.System.Web.UI.WebControls.Repeater
    Protected WithEvents rptDelivered As Global.System.Web.UI.WebControls.Repeater
    Protected WithEvents DivContent As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents SpnVip As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents SpnVVip As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents SpnOp As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents SpnIp As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents SpnEmerg As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtDeliveredTo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents chkApplayToAllResutlSameBill As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkAllFilimDetails As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents btnSaveResultDelivery As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnCancel As Global.System.Web.UI.HtmlControls.HtmlInputButton
    ''' <summary>
    ''' The hidDelivery-related hidden fields from here to hidFilimCode identify the result row
    ''' being delivered; the save handler copies them into the DTO as trimmed strings.
    ''' </summary>
    Protected WithEvents hidBmcSlno As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidBmcCnt As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidpdCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidPtNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hidFilimCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents Updatepanel1 As Global.System.Web.UI.UpdatePanel

    ''' <summary>
    ''' Shared helper used for the session check, date parsing, script registration and error
    ''' logging throughout the page.
    ''' </summary>
    Dim _genFn As New GenFunction
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim objRadBLL As RadiologyBLL
        ' Runs on every request, including postbacks, before any session value is read.
        _genFn.CheckSession()
        If Page.IsPostBack = False Then
            ' The outlet code is looked up only when it is missing, so later requests reuse the
            ' cached value; HoCode must already be in session.
            If IsNothing(Session("OutletCode")) Then
                Dim objRadiologyBLL As New RadiologyBLL
                Session("OutletCode") = objRadiologyBLL.GetRadiooutlet(Session("HoCode"))
            End If
            objRadBLL = New RadiologyBLL
            txtTdate.Value = System.DateTime.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            Dim Bakdayvalue As Integer = objRadBLL.GetRADBackdaysParameter(Session("HoCode"))
            ' The back-days parameter is negated so AddDays moves backwards; a parameter of 7
            ' makes From seven days before today. Both dates use dd/MM/yyyy with the invariant
            ' culture, which matches the format FillNotDeliveryDetails parses.
            Bakdayvalue = Bakdayvalue * -1
            txtFdate.Value = Now.Date.AddDays(Bakdayvalue).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            ' On a first load the hidden list is normally empty, so the selector is built with
            ' every group checked.
            If Len(hdnNSCode.Value) = 0 Then
                FillProcedures()
            End If
            ' Must run after the date boxes are filled, because it parses them and throws on bad
            ' input.
            FillNotDeliveryDetails()
            FocuscmbWiseSelection()
        End If
        ' Registered on every request, postbacks included, so the date script runs again after
        ' each round trip.
        _genFn.RunScript(Me, "DateFunction();", True)
    End Sub
    ''' <summary>
    ''' Builds the procedure-group picker as raw HTML inside divNurseStationSel, one list item per
    ''' group, sorted by PGC_DESC.
    ''' </summary>
    Public Sub FillProcedures()
        Dim dtGroups As DataTable
        Dim cntR As Integer
        Dim activtab As String
        Dim Selchkbox As String
        Dim strProcedureGroupsHtml As String = ""
        Dim objLabResultBLL As LabResultBLL
        activtab = ""
        Selchkbox = ""
        cntR = 0
        objLabResultBLL = New LabResultBLL
        dtGroups = objLabResultBLL.GetProcedureGroups(Request("Module"), Session("UserCode"))
        If dtGroups.Rows.Count > 0 Then
            strProcedureGroupsHtml = "<span style=""line-height: 10px;margin-top: -10px;"" class='DocSelTitle'><input type='checkbox' id='ChkAll' runat='server' style='float: left;margin-right: 19px;'/>Change Procedure Groups</span> <img id='imgNurseClose' src='../Img/whiteclose.png' title='Close' class='BoxClose' style='background: rgb(100, 93, 93);width: 14px;height: 14px;margin-right: 6px;margin-top:19px;'><ul>"
            For Each dtRow As DataRow In dtGroups.Select("", "PGC_DESC")
                ' With no saved selection every group is shown active and checked; otherwise a
                ' group is marked only when its code occurs in the raw hidden string.
                If hdnNSCode.Value <> "" Then
                    If hdnNSCode.Value.Contains(dtRow("PG_CODE").ToString) Then
                        activtab = " class='Active' "
                        Selchkbox = " checked='checked' "
                    Else
                        activtab = ""
                        Selchkbox = ""
                    End If
                Else
                    activtab = " class='Active' "
                    Selchkbox = " checked='checked' "
                End If
                ' The counter gives each checkbox a distinct id (chkProcedure1, chkProcedure2,
                ' ...) that its label's for attribute points at.
                cntR = cntR + 1
                ' The data-Nscode attribute carries the group code into the page; the description
                ' is trimmed and converted to proper case for display.
                strProcedureGroupsHtml = strProcedureGroupsHtml & "<li data-Nscode=" & dtRow("PG_CODE") & "><a href='#' " & activtab & "><input type='checkbox' " & Selchkbox & " id=chkProcedure" & cntR.ToString & " style='float: left;margin-right: 19px;top: 3px;'/><label for=chkProcedure" & cntR.ToString & ">" & Trim(StrConv(Trim(dtRow("PGC_DESC")), VbStrConv.ProperCase)) & "</label></a></li>"
            Next
            strProcedureGroupsHtml = strProcedureGroupsHtml & "</ul>"
            strProcedureGroupsHtml = strProcedureGroupsHtml & "<input type='button' class='NewButton' id='btnNurseOk' value='Ok' runat='server' style='width: 55px;margin-left: 147px;margin-top: 5px;margin-bottom: 5px;'/>"
            strProcedureGroupsHtml = strProcedureGroupsHtml & "<input type='button' class='NewButton' id='btnNurseClose' value='Cancel' runat='server' style='width: 55px;margin-left: 4px' />"
            divNurseStationSel.InnerHtml = strProcedureGroupsHtml
        Else
            divNurseStationSel.InnerHtml = ""
            _genFn.RunScript(Me, "$('#divNurseStationSel').hide();", True)
        End If
    End Sub
    ''' <summary>
    ''' Loads and binds the delivery list for the current date range, procedure groups, search boxes
    ''' and radio selections. Any exception is logged, and the user sees a generic message.
    ''' </summary>
    Private Sub FillNotDeliveryDetails()
        Try
            Dim fromDate As New DateTime
            Dim toDate As New DateTime
            Dim objRadBLL As New RadiologyBLL
            Dim dtDelivery As DataTable
            Dim objLabResultBLL As LabResultBLL
            Dim dtGroups As DataTable
            Dim strcode As String

            Dim sbQuery As New Text.StringBuilder
            Dim dtrow As DataRow
            strcode = ""
            'Validate Fromdate
            If Not _genFn.ConvertToDate(Trim(txtFdate.Value), fromDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid From Date Format")
            End If

            If Not _genFn.ConvertToDate(Trim(txtTdate.Value), toDate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid To Date Format")
            End If

            'Validate FromDate and ToDate
            If (fromDate > toDate) Then
                Throw New Exception("From date cannot be greater than To date.")
            End If
            ' strcode becomes a list of single-quoted codes with a trailing comma, such as
            ' 'A1','B2',. It comes from the posted selection when present; otherwise every group
            ' returned for this module and user is used.
            If hdnNSCode.Value.Trim.Length > 0 Then
                strcode = strcode + QuotedCodeList(hdnNSCode.Value.Trim)

            Else

                objLabResultBLL = New LabResultBLL
                dtGroups = objLabResultBLL.GetProcedureGroups(Request("Module"), Session("UserCode"))
                If dtGroups.Rows.Count > 0 Then
                    For Each dtrow In dtGroups.Select("", "PGC_DESC")
                        strcode = strcode + "'" + dtrow("PG_CODE").Trim + "',"
                    Next
                End If

            End If
            ' Only a warning: execution continues and the BLL is called with an empty code list.
            If strcode.Trim.Length <= 0 Then
                _genFn.RunScript(Me, "ShowError('Warning','Procedure Proup Not Found ');$('#BTNprocedure').focus();", True)
            End If
            ' The Delivered radio chooses the re-delivery query and, later, the rptDelivered
            ' repeater; otherwise pending results go to rptResults. TrimEnd drops the trailing
            ' comma, so 'A1','B2', becomes 'A1','B2'.
            If radDelivered.Checked = True Then
                dtDelivery = objRadBLL.GetReDeliveryDetails(Session("OutletCode"), strcode.TrimEnd(","c), fromDate, toDate)
            Else
                dtDelivery = objRadBLL.GetDeliveryDetails(Session("OutletCode"), strcode.TrimEnd(","c), fromDate, toDate)
            End If

            ' Top summary counters are counted over the whole fetched table, so they ignore the
            ' search boxes and category radios.
            divVvipReq.InnerText = dtDelivery.Select("PTC_PTTYPE='VV'").Count
            divVipreq.InnerText = dtDelivery.Select("PTC_PTTYPE='VI'").Count
            divEmerg.InnerText = dtDelivery.Select("BMC_ER='Y'").Count
            div1.InnerText = dtDelivery.Select("bmc_ipopind='IP'").Count
            div2.InnerText = dtDelivery.Select("bmc_ipopind='OP'").Count
            divtotReq.InnerText = dtDelivery.Rows.Count

            ' sbQuery builds a DataTable.Select expression. A clause gets a leading " and " only
            ' when text is already present, so a bill number and IP give bm_no='…' and
            ' bmc_ipopind='IP'. Single quotes in user text are doubled so they stay inside the
            ' literal.
            If dtDelivery.Rows.Count > 0 Then
                If txtBillNo.Value.Trim.Length > 0 Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and bm_no='" & txtBillNo.Value.Trim.Replace("'", "''") & "'")
                    Else
                        sbQuery.Append(" bm_no='" & txtBillNo.Value.Trim.Replace("'", "''") & "'")
                    End If
                End If
                If txtPatientNo.Value.Trim.Length > 0 Then
                    Dim objPatBLL As New PatientBLL
                    ' The patient number is normalised by PatientNumberConvert before filtering
                    ' and written back, so the box shows the converted value.
                    txtPatientNo.Value = objPatBLL.PatientNumberConvert(txtPatientNo.Value.Trim)
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and pt_no='" & txtPatientNo.Value.Trim.Replace("'", "''") & "'")
                    Else
                        sbQuery.Append(" pt_no='" & txtPatientNo.Value.Trim.Replace("'", "''") & "'")
                    End If
                End If
                If txtPatientName.Value.Trim.Length > 0 Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        ' Name and sub-procedure use LIKE with surrounding wildcards, so any row
                        ' whose value contains the typed text matches.
                        sbQuery.Append(" and ptc_name like '%" & txtPatientName.Value.Trim.Replace("'", "''") & "%'")
                    Else
                        sbQuery.Append(" ptc_name like '%" & txtPatientName.Value.Trim.Replace("'", "''") & "%'")
                    End If
                End If
                If txtSubProcedure.Value.Trim.Length > 0 Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and pdc_desc like '%" & txtSubProcedure.Value.Trim.Replace("'", "''") & "%'")
                    Else
                        sbQuery.Append(" pdc_desc like '%" & txtSubProcedure.Value.Trim.Replace("'", "''") & "%'")
                    End If
                End If

                ' Only the first checked category adds a clause, tested in the order OP, IP,
                ' Emergency, VIP, VVIP; Total adds none. Each branch also highlights the matching
                ' summary tile on the client.
                If radOp.Checked = True Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and bmc_ipopind='OP'")
                    Else
                        sbQuery.Append(" bmc_ipopind='OP'")
                    End If
                    _genFn.RunScript(Me, "$('.OPSUB').addClass('SummaryActive');", True)
                ElseIf radIp.Checked = True Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and bmc_ipopind='IP'")
                    Else
                        sbQuery.Append(" bmc_ipopind='IP'")
                    End If
                    _genFn.RunScript(Me, "$('.IPSUB').addClass('SummaryActive');", True)
                ElseIf radEmergency.Checked = True Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and BMC_ER='Y'")
                    Else
                        sbQuery.Append(" BMC_ER='Y'")
                    End If
                    _genFn.RunScript(Me, "$('.emrgSUB').addClass('SummaryActive');", True)
                ElseIf radVip.Checked = True Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and PTC_PTTYPE='VI'")
                    Else
                        sbQuery.Append(" PTC_PTTYPE='VI'")
                    End If
                    _genFn.RunScript(Me, "$('.vipSub').addClass('SummaryActive');", True)
                ElseIf radVvip.Checked = True Then
                    If sbQuery.ToString.Trim.Length > 0 Then
                        sbQuery.Append(" and PTC_PTTYPE='VV'")
                    Else
                        sbQuery.Append(" PTC_PTTYPE='VV'")
                    End If
                    _genFn.RunScript(Me, "$('.vvipsub').addClass('SummaryActive');", True)
                End If
                ' An empty filter makes Select return every row; the resulting DataRow array is
                ' bound, and the other repeater is hidden.
                If radDelivered.Checked = True Then
                    rptDelivered.DataSource = dtDelivery.Select(sbQuery.ToString.Trim)
                    rptDelivered.DataBind()
                    rptDelivered.Visible = True
                    rptResults.Visible = False
                Else
                    rptResults.DataSource = dtDelivery.Select(sbQuery.ToString.Trim)
                    rptResults.DataBind()
                    rptDelivered.Visible = False
                    rptResults.Visible = True
                End If

                Dim objRadParaMeterDTO As RadiologyParameterDTO
                objRadParaMeterDTO = New RadiologyBLL().GetRadiologyParaMeterSettings(Session("HoCode"), Session("OutletCode"))
                ' When the parameter is "N", elements with class OrdrActnce are hidden on the
                ' client.
                If (objRadParaMeterDTO.orderAcceptenceRequResultEntry = "N") Then
                    _genFn.RunScript(Me, "$('.OrdrActnce').css('display','none');", True)
                End If


                ' The lower span counters repeat the category counts inside the search filter. The
                ' empty-filter branch uses bare expressions, because appending " and …" to nothing
                ' would not be a valid expression.
                If sbQuery.ToString.Trim.Length > 0 Then

                    SpnEmerg.InnerText = dtDelivery.Select(sbQuery.ToString & " and BMC_ER='Y'").Count
                    SpnIp.InnerText = dtDelivery.Select(sbQuery.ToString & " and bmc_ipopind='IP'").Count
                    SpnOp.InnerText = dtDelivery.Select(sbQuery.ToString & " and bmc_ipopind='OP' ").Count
                    SpnVip.InnerText = dtDelivery.Select(sbQuery.ToString & " and PTC_PTTYPE='VI'").Count
                    SpnVVip.InnerText = dtDelivery.Select(sbQuery.ToString & "  and PTC_PTTYPE='VV' ").Count
                Else
                    SpnVVip.InnerText = dtDelivery.Select("PTC_PTTYPE='VV'").Count
                    SpnVip.InnerText = dtDelivery.Select("PTC_PTTYPE='VI'").Count
                    SpnEmerg.InnerText = dtDelivery.Select("BMC_ER='Y'").Count
                    SpnIp.InnerText = dtDelivery.Select("bmc_ipopind='IP'").Count
                    SpnOp.InnerText = dtDelivery.Select("bmc_ipopind='OP'").Count
                End If
                ' With rows present the HDRtblRSLTList element is hidden; the empty branch below
                ' shows it and hides the content block instead.
                _genFn.RunScript(Me, "$('#HDRtblRSLTList').hide();", True)
            Else
                ' With no rows every counter is set to zero. Both repeaters are bound to the empty
                ' table so rows from an earlier request are not rendered again.
                divVvipReq.InnerText = 0
                divVipreq.InnerText = 0
                divEmerg.InnerText = 0
                div1.InnerText = 0
                div2.InnerText = 0
                SpnVVip.InnerText = 0
                SpnVip.InnerText = 0
                SpnEmerg.InnerText = 0
                SpnIp.InnerText = 0
                SpnOp.InnerText = 0
                rptDelivered.DataSource = dtDelivery
                rptDelivered.DataBind()
                rptResults.DataSource = dtDelivery
                rptResults.DataBind()
                _genFn.RunScript(Me, "$('#ContentPlaceHolder1_DivContent').hide();", True)
                _genFn.RunScript(Me, "$('#HDRtblRSLTList').show();", True)
            End If
            ' Colouring script runs after the repeaters are bound.
            _genFn.RunScript(Me, "SetColor();", True)

        Catch ex As Exception
            ' The log entry records the method name, the exception message and the requested URL;
            ' the user only sees the generic message.
            _genFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something Wrong Happens ');", True)
        Finally
            ' The Finally scripts run on success and on failure alike, so the loading status is
            ' always cleared and the table script always runs.
            _genFn.RunScript(Me, "$('#divLoadStatus').html('Refresh Complete.');$('#divLoadStatus').fadeOut(200);", True)
            _genFn.RunScript(Me, "SetDatatable();", True)
        End Try
    End Sub
    Protected Sub btnshow_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnshow.ServerClick
        ' Reloads the list using whatever dates, groups and filters were posted.
        FillNotDeliveryDetails()
    End Sub

    ''' <summary>
    ''' Saves a delivery for the result identified by the hidden fields, then refreshes the list on
    ''' success.
    ''' </summary>
    Protected Sub btnSaveResultDelivery_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveResultDelivery.ServerClick
        Try

            ' Registered first, so the dialog script is emitted even when validation returns
            ' early.
            _genFn.RunScript(Me, "SetDialog()", True)

            Dim objRadioBLL As RadiologyBLL
            Dim objRadResultDeliverDTO As RadiologyResultDeliveryDTO
            Dim objReturn As Object


            ' A blank Delivered To stops the save before any BLL call.
            If txtDeliveredTo.Value.Trim.Length <= 0 Then
                _genFn.RunScript(Me, "ShowError('Warning','Must Enter Delivered To ');", True)
                txtDeliveredTo.Focus()
                Return
            End If

            objRadioBLL = New RadiologyBLL
            objRadResultDeliverDTO = New RadiologyResultDeliveryDTO
            With objRadResultDeliverDTO
                .BmcCnt = hidBmcCnt.Value.Trim
                .BmcSlno = hidBmcSlno.Value.Trim
                .PdCode = hidpdCode.Value.Trim
                .PtNo = hidPtNo.Value.Trim
                .DeliverdTo = txtDeliveredTo.Value.Trim
                .UsCode = Session("UserCode")
                .FilmCode = hidFilimCode.Value.Trim
                ' The two checkboxes are passed as "Y"/"N" flags rather than Booleans.
                If chkApplayToAllResutlSameBill.Checked = True Then
                    .ApplayAllBills = "Y"
                Else
                    .ApplayAllBills = "N"
                End If
                If chkAllFilimDetails.Checked = True Then
                    .AllFilimDetails = "Y"
                Else
                    .AllFilimDetails = "N"
                End If
            End With

            ' A Boolean result means the save completed with that outcome. Any other returned
            ' value is treated as a message and shown as an error.
            objReturn = objRadioBLL.SaveDelivery(objRadResultDeliverDTO)

            If TypeOf objReturn Is Boolean Then
                ' On success the dialog is closed, the Delivered To box and same-bill checkbox are
                ' reset, and the list is reloaded with the current filters.
                If objReturn = True Then
                    _genFn.RunScript(Me, "ShowError('Info','Data Saved Successfully ');", True)
                    _genFn.RunScript(Me, " $('#DivReportDelivery').dialog('close');", True)
                    txtDeliveredTo.Value = ""
                    chkApplayToAllResutlSameBill.Checked = False
                    FillNotDeliveryDetails()
                Else
                    _genFn.RunScript(Me, "ShowError('Error','Error On Save ');", True)
                End If
            Else
                ' JavaScriptStringEncode escapes quotes and line breaks so the message stays
                ' inside the ShowError string argument.
                _genFn.RunScript(Me, "ShowError('Error','" & HttpUtility.JavaScriptStringEncode(objReturn) & "');", True)
            End If

        Catch ex As Exception
            ' Same logging pattern as the list loader; details go to the log, and a generic
            ' message goes to the user.
            _genFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something Wrong Happens ');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises a comma-separated code list into quoted SQL-style literals, each followed by a
    ''' comma. It strips one optional quote at each end, skips empty entries and doubles inner
    ''' quotes. Example: " A1, 'B2' ,," splits into " A1", " 'B2' ", "" and "", and gives
    ''' 'A1','B2',.
    ''' </summary>
    Private Function QuotedCodeList(ByVal codes As String) As String
        Dim sb As New StringBuilder
        For Each part As String In codes.Split(","c)
            Dim code As String = part.Trim
            If code.StartsWith("'") Then code = code.Substring(1)
            If code.EndsWith("'") Then code = code.Substring(0, code.Length - 1)
            code = code.Trim
            If code.Length > 0 Then
                sb.Append("'" & code.Replace("'", "''") & "',")
            End If
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Trims the value and cuts it to maxLenth characters plus "..". With 5, "Radiology" becomes
    ''' "Radio.." and "CT" stays "CT". A Nothing input throws when ToString is called.
    ''' </summary>
    Protected Function CheckLength(ByVal Input As Object, ByVal maxLenth As Integer) As String
        If Input.ToString.Trim.Length > maxLenth Then
            Return Input.ToString.Trim.Substring(0, maxLenth) & ".."
        Else
            Return Input.ToString.Trim
        End If
    End Function

    ''' <summary>
    ''' Puts initial focus on a search box chosen by the SearchSelection request value: BW focuses
    ''' bill number, PW patient number, and any other value found in ValidCodes focuses patient
    ''' name.
    ''' </summary>
    Public Sub FocuscmbWiseSelection()

        Dim ValidCodes As String
        ValidCodes = "BW,PW,PNW"

        If Not IsNothing(Request("SearchSelection")) Then
            ' Contains is a substring test on the whole string "BW,PW,PNW". An empty value or "W"
            ' passes, and then falls through to the patient-name box.
            If (ValidCodes.Contains(Request("SearchSelection"))) Then
                If Request("SearchSelection") = "BW" Then
                    txtBillNo.Focus()
                ElseIf Request("SearchSelection") = "PW" Then
                    txtPatientNo.Focus()
                Else
                    txtPatientName.Focus()
                End If
            Else
                ' Unknown or missing selections default to the bill-number box.
                txtBillNo.Focus()
            End If
        Else
            txtBillNo.Focus()
        End If

    End Sub
End Class
