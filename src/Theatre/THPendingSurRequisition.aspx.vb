' Lists theatre surgery requisitions with status A or R in a surgery-date range, lets the user
' narrow them by ID, patient name, package, surgery and a category selector, and saves status
' changes made in the grid. FillRepeater and LoadCount each fetch the same rows from TheaterBLL
' with an Oracle date criterion, then filter them in memory with DataTable.Select. Every refresh
' path except BTNprocessSearch calls FillRepeater first and LoadCount second, so LoadCount's
' binding is the one the repeater finally renders, and LoadCount also fills the summary counters.
' FillRepeater writes cleaned and converted text box values back into the controls, and LoadCount
' reads them. The shared LoadAjax method returns HTML pick lists for client scripts, and btnSave
' sends only the rows whose status changed before reloading.
Imports System
Imports System.Data
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Text
Imports System.Globalization
Imports System.Text.RegularExpressions

Partial Class Theatre_Default
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' One GenFunction per page instance, used for session checks, client scripts, date parsing and
    ''' logging; the shared LoadAjax cannot reach it and creates its own.
    ''' </summary>
    Dim _genFn As New GenFunction
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs before anything else on every request, including postbacks and button clicks.
        _genFn.CheckSession()


        If Not Page.IsPostBack Then
            ' dt is seven days ahead and dt1 steps back seven days, so the default range runs from
            ' today to one week ahead, both written as dd/MM/yyyy.
            Dim dt As DateTime = DateTime.Now.AddDays(7)
            Dim dt1 As DateTime = dt.AddDays(-7)
            txtFdate.Value = dt1.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            txtTdate.Value = dt.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

            ' Only the first GET loads data; postbacks load through the button handlers, and the
            ' repeater's items come back from view state.
            FillRepeater()
            LoadCount()
        End If

        ' Queued on every load, postbacks included, so the client date setup runs again after each
        ' round trip.
        _genFn.RunScript(Me, "DateFunction();", True)
    End Sub
    ''' <summary>
    ''' Validates the date range, fetches pending requisitions and binds the rows that match the
    ''' text filters. Filtering uses equality on the ID columns and LIKE on the text columns. On the
    ''' normal refresh paths LoadCount binds the repeater again right after this, so this binding
    ''' matters mainly for the no-data panel state and the script it queues.
    ''' </summary>
    Private Sub FillRepeater()


        Dim dtPendingReq As DataTable
        Dim _thBLL As New TheaterBLL
        Try
            ' Single quotes are removed and the cleaned values are written back to the controls,
            ' so the user sees them and LoadCount, which runs next, reads the same text.
            txtFdate.Value = txtFdate.Value.Replace("'", "").Trim()
            txtTdate.Value = txtTdate.Value.Replace("'", "").Trim()
            txtID.Value = txtID.Value.Replace("'", "").Trim()
            txtPtName.Value = txtPtName.Value.Replace("'", "").Trim()
            txtPackage.Value = txtPackage.Value.Replace("'", "").Trim()
            txtSurgery.Value = txtSurgery.Value.Replace("'", "").Trim()

            Dim fdate As New DateTime
            Dim tdate As New DateTime
            Dim strfd As String
            Dim strtd As String
            ' ConvertToDate must accept the exact dd/MM/yyyy layout; on failure a client warning
            ' is queued and nothing is bound.
            If Not _genFn.ConvertToDate(txtFdate.Value.Trim, fdate, "dd/MM/yyyy") Then
                _genFn.RunScript(Me, "ShowError('Warning','Invalid from date');", True)
                txtFdate.Focus()
                Return
            End If

            If Not _genFn.ConvertToDate(txtTdate.Value.Trim, tdate, "dd/MM/yyyy") Then
                _genFn.RunScript(Me, "ShowError('Warning','Invalid to date');", True)
                txtTdate.Focus()
                Return
            End If

            ' Equal dates are allowed, giving a one-day range; only a to-date before the from-date
            ' is rejected.
            If tdate < fdate Then
                _genFn.RunScript(Me, "ShowError('Warning','Please select a valid date range');", True)
                txtTdate.Focus()
                Return
            End If

            ' Re-formatting with the invariant culture gives the database text that matches the
            ' TO_DATE mask, whatever the server culture is.
            strfd = fdate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            strtd = tdate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)


            Dim strCriteria As String
            ' TRUNC drops the time part, so both ends of the range count as whole days. NVL makes
            ' a null status count as N, which excludes it. The text starts with AND, so it must
            ' follow an existing condition.
            strCriteria = " AND TRUNC(RQ_SURDATE) BETWEEN TO_DATE('" & strfd & "','dd/MM/yyyy') AND TO_DATE('" & strtd & "','dd/MM/yyyy')          AND NVL (RQ_STATUS, 'N') IN ('A', 'R') "
            ' A null PRC_PRIMARY counts as Y, so those rows are kept.
            strCriteria = strCriteria & " AND nvl(PATSURREQMAST.PRC_PRIMARY,'Y')='Y' "
            dtPendingReq = _thBLL.GetSurgeryPendingRequesition(strCriteria.Trim())

            If dtPendingReq.Rows.Count > 0 Then

                ' Clauses are joined with AND only after the first one. If every box is empty this
                ' stays empty, and Select with an empty expression returns all rows.
                Dim _filterdata As String = ""

                If cmbWiseSelection.Value = "IP" Then
                    If txtID.Value.Trim.Length > 0 Then
                        ' The ID is normalised to the full IP number and written back to the box
                        ' before it is matched exactly against IP_NO.
                        txtID.Value = IPNoConvert(txtID.Value)
                        If _filterdata.Trim.Length > 0 Then
                            _filterdata = _filterdata + " AND IP_NO = '" + txtID.Value.Trim + "' "
                        Else
                            _filterdata = _filterdata + " IP_NO = '" + txtID.Value.Trim + "' "
                        End If
                    End If
                ElseIf cmbWiseSelection.Value = "PW" Then
                    If txtID.Value.Trim.Length > 0 Then
                        Dim patBLL As New PatientBLL
                        ' For PW the ID goes through PatientBLL.PatientNumberConvert and is
                        ' written back before the exact PT_NO match.
                        txtID.Value = patBLL.PatientNumberConvert(txtID.Value.Trim)
                        If _filterdata.Trim.Length > 0 Then
                            _filterdata = _filterdata + " AND PT_NO = '" + txtID.Value.Trim + "' "
                        Else
                            _filterdata = _filterdata + " PT_NO = '" + txtID.Value.Trim + "' "
                        End If
                    End If
                End If

                If txtPtName.Value.Trim.Length > 0 Then
                    If _filterdata.Trim.Length > 0 Then
                        ' Each text filter is a contains match. DataTable LIKE treats the %
                        ' wildcards as in SQL.
                        _filterdata = _filterdata + " AND PTC_PTNAME LIKE '%" + txtPtName.Value.Trim + "%' "
                    Else
                        _filterdata = _filterdata + " PTC_PTNAME LIKE '%" + txtPtName.Value.Trim + "%' "
                    End If
                End If

                If txtPackage.Value.Trim.Length > 0 Then
                    If _filterdata.Trim.Length > 0 Then
                        _filterdata = _filterdata + " AND PACKAGE LIKE '%" + txtPackage.Value.Trim + "%' "
                    Else
                        _filterdata = _filterdata + " PACKAGE LIKE '%" + txtPackage.Value.Trim + "%' "
                    End If
                End If

                If txtSurgery.Value.Trim.Length > 0 Then
                    If _filterdata.Trim.Length > 0 Then
                        _filterdata = _filterdata + " AND SRC_DESC LIKE '%" + txtSurgery.Value.Trim + "%' "
                    Else
                        _filterdata = _filterdata + " SRC_DESC LIKE '%" + txtSurgery.Value.Trim + "%' "
                    End If
                End If

                Dim dtFilteredRowsClnUP As New DataTable

                ' CopyToDataTable throws on an empty row set, so the filter is counted first. With
                ' no match, dtFilteredRowsClnUP stays the empty table created above and the
                ' no-data branch below is taken.
                If dtPendingReq.Select(_filterdata).Count > 0 Then
                    dtFilteredRowsClnUP = dtPendingReq.Select(_filterdata).CopyToDataTable
                End If


                If Not dtFilteredRowsClnUP Is Nothing Then
                    If dtFilteredRowsClnUP.Rows.Count > 0 Then
                        rptPendingSurgeryRequisition.DataSource = dtFilteredRowsClnUP
                        rptPendingSurgeryRequisition.DataBind()

                        If dtPendingReq.Select(_filterdata).CopyToDataTable.Rows.Count <= 0 Then
                            DivNoData.Visible = True
                        Else
                            DivNoData.Visible = False
                            ' The server flag and the client script both hide the no-data panel.
                            ' SetDatatable is only queued when rows were bound.
                            _genFn.RunScript(Me, "$('#DivNoData').hide();SetDatatable();", True)
                        End If
                    Else
                        rptPendingSurgeryRequisition.DataSource = Nothing
                        rptPendingSurgeryRequisition.DataBind()
                        _genFn.RunScript(Me, "$('#DivNoData').show();", True)
                        DivNoData.Visible = True
                    End If
                Else
                    rptPendingSurgeryRequisition.DataSource = Nothing
                    rptPendingSurgeryRequisition.DataBind()
                    _genFn.RunScript(Me, "$('#DivNoData').show();", True)
                    DivNoData.Visible = True
                End If


            Else
                rptPendingSurgeryRequisition.DataSource = Nothing
                rptPendingSurgeryRequisition.DataBind()
                _genFn.RunScript(Me, "$('#DivNoData').show();", True)
                DivNoData.Visible = True
            End If

        Catch ex As Exception
            ' The method name and request URL go into the log. The user only sees a generic client
            ' message.
            _genFn.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something went wrong');", True)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a database null into the text NO; any other value is returned as its string form.
    ''' </summary>
    Protected Function CheckIPOP(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return "NO"
        Else
            Return obj.ToString()
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the grid from a fresh query and fills two sets of counters. The div* counters cover
    ''' every fetched row, so they ignore the filters. The Spn* counters apply the current filter,
    ''' including the category selector. Because handlers call it after FillRepeater, its DataBind
    ''' decides what the repeater shows.
    ''' </summary>
    Private Sub LoadCount()

        Dim dtPendingReq As DataTable
        Dim _thBLL As New TheaterBLL
        Try

            Dim fdate, tdate As New DateTime
            Dim strfd, strtd, strCriteria As String
            ' The same date checks as FillRepeater are repeated, because BTNprocessSearch calls
            ' this method alone.
            If Not _genFn.ConvertToDate(txtFdate.Value.Trim, fdate, "dd/MM/yyyy") Then
                _genFn.RunScript(Me, "ShowError('Warning','Invalid from date');", True)
                txtFdate.Focus()
                Return
            End If

            If Not _genFn.ConvertToDate(txtTdate.Value.Trim, tdate, "dd/MM/yyyy") Then
                _genFn.RunScript(Me, "ShowError('Warning','Invalid to date');", True)
                txtTdate.Focus()
                Return
            End If
            If tdate < fdate Then
                _genFn.RunScript(Me, "ShowError('Warning','Please select a valid date range');", True)
                txtTdate.Focus()
                Return
            End If
            strfd = fdate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            strtd = tdate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)

            ' Same Oracle criterion as FillRepeater, written in lower case, which Oracle treats
            ' the same.
            strCriteria = "and trunc(RQ_SURDATE) between to_date('" & strfd & "','dd/MM/yyyy') and to_date('" & strtd & "','dd/MM/yyyy') AND NVL (RQ_STATUS, 'N') IN ('A', 'R')"
            strCriteria = strCriteria & " AND nvl(PATSURREQMAST.PRC_PRIMARY,'Y')='Y' "

            dtPendingReq = _thBLL.GetSurgeryPendingRequesition(strCriteria.Trim())

            ' Unlike FillRepeater, the ID is matched with LIKE and is not converted here. On paths
            ' that run FillRepeater first, the box already holds the converted value. Quotes are
            ' doubled so they stay literal inside the DataTable expression.
            Dim _filterSTR As New StringBuilder

            If cmbWiseSelection.Value = "IP" Then
                If txtID.Value.Trim.Length > 0 Then
                    If _filterSTR.Length > 0 Then
                        _filterSTR.Append(" ip_no like '%" + txtID.Value.Trim.Replace("'", "''") + "%'")
                    Else
                        _filterSTR.Append(" ip_no like '%" + txtID.Value.Trim.Replace("'", "''") + "%' ")
                    End If
                End If
            ElseIf cmbWiseSelection.Value = "PW" Then
                If txtID.Value.Trim.Length > 0 Then
                    If _filterSTR.Length > 0 Then
                        _filterSTR.Append(" and PT_NO like '%" + txtID.Value.Trim.Replace("'", "''") + "%' ")
                    Else
                        _filterSTR.Append(" PT_NO like '%" + txtID.Value.Trim.Replace("'", "''") + "%' ")
                    End If

                End If
            End If
            If txtPtName.Value.Trim.Length > 0 Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and PTC_PTNAME like '%" + txtPtName.Value.Trim.Replace("'", "''") + "%' ")
                Else
                    _filterSTR.Append(" PTC_PTNAME like '%" + txtPtName.Value.Trim.Replace("'", "''") + "%' ")
                End If
            End If

            If txtPackage.Value.Trim.Length > 0 Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and Package like '%" + txtPackage.Value.Trim.Replace("'", "''") + "%' ")
                Else
                    _filterSTR.Append(" Package like '%" + txtPackage.Value.Trim.Replace("'", "''") + "%' ")
                End If
            End If
            If txtSurgery.Value.Trim.Length > 0 Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and SRC_DESC like '%" + txtSurgery.Value.Trim.Replace("'", "''") + "%' ")
                Else
                    _filterSTR.Append(" SRC_DESC like '%" + txtSurgery.Value.Trim.Replace("'", "''") + "%' ")
                End If
            End If

            ' Only the first checked category adds a clause. Each one also queues a script that
            ' marks the matching summary tile active. Example: PW with ID 123 and radIp checked
            ' gives " PT_NO like '%123%'  and IP_NO IS NOT NULL".
            If radHp.Checked = True Then

                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and SRC_PRIORITY='H'")

                Else
                    _filterSTR.Append(" SRC_PRIORITY='H'")

                End If

                _genFn.RunScript(Me, "$('.HPSub').addClass('SummaryActive');", True)

            ElseIf radOp.Checked = True Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and IP_NO IS NULL")

                Else
                    _filterSTR.Append(" IP_NO IS NULL")

                End If

                _genFn.RunScript(Me, "$('.OPSUB').addClass('SummaryActive');", True)

            ElseIf radIp.Checked = True Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and IP_NO IS NOT NULL")

                Else
                    _filterSTR.Append("IP_NO IS NOT NULL")

                End If

                _genFn.RunScript(Me, "$('.IPSUB').addClass('SummaryActive');", True)

            ElseIf radVip.Checked = True Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and PTC_TYPE='VI'")

                Else
                    _filterSTR.Append(" PTC_TYPE='VI'")

                End If

                _genFn.RunScript(Me, "$('.vipSub').addClass('SummaryActive');", True)

            ElseIf radVvip.Checked = True Then
                If _filterSTR.Length > 0 Then
                    _filterSTR.Append(" and PTC_TYPE='VV'")

                Else
                    _filterSTR.Append(" PTC_TYPE='VV'")

                End If

                _genFn.RunScript(Me, "$('.vvipsub').addClass('SummaryActive');", True)
            End If

            ' Totals over the whole fetched set. Integer counts are converted to text on
            ' assignment.
            divVvipReq.InnerText = dtPendingReq.Select("PTC_TYPE='VV'").Count
            divVipreq.InnerText = dtPendingReq.Select("PTC_TYPE='VI'").Count
            div1.InnerText = dtPendingReq.Select("IP_NO IS NOT NULL").Count
            div2.InnerText = dtPendingReq.Select("IP_NO IS NULL").Count
            divHpReq.InnerText = dtPendingReq.Select("SRC_PRIORITY='H'").Count
            divtotReq.InnerText = dtPendingReq.Rows.Count

            If dtPendingReq.Rows.Count > 0 Then
                ' Binds the DataRow array from Select, not a table, so repeater items bind to
                ' individual DataRow objects. An empty filter binds every row.
                rptPendingSurgeryRequisition.DataSource = dtPendingReq.Select(_filterSTR.ToString)
                rptPendingSurgeryRequisition.DataBind()

                ' The three assessment tiles are shown only when the BLL reports Y. The setting is
                ' read only when there are rows.
                If _thBLL.GetAssessmentEnabled() = "Y" Then
                    DivAssPending.Visible = True
                    DivAssComp.Visible = True
                    DivAssDelt.Visible = True
                Else
                    DivAssPending.Visible = False
                    DivAssComp.Visible = False
                    DivAssDelt.Visible = False
                End If


                ' When a filter exists, each counter adds its category with "and" to the same
                ' expression, so the numbers combine with the active selection. Example: with
                ' radHp checked, SpnIp counts H-priority rows that have an IP number. Without a
                ' filter, prefixing "and" would produce an invalid expression, so the plain
                ' category expressions are used instead.
                If _filterSTR.ToString.Trim.Length > 0 Then

                    SpnHp.InnerText = dtPendingReq.Select(_filterSTR.ToString + " and SRC_PRIORITY='H'").Count
                    SpnIp.InnerText = dtPendingReq.Select(_filterSTR.ToString + " and IP_NO IS NOT NULL").Count
                    SpnOp.InnerText = dtPendingReq.Select(_filterSTR.ToString + " and IP_NO IS NULL ").Count
                    SpnVip.InnerText = dtPendingReq.Select(_filterSTR.ToString + " and PTC_TYPE='VI'").Count
                    SpnVVip.InnerText = dtPendingReq.Select(_filterSTR.ToString + "  and PTC_TYPE='VV' ").Count
                    SpnPending.InnerText = dtPendingReq.Select(_filterSTR.ToString + " and SRC_ASSESSTATUS='P'").Count
                    SpnCompleted.InnerText = dtPendingReq.Select(_filterSTR.ToString + "  and SRC_ASSESSTATUS='C' ").Count
                    SpnDeleted.InnerText = dtPendingReq.Select(_filterSTR.ToString + "  and SRC_ASSESSTATUS='X' ").Count
                Else
                    SpnVVip.InnerText = dtPendingReq.Select("PTC_TYPE='VV'").Count
                    SpnVip.InnerText = dtPendingReq.Select("PTC_TYPE='VI'").Count
                    SpnHp.InnerText = dtPendingReq.Select("SRC_PRIORITY='H'").Count
                    SpnIp.InnerText = dtPendingReq.Select("IP_NO IS NOT NULL").Count
                    SpnOp.InnerText = dtPendingReq.Select("IP_NO IS NULL").Count
                    SpnPending.InnerText = dtPendingReq.Select("SRC_ASSESSTATUS='P'").Count
                    SpnCompleted.InnerText = dtPendingReq.Select("SRC_ASSESSTATUS='C' ").Count
                    SpnDeleted.InnerText = dtPendingReq.Select("SRC_ASSESSTATUS='X' ").Count
                End If

                DivNoData.Visible = False
                DivRepeater.Visible = True
            Else
                ' With no rows every filtered counter reads 0. The div* totals above are already 0
                ' from the empty table.
                SpnVVip.InnerText = 0
                SpnVip.InnerText = 0
                SpnHp.InnerText = 0
                SpnIp.InnerText = 0
                SpnOp.InnerText = 0
                SpnPending.InnerText = 0
                SpnCompleted.InnerText = 0
                SpnDeleted.InnerText = 0

                DivNoData.Visible = True
                DivRepeater.Visible = False
            End If

        Catch ex As Exception
            _genFn.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something Wrong Happens ');", True)
        Finally
            ' Finally runs even after the early Returns on invalid dates, so the status text is
            ' always updated.
            _genFn.RunScript(Me, "$('#divLoadStatus').html('Refresh Complete.');", True)
        End Try
    End Sub


    ''' <summary>
    ''' Refreshes through LoadCount only. The queued script fires change on the selector so client
    ''' code reacts to its current value, then reapplies table setup and colours.
    ''' </summary>
    Protected Sub BTNprocessSearch_ServerClick(sender As Object, e As EventArgs) Handles BTNprocessSearch.ServerClick
        LoadCount()
        _genFn.RunScript(Me, "$('#ContentPlaceHolder1_cmbWiseSelection').trigger('change')", False)
        _genFn.RunScript(Me, "SetDatatable();SetColor();", True)
    End Sub

    ''' <summary>
    ''' Cuts values longer than Len to their first Len characters plus "..", so Len 10 and a
    ''' 15-character value give 12 characters. The length test uses the trimmed text, and the
    ''' untrimmed string is never shorter, so Substring stays in range. A database null becomes
    ''' empty text.
    ''' </summary>
    Protected Function TrimString(ByVal obj As Object, ByVal Len As Integer) As String
        If IsDBNull(obj) Then
            Return ""
        Else
            If obj.ToString.Trim.Length > Len Then
                Return obj.ToString.Substring(0, Len) + ".."
            Else
                Return obj.ToString
            End If
        End If
    End Function
    ''' <summary>
    ''' Encodes a value for use inside the single-quoted JavaScript arguments of the double-quoted
    ''' onclick attributes. Nothing and DBNull become an empty string.
    ''' </summary>
    Private Shared Function ScriptArg(ByVal value As Object) As String
        ' The JavaScript escape runs first, then the HTML attribute escape, because the browser
        ' decodes the attribute before the script inside it is parsed.
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(Convert.ToString(value)))
    End Function

    ''' <summary>
    ''' Walks the regex matches in order and HTML-encodes the text between them. Each match is
    ''' replaced by the encoded filter text in a red span, not by the matched characters. Example:
    ''' text Requested, pattern que and filter QUE give "Re", a red "QUE", then "sted".
    ''' </summary>
    Private Shared Function HighlightFilter(ByVal text As String, ByVal pattern As String, ByVal filter As String) As String
        Dim result As New StringBuilder
        Dim position As Integer = 0
        ' The match ignores case. Callers escape only dots, so other pattern characters in the
        ' filter act as regex syntax, and an invalid pattern throws into the caller's Catch.
        For Each m As Match In Regex.Matches(text, pattern, RegexOptions.IgnoreCase)
            result.Append(HttpUtility.HtmlEncode(text.Substring(position, m.Index - position)))
            result.Append("<span style='color:red'>" & HttpUtility.HtmlEncode(filter) & "</span>")
            position = m.Index + m.Length
        Next
        result.Append(HttpUtility.HtmlEncode(text.Substring(position)))
        Return result.ToString()
    End Function

    <System.Web.Services.WebMethod()>
    Public Shared Function LoadAjax(ByVal paramData As Dictionary(Of String, String)) As String

        Dim _dtList As DataTable
        Dim str As New StringBuilder


        Try

            ' Len of a missing session value is 0, so callers without UserCode get a message list
            ' instead of data.
            If Len(HttpContext.Current.Session("UserCode")) <= 0 Then
                str.AppendLine("<Ul>")
                str.AppendLine("<li><a><span style='color:red'>Session Expired</span></a><li>")
                str.AppendLine("</Ul>")
                Return str.ToString
            End If

            Select Case paramData("Type")
                Case "Status"
                    str.AppendLine("<Ul>")
                    ' Status choices are fixed: the display word is passed with its code letter,
                    ' R, A or C, plus the two control IDs the client function needs.
                    str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertStatus('Requested','R','" & ScriptArg(paramData("CtrlId")) & "','" & ScriptArg(paramData("HidCtrlId")) & "');"">" & HighlightFilter("Requested", paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                    str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertStatus('Acknowledged','A','" & ScriptArg(paramData("CtrlId")) & "','" & ScriptArg(paramData("HidCtrlId")) & "');"">" & HighlightFilter("Acknowledged", paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                    str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertStatus('Cancelled','C','" & ScriptArg(paramData("CtrlId")) & "','" & ScriptArg(paramData("HidCtrlId")) & "');"">" & HighlightFilter("Cancelled", paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                    str.AppendLine("</Ul>")
                Case "Radiologist"
                    Dim _objRadio As New RadiologyBLL
                    ' The doctor lookup is scoped by the HoCode session value and the typed
                    ' filter. An empty result gives a single No Data Found entry.
                    _dtList = _objRadio.GetRadiologyDoctors(HttpContext.Current.Session("HoCode"), paramData("sFilter"), "R"c)
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("<Ul>")
                        For Each _Row As DataRow In _dtList.Rows
                            str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertRadiolgist('" & ScriptArg(_Row("DOC_NAME")) & "','" & ScriptArg(_Row("do_Code")) & "');"">" & HighlightFilter(_Row("DOC_NAME").ToString(), paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                        Next
                        str.AppendLine("</Ul>")
                    Else
                        str.AppendLine("<Ul>")
                        str.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                        str.AppendLine("</Ul>")
                    End If

                Case "Machine"
                    Dim _objMachine As New CssdBLL

                    ' For Machine, ContrastAgent and FilimDetails, an empty result gives an empty
                    ' string with no list or message, because the <Ul> tags are only written when
                    ' rows exist.
                    _dtList = _objMachine.GetMachines("R", paramData("sFilter"))
                    If _dtList.Rows.Count > 0 Then

                        str.AppendLine("<Ul>")
                    End If
                    For Each _Row As DataRow In _dtList.Rows

                        str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertMachine('" & ScriptArg(_Row("EQ_NAME")) & "','" & ScriptArg(_Row("EQ_CODE")) & "');"">" & HighlightFilter(_Row("EQ_NAME").ToString(), paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")

                    Next
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("</Ul>")
                    End If
                Case "ContrastAgent"
                    Dim _objContrast As New RadiologyBLL

                    _dtList = _objContrast.GetContrastsMaster(HttpContext.Current.Session("HoCode"), paramData("sFilter"))
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("<Ul>")
                    End If
                    For Each _Row As DataRow In _dtList.Rows
                        str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertContrastAgent('" & ScriptArg(_Row("pdc_desc")) & "','" & ScriptArg(_Row("pd_Code")) & "');"">" & HighlightFilter(_Row("pdc_desc").ToString(), paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                    Next
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("</Ul>")
                    End If
                Case "FilimDetails"
                    Dim _obj As New RadiologyBLL

                    _dtList = _obj.GetFilmDetailsMaster(paramData("sFilter"))
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("<Ul>")
                    End If
                    For Each _Row As DataRow In _dtList.Rows
                        str.AppendLine("<li><a href='javascript:void(0)' onclick=""javascript:InsertFilimDetails('" & ScriptArg(_Row("flc_desc")) & "','" & ScriptArg(_Row("fl_Code")) & "');"">" & HighlightFilter(_Row("flc_desc").ToString(), paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                    Next
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("</Ul>")
                    End If
                Case "AnaesTypes"
                    ' The filter is upper-cased before the lookup and the highlight, so the
                    ' highlighted text appears in capitals.
                    paramData("sFilter") = paramData("sFilter").ToUpper()
                    Dim _obj As New IPSurgeryRequestBLL
                    _dtList = _obj.GetAnaesType(paramData("sFilter"))
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("<ul>")

                    End If
                    For Each _Row As DataRow In _dtList.Rows
                        str.AppendLine("<li><li><a href=""javascript:void(0)"" onclick=""javascript:InsertAnaesthesiaType('" & ScriptArg(_Row("ANC_DESC")) & "','" & ScriptArg(_Row("AN_CODE")) & "');"">" & HighlightFilter(_Row("ANC_DESC").ToString(), paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")

                    Next
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("</ul>")
                    End If

                Case "Medicines"
                    paramData("sFilter") = paramData("sFilter").ToUpper()
                    Dim _obj As New RadiologyBLL
                    ' Medicines are looked up for the doctor and patient sent by the client as
                    ' well as the filter and HoCode. The result list passes ITEMCODE before
                    ' ITEMNAME, the reverse of the other cases.
                    _dtList = _obj.GetMedicinesForPatients(HttpContext.Current.Session("HoCode"), paramData("DocCode"), paramData("Ptno"), paramData("sFilter"))
                    If _dtList.Rows.Count > 0 Then
                        str.AppendLine("<ul>")
                        For Each _Row As DataRow In _dtList.Rows
                            str.AppendLine("<li><li><a href=""javascript:void(0)"" onclick=""javascript:InsertMedicines('" & ScriptArg(_Row("ITEMCODE")) & "','" & ScriptArg(_Row("ITEMNAME")) & "');"">" & HighlightFilter(_Row("ITEMNAME").ToString(), paramData("sFilter").Replace(".", "\."), paramData("sFilter")) & "</a></li>")
                        Next
                        str.AppendLine("</ul>")
                    Else
                        str.AppendLine("<ul>")
                        str.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                        str.AppendLine("</ul>")

                    End If
            End Select
            Return str.ToString()
        Catch ex As Exception
            ' A shared method has no page instance, so a new GenFunction is created only to log
            ' the failure.
            Dim _genFun As New GenFunction
            _genFun.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return "Error Happens"
        End Try

    End Function
    ''' <summary>
    ''' Compares each rendered row's current hidden status with its original one and collects only
    ''' the changed rows, so an unchanged grid sends nothing. The items are the ones rebuilt from
    ''' view state, which are the rows LoadCount last bound.
    ''' </summary>
    Protected Sub btnSave_ServerClick(sender As Object, e As EventArgs) Handles btnSave.ServerClick
        Try


            Dim lstUpdationList As New List(Of PendingSurreqDTO)
            Dim _thBLL As New TheaterBLL


            For Each _ritm As RepeaterItem In rptPendingSurgeryRequisition.Items

                Dim _entUpdation As New PendingSurreqDTO

                Dim _status As String = CType(_ritm.FindControl("hidStatus"), HtmlInputHidden).Value.Trim()
                Dim _originalStatus As String = CType(_ritm.FindControl("hidOldStatus"), HtmlInputHidden).Value.Trim()
                If _status <> _originalStatus Then
                    _entUpdation.SrSlno = CType(_ritm.FindControl("hidsr_slno"), HtmlInputHidden).Value.Trim()
                    ' Only the first character of the status text is stored.
                    _entUpdation.Status = CChar(_status)
                    _entUpdation.Remarks = CType(_ritm.FindControl("hidRemark"), HtmlInputHidden).Value.Trim()
                    lstUpdationList.Add(_entUpdation)
                End If

            Next

            Dim _saved As Boolean = False

            If lstUpdationList.Count > 0 Then
                ' The whole list goes to the BLL in one call. The grid is reloaded only on
                ' success, so after a failure the edited values stay on screen.
                _saved = _thBLL.SavePendingSurgeryRequestStatus(lstUpdationList)

                If _saved Then
                    _genFn.RunScript(Me, "ShowError('Info','Data saved successfully');", True)
                    FillRepeater()
                    LoadCount()
                Else
                    _genFn.RunScript(Me, "ShowError('Error','Failed to save data');", True)
                End If

            Else
                ' With nothing changed the grid is still reloaded, which discards any edits that
                ' did not count as a status change.
                _genFn.RunScript(Me, "ShowError('Warning','No items found for save')", True)
                FillRepeater()
                LoadCount()
            End If

        Catch ex As Exception
            _genFn.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something went wrong');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons refresh in the same order as Page_Load: FillRepeater validates and rewrites the
    ''' inputs, then LoadCount rebinds and counts.
    ''' </summary>
    Protected Sub btnshow_ServerClick(sender As Object, e As EventArgs) Handles btnshow.ServerClick
        FillRepeater()
        LoadCount()
    End Sub

    Protected Sub btnSearchDate_ServerClick(sender As Object, e As EventArgs) Handles btnSearchDate.ServerClick
        FillRepeater()
        LoadCount()
    End Sub

    ''' <summary>
    ''' Runs for every data row on each DataBind, and a refresh binds twice. Each run makes one
    ''' CheckInfectionStatus call for the row's patient number, so the number of calls grows with
    ''' the number of rows.
    ''' </summary>
    Protected Sub rptPendingSurgeryRequisition_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles rptPendingSurgeryRequisition.ItemDataBound
        If (e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem) Then

            ' Assessment icons are hidden only for an explicit N. Any other value leaves them
            ' visible.
            If CType(e.Item.FindControl("hdnAssessment"), HtmlInputHidden).Value = "N" Then
                e.Item.FindControl("divAssessmentIcons").Visible = False
            End If

            Dim _objref As New ReferenceBLL

            Dim _strCon As String = _objref.CheckInfectionStatus(CType(e.Item.FindControl("hidPatientNo"), HtmlInputHidden).Value)
            ' CN shows only the contagious image and VL only the vulnerable one. Any other result
            ' hides both.
            If _strCon = "CN" Then
                CType(e.Item.FindControl("imgContagious"), HtmlImage).Visible = True
                CType(e.Item.FindControl("imgVulnerable"), HtmlImage).Visible = False
            ElseIf _strCon = "VL" Then
                CType(e.Item.FindControl("imgContagious"), HtmlImage).Visible = False
                CType(e.Item.FindControl("imgVulnerable"), HtmlImage).Visible = True
            Else
                CType(e.Item.FindControl("imgContagious"), HtmlImage).Visible = False
                CType(e.Item.FindControl("imgVulnerable"), HtmlImage).Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Expands a typed IP number to the form prefix plus six digits. The prefix is the HoCode
    ''' session value followed by GetDateString's "yy" text for today. A 10-character input is only
    ''' trimmed. Otherwise every occurrence of the prefix is removed, or failing that every
    ''' occurrence of HoCode alone, then the rest is zero-padded to 6 and prefixed. Example: 45
    ''' becomes the prefix plus 000045. PadLeft never shortens, so a longer remainder keeps its
    ''' length.
    ''' </summary>
    Private Function IPNoConvert(ByVal _IPNo As String) As String

        Try
            Dim _HoCode As String = Session("HoCode") & _genFn.GetDateString(Date.Now, "yy")

            If _IPNo.Trim.Length > 0 Then
                If _IPNo.Trim.Length = 10 Then
                    _IPNo = _IPNo.Trim
                Else
                    If _IPNo.IndexOf(_HoCode) > -1 Then
                        'Entered IP number contains the centre code and year: remove them
                        _IPNo = _IPNo.Replace(_HoCode, "")
                    Else
                        If _IPNo.IndexOf(Session("HoCode")) > -1 Then
                            'Entered IP number contains the centre code without year: remove it
                            _IPNo = _IPNo.Replace(Session("HoCode"), "")
                        End If


                    End If
                    _IPNo = _IPNo.PadLeft(6, "0"c)
                    _IPNo = _HoCode & _IPNo

                End If
            Else
                ' Empty input becomes the prefix plus six zeros. FillRepeater only calls this with
                ' a non-empty ID.
                _IPNo = _HoCode & "000000"
            End If
            Return _IPNo
        Catch ex As Exception
            ' On any failure the input is returned as it stood at that point, so a partly stripped
            ' value can come back.
            Return _IPNo
        End Try
    End Function

End Class
