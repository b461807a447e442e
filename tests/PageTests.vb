Imports System.Globalization

''' <summary>
''' The page's jobs through HTTP, against the site that scripts/serve.sh serves, signed in through
''' the sign-in stand-in with hospital code MH.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' Both values are read once for the class, so the constructor's rows and the assertions use
    ''' the same day and two-digit year.
    ''' </summary>
    Private Shared ReadOnly Today As DateTime = DateTime.Today
    Private Shared ReadOnly Year As String = DateTime.Now.ToString("yy", CultureInfo.InvariantCulture)

    Public Sub New()
        TestDb.Reset()
        ' Request 1 is today: VV type, priority H, an IP number, assessment P and a contagious
        ' infection. Request 2 shares its number but is not primary. Request 3 is in three days
        ' with VI type, no IP number, assessment C and a VL infection. Request 4 is at 23:00 on
        ' day seven.
        TestDb.AddRequest("1", "100", Today.AddHours(10), "R", "PT_NO", "MH00000001", "PTC_PTNAME", "ANNA", "IP_NO", "MH" & Year & "000001",
                          "PTC_TYPE", "VV", "SRC_PRIORITY", "H", "PACKAGE", "KNEE PKG", "SRC_DESC", "KNEE REPLACEMENT", "SRC_ASSESSTATUS", "P")
        TestDb.AddRequest("2", "100", Today.AddHours(10), "R", "PRC_PRIMARY", "N", "SRC_DESC", "KNEE DRESSING")
        TestDb.AddRequest("3", "101", Today.AddDays(3), "A", "PT_NO", "MH00000045", "PTC_PTNAME", "BOB", "PTC_TYPE", "VI",
                          "PACKAGE", "HERNIA PKG", "SRC_DESC", "HERNIA REPAIR", "SRC_ASSESSTATUS", "C")
        TestDb.AddRequest("4", "102", Today.AddDays(7).AddHours(23), "R", "PT_NO", "MH00000002", "PTC_PTNAME", "CARL O'NEIL",
                          "IP_NO", "MH" & Year & "000045", "SRC_DESC", "APPENDECTOMY")
        TestDb.AddRequest("5", "103", Today.AddDays(8), "R")
        TestDb.AddRequest("6", "104", Today.AddDays(-1), "A")
        TestDb.AddRequest("7", "105", Today.AddDays(2), "C")
        TestDb.Execute("INSERT INTO PATINFECTION VALUES ('MH00000001', 'CN'), ('MH00000045', 'VL')")
        TestDb.Execute("INSERT INTO APPSETTINGS VALUES ('ASSESSMENT_ENABLED', 'Y')")
    End Sub

    ''' <summary>
    ''' Writes a date the way the page's date boxes hold it.
    ''' </summary>
    Private Shared Function DateText(ByVal value As DateTime) As String
        Return value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub OpeningThePageListsTheNextSevenDaysWithTheirCounts()
        Dim site As WebSite = WebSite.SignedIn()
        site.Open(WebSite.PagePath)

        ' The default range runs from today to day seven, giving requests 1, 3 and 4. Request 5 is
        ' on day eight, 6 was yesterday, 7 has status C, and 2 is not primary.
        Assert.Equal({"1", "3", "4"}, site.Rows())
        Assert.Equal({DateText(Today), DateText(Today.AddDays(7))}, {site.Field("txtFdate"), site.Field("txtTdate")})
        Assert.Equal({"1", "1", "2", "1", "1", "3"}, {"divVvipReq", "divVipreq", "div1", "div2", "divHpReq", "divtotReq"}.Select(AddressOf site.Text))
        ' OP counts only request 3, the one with no IP number. IP counts 1 and 4. Pending and
        ' Completed count request 1 (P) and request 3 (C). Request 4 has no assessment status and
        ' falls in neither.
        Assert.Equal({"1", "1", "1", "1", "2", "1", "1", "0"},
                     {"SpnVip", "SpnVVip", "SpnHp", "SpnOp", "SpnIp", "SpnPending", "SpnCompleted", "SpnDeleted"}.Select(AddressOf site.Text))
        ' Patient MH00000001 has CN and shows the contagious flag. MH00000045 has VL and shows the
        ' vulnerable flag. Request 4's patient has no infection row.
        Assert.Contains("Contagious InfectionFlag", site.Row("1"))
        Assert.DoesNotContain("Vulnerable InfectionFlag", site.Row("1"))
        Assert.Contains("Vulnerable InfectionFlag", site.Row("3"))
        Assert.DoesNotContain("Contagious", site.Row("3"))
        Assert.DoesNotContain("InfectionFlag", site.Row("4"))
        ' The apostrophe in the name is HTML-encoded inside the title attribute.
        Assert.Contains("title='CARL O&#39;NEIL'", site.Row("4"))
        ' Request 1 has a second surgery under the same request number.
        Assert.Contains("DivMultipleSur", site.Row("1"))
        Assert.Contains("display:block; color:red", site.Row("1"))
        Assert.NotNull(site.Text("DivAssPending"))

        ' With the setting turned off, the next load leaves out DivAssPending, so Text gives
        ' Nothing.
        TestDb.Execute("UPDATE APPSETTINGS SET SETTING_VALUE = 'N'")
        site.Open(WebSite.PagePath)
        Assert.Null(site.Text("DivAssPending"))
    End Sub

    <Fact>
    Public Sub RequestWithoutUserGoesToSignIn()
        ' A new WebSite has no signed-in user.
        Dim site As New WebSite
        site.Open(WebSite.PagePath)
        Assert.Equal("/SignIn.aspx", site.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub ShowListsAnotherRangeAndCompletesShortIds()
        Dim site As WebSite = WebSite.SignedIn()
        site.Open(WebSite.PagePath)
        ' Yesterday to today brings in request 6, which the default range left out.
        site.PostBack("btnSearchDate", "txtFdate", DateText(Today.AddDays(-1)), "txtTdate", DateText(Today))
        Assert.Equal({"1", "6"}, site.Rows())

        site.Open(WebSite.PagePath)
        ' "45" is completed as a patient number: "MH" followed by the number padded to eight
        ' digits, MH00000045.
        site.PostBack("btnSearchDate", "cmbWiseSelection", "PW", "txtID", "45")
        Assert.Equal({"3"}, site.Rows())
        Assert.Equal("MH00000045", site.Field("txtID"))

        ' As an IP number, "45" becomes "MH", the two-digit year and six digits, so MH + yy +
        ' 000045.
        site.PostBack("btnSearchDate", "cmbWiseSelection", "IP", "txtID", "45")
        Assert.Equal({"4"}, site.Rows())
        Assert.Equal("MH" & Year & "000045", site.Field("txtID"))
    End Sub

    <Theory>
    <InlineData("31/02/2026", "", "Invalid from date")>
    <InlineData("", "2026-12-20", "Invalid to date")>
    <InlineData("", "-1", "Please select a valid date range")>
    Public Sub ShowWarnsOfInvalidDates(ByVal fromDate As String, ByVal toDate As String, ByVal warning As String)
        Dim site As WebSite = WebSite.SignedIn()
        site.Open(WebSite.PagePath)
        ' A blank from date means today. "-1" sets the to date to yesterday, before the from date,
        ' and so causes the range warning.
        If fromDate = "" Then fromDate = DateText(Today)
        If toDate = "-1" Then toDate = DateText(Today.AddDays(-1))
        site.PostBack("btnSearchDate", "txtFdate", fromDate, "txtTdate", toDate)
        Assert.Contains("ShowError('Warning','" & warning & "');", site.Html)
    End Sub

    <Theory>
    <InlineData("PW", "txtID", "0045", "3")>
    <InlineData("IP", "txtID", "000001", "1")>
    <InlineData("PW", "txtPtName", "AR", "4")>
    <InlineData("PW", "txtPtName", "O'NEIL", "4")>
    <InlineData("PW", "txtPackage", "PKG", "1,3")>
    <InlineData("PW", "txtSurgery", "HERNIA", "3")>
    Public Sub SearchNarrowsByEachBox(ByVal selection As String, ByVal box As String, ByVal value As String, ByVal rows As String)
        Dim site As WebSite = WebSite.SignedIn()
        site.Open(WebSite.PagePath)
        ' Text in any one box narrows the list. "AR" matches CARL, and "PKG" matches both
        ' packages.
        site.PostBack("BTNprocessSearch", "cmbWiseSelection", selection, box, value)
        Assert.Equal(rows.Split(","c), site.Rows())
        ' The total tile still counts all three requests in the range, not the narrowed list.
        Assert.Equal("3", site.Text("divtotReq"))
    End Sub

    <Theory>
    <InlineData("radHp", "1", "SpnHp", "HPSub")>
    <InlineData("radOp", "3", "SpnOp", "OPSUB")>
    <InlineData("radIp", "1,4", "SpnIp", "IPSUB")>
    <InlineData("radVip", "3", "SpnVip", "vipSub")>
    <InlineData("radVvip", "1", "SpnVVip", "vvipsub")>
    Public Sub TileNarrowsTheListAndItsLegend(ByVal radio As String, ByVal rows As String, ByVal legend As String, ByVal tile As String)
        Dim site As WebSite = WebSite.SignedIn()
        site.Open(WebSite.PagePath)
        ' A tile narrows the list to its own requests, and its legend shows how many rows remain.
        site.PostBack("BTNprocessSearch", "Summery", radio)
        Assert.Equal(rows.Split(","c), site.Rows())
        Assert.Equal(rows.Split(","c).Length.ToString(), site.Text(legend))
        Assert.Contains("$('." & tile & "').addClass('SummaryActive');", site.Html)
        Assert.Equal("3", site.Text("divtotReq"))
    End Sub

    <Fact>
    Public Sub SaveStoresChangedStatusWithItsRemark()
        Dim site As WebSite = WebSite.SignedIn()
        site.Open(WebSite.PagePath)
        ' RowField looks up the names of request 101's hidden fields, so the post changes that
        ' request alone.
        site.PostBack("btnSave", site.RowField("101", "hidStatus"), "C", site.RowField("101", "hidRemark"), "patient declined")

        Assert.Contains("ShowError('Info','Data saved successfully');", site.Html)
        ' Request 3 now has status C and drops out of the list.
        Assert.Equal({"1", "4"}, site.Rows())
        Assert.Equal("C|patient declined", TestDb.Scalar("SELECT RQ_STATUS || '|' || RQ_REMARKS FROM PATSURREQMAST WHERE SR_SLNO = '101'"))
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM PATSURREQMAST WHERE RQ_REMARKS IS NOT NULL AND SR_SLNO <> '101'"))

        ' A save with no changed rows only warns and leaves the list as it was.
        site.PostBack("btnSave")
        Assert.Contains("ShowError('Warning','No items found for save')", site.Html)
        Assert.Equal({"1", "4"}, site.Rows())
    End Sub

    <Theory>
    <InlineData("Status", "InsertStatus('Acknowledged','A','txtStatus1','hidStatus1');", "ack")>
    <InlineData("Radiologist", "InsertRadiolgist('DR RAO','D1');", "RA")>
    <InlineData("Machine", "InsertMachine('C-ARM','E1');", "ARM")>
    <InlineData("ContrastAgent", "InsertContrastAgent('IODINE','C1');", "IOD")>
    <InlineData("FilimDetails", "InsertFilimDetails('FILM 10X12','F1');", "10X")>
    <InlineData("FilimDetails", "InsertFilimDetails('FILM 14\&quot;X17\&quot;','F2');", "14")>
    <InlineData("AnaesTypes", "InsertAnaesthesiaType('SPINAL','A2');", "spin")>
    <InlineData("Medicines", "InsertMedicines('I1','PARACETAMOL');", "para")>
    Public Sub LoadAjaxServesEachPickList(ByVal type As String, ByVal item As String, ByVal filter As String)
        TestDb.Execute("INSERT INTO DOCTORMAST VALUES ('D1', 'DR RAO', 'R', 'MH'), ('D2', 'DR RAMAN', 'R', 'KH')")
        TestDb.Execute("INSERT INTO CONTRASTMAST VALUES ('C1', 'IODINE', 'MH'), ('C2', 'IODINE 2', 'KH')")
        ' The doubled quotes put a literal " into the film name. The answer escapes it as \&quot;
        ' so it is safe inside the JavaScript string.
        TestDb.Execute("INSERT INTO FILMMAST VALUES ('F1', 'FILM 10X12'), ('F2', 'FILM 14""X17""')")
        TestDb.Execute("INSERT INTO ITEMMAST VALUES ('I1', 'PARACETAMOL', 'MH'), ('I2', 'PARACETAMOL 2', 'KH')")
        TestDb.Execute("INSERT INTO EQUIPMENTMAST VALUES ('E1', 'C-ARM', 'R'), ('E2', 'C-ARM 2', 'C')")
        TestDb.Execute("INSERT INTO ANAESTHESIAMAST VALUES ('A1', 'GENERAL'), ('A2', 'SPINAL')")

        ' The request asks for one pick list. CtrlId and HidCtrlId come back in the Status items,
        ' and DocCode and Ptno go with the medicine list.
        Dim answer As String = WebSite.SignedIn().LoadAjax("Type", type, "sFilter", filter, "CtrlId", "txtStatus1",
                                                          "HidCtrlId", "hidStatus1", "DocCode", "D1", "Ptno", "MH00000001")
        Assert.Contains(item, answer)
        ' The Status answer holds three clickable items. Every other list holds exactly one, since
        ' the KH rows and the other names drop out.
        Assert.Equal(If(type = "Status", 3, 1), Text.RegularExpressions.Regex.Matches(answer, "onclick=").Count)
        ' The matching part of each name is wrapped in a red span. The check ignores case because
        ' the filter may differ in case from the name.
        Assert.Contains(("<span style='color:red'>" & filter).ToUpper(), answer.ToUpper())
    End Sub

    <Fact>
    Public Sub LoadAjaxAnswersExpiredSessionAndMissingKey()
        ' Without a signed-in user the answer reports an expired session. A signed-in call that
        ' leaves out sFilter gets "Error Happens".
        Assert.Contains("Session Expired", New WebSite().LoadAjax("Type", "Status", "sFilter", ""))
        Assert.Equal("Error Happens", WebSite.SignedIn().LoadAjax("Type", "Radiologist"))
    End Sub
End Class
