Imports System.Data
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

''' <summary>
''' Each test calls the domain classes directly against the database that TestDb holds, with no web
''' page in between.
''' </summary>
Public Class DomainTests
    Public Sub New()
        ' xUnit builds a new instance for each test, so this reset runs before every test and no
        ' test sees rows left by another.
        TestDb.Reset()
    End Sub

    ' The criteria as the page's FillRepeater builds them for a from and a to date.
    Private Shared Function PageCriteria(ByVal fromDate As DateTime, ByVal toDate As DateTime) As String
        ' The invariant culture keeps the slash as written. With the current culture, the "/" in
        ' the format would become that culture's date separator and would no longer match the
        ' 'dd/MM/yyyy' mask in the SQL.
        Dim strfd As String = fromDate.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        Dim strtd As String = toDate.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        ' The text begins with AND, so it is meant to extend a condition the query already has.
        ' TRUNC drops the time of day, so a request at 23:30 on the to date still falls in range.
        ' NVL turns a missing status into 'N', which is outside ('A', 'R').
        Dim strCriteria As String = " AND TRUNC(RQ_SURDATE) BETWEEN TO_DATE('" & strfd & "','dd/MM/yyyy') AND TO_DATE('" & strtd & "','dd/MM/yyyy')          AND NVL (RQ_STATUS, 'N') IN ('A', 'R') "
        strCriteria = strCriteria & " AND nvl(PATSURREQMAST.PRC_PRIMARY,'Y')='Y' "
        Return strCriteria.Trim()
    End Function

    <Fact>
    Public Sub PendingRequestsFollowDateRangeStatusAndPrimary()
        ' The range is 9 to 10 December. Only requests 1 and 3 pass. Request 2 is not primary, 4
        ' and 7 fall outside the dates, 5 has status C, and 6 has no status.
        Dim day As New DateTime(2026, 12, 10)
        TestDb.AddRequest("1", "100", day.AddHours(23.5), "R", "PRC_PRIMARY", "Y", "IP_NO", "MH26000001", "PTC_PTNAME", "ANNA")
        TestDb.AddRequest("2", "100", day.AddHours(23.5), "R", "PRC_PRIMARY", "N")
        TestDb.AddRequest("3", "101", day.AddDays(-1), "A")
        TestDb.AddRequest("4", "102", day.AddDays(-2).AddHours(8), "A")
        TestDb.AddRequest("5", "103", day.AddHours(9), "C")
        TestDb.AddRequest("6", "104", day.AddHours(9), Nothing)
        TestDb.AddRequest("7", "105", day.AddDays(1), "R")

        Dim rows As DataTable = New TheaterBLL().GetSurgeryPendingRequesition(PageCriteria(day.AddDays(-1), day))

        ' Request 3, on the 9th, is expected ahead of request 1, on the 10th.
        Assert.Equal({"3", "1"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SR_SLNOUQ"))))
        Dim first As DataRow = rows.Rows(1)
        ' The count of 2 includes request 2: it is hidden from the list as non-primary but shares
        ' request number 100 with request 1.
        Assert.Equal(2L, CLng(first("surgerycnt")))
        ' The column name is spelled "Staus". Status R reads as Requested and A as Acknowledged.
        Assert.Equal("Requested", first("Staus"))
        Assert.Equal("Acknowledged", rows.Rows(0)("Staus"))
        ' Request 1 set none of these columns, yet each one is expected to read "N" rather than
        ' null.
        For Each column As String In {"SRC_PRIORITY", "PTC_TYPE", "SRC_ASSESSTATUS", "INS_STATUS", "SRC_RESCHEDULE"}
            Assert.Equal("N", first(column))
        Next
        ' IP_NO, unlike the columns above, stays null when unset, and only request 1 carries one.
        Assert.True(IsDBNull(rows.Rows(0)("IP_NO")))
        Assert.Equal(1, rows.Select("IP_NO IS NOT NULL").Count)
    End Sub

    <Fact>
    Public Sub SaveChangesEachListedRequestAndNoOther()
        Dim day As DateTime = DateTime.Today
        TestDb.AddRequest("1", "100", day, "R")
        TestDb.AddRequest("2", "100", day, "R", "PRC_PRIMARY", "N")
        TestDb.AddRequest("3", "101", day, "R")
        TestDb.AddRequest("4", "102", day, "A", "RQ_REMARKS", "kept")

        Dim saved As Boolean = New TheaterBLL().SavePendingSurgeryRequestStatus(New List(Of PendingSurreqDTO) From {
            New PendingSurreqDTO With {.SrSlno = "100", .Status = "A"c, .Remarks = "seen"},
            New PendingSurreqDTO With {.SrSlno = "101", .Status = "C"c, .Remarks = ""}})

        Assert.True(saved)
        ' Both rows under request number 100 change, the non-primary one too, so the update goes
        ' by request number rather than by row.
        Assert.Equal(2L, TestDb.Scalar("SELECT COUNT(*) FROM PATSURREQMAST WHERE SR_SLNO = '100' AND RQ_STATUS = 'A' AND RQ_REMARKS = 'seen'"))
        Assert.Equal("C", TestDb.Scalar("SELECT RQ_STATUS FROM PATSURREQMAST WHERE SR_SLNO = '101'"))
        ' Request 102 was not in the list, so its status and remark stay as they were. In the SQL,
        ' || joins the two values.
        Assert.Equal("A|kept", TestDb.Scalar("SELECT RQ_STATUS || '|' || RQ_REMARKS FROM PATSURREQMAST WHERE SR_SLNO = '102'"))
    End Sub

    <Fact>
    Public Sub FailedSaveReturnsFalseAndSavesNothing()
        TestDb.AddRequest("1", "100", DateTime.Today, "R")
        TestDb.AddRequest("2", "101", DateTime.Today, "R")

        Dim saved As Boolean = New TheaterBLL().SavePendingSurgeryRequestStatus(New List(Of PendingSurreqDTO) From {
            New PendingSurreqDTO With {.SrSlno = "100", .Status = "A"c, .Remarks = "fine"},
            New PendingSurreqDTO With {.SrSlno = "101", .Status = "A"c, .Remarks = New String("x"c, 501)}})

        Assert.False(saved)
        ' The first request's update was undone as well, so the whole list is saved together or
        ' not at all.
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM PATSURREQMAST WHERE RQ_STATUS <> 'R'"))
    End Sub

    <Fact>
    Public Sub LookupsNarrowByFilterAndHospitalOrType()
        ' Only D1 is in hospital MH, of type R and has RA in its name. D2 is in KH, D3 has type S,
        ' and D4 does not match RA.
        TestDb.Execute("INSERT INTO DOCTORMAST VALUES ('D1', 'DR RAO', 'R', 'MH'), ('D2', 'DR RAMAN', 'R', 'KH'), ('D3', 'DR RAJ', 'S', 'MH'), ('D4', 'DR ALI', 'R', 'MH')")
        TestDb.Execute("INSERT INTO CONTRASTMAST VALUES ('C1', 'IODINE', 'MH'), ('C2', 'IODINE 2', 'KH'), ('C3', 'BARIUM', 'MH')")
        TestDb.Execute("INSERT INTO FILMMAST VALUES ('F1', 'FILM 10X12'), ('F2', 'FILM 14X17'), ('F3', 'PAPER')")
        TestDb.Execute("INSERT INTO ITEMMAST VALUES ('I1', 'PARACETAMOL', 'MH'), ('I2', 'PARACETAMOL', 'KH'), ('I3', 'IBUPROFEN', 'MH')")
        TestDb.Execute("INSERT INTO EQUIPMENTMAST VALUES ('E1', 'C-ARM', 'R'), ('E2', 'C-ARM 2', 'C'), ('E3', 'MRI', 'R')")
        TestDb.Execute("INSERT INTO ANAESTHESIAMAST VALUES ('A1', 'GENERAL'), ('A2', 'SPINAL'), ('A3', 'REGIONAL')")

        ' Turns a result table into the array of one column's values, in row order.
        Dim codes = Function(table As DataTable, column As String) table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(column))).ToArray()
        Dim radiology As New RadiologyBLL
        Assert.Equal({"D1"}, codes(radiology.GetRadiologyDoctors("MH", "RA", "R"c), "do_Code"))
        Assert.Equal({"C1"}, codes(radiology.GetContrastsMaster("MH", "IOD"), "pd_Code"))
        ' The film list has no hospital, so both names containing FILM come back, and PAPER does
        ' not.
        Assert.Equal({"F1", "F2"}, codes(radiology.GetFilmDetailsMaster("FILM"), "fl_Code"))
        Assert.Equal({"I1"}, codes(radiology.GetMedicinesForPatients("MH", "D1", "MH00000001", "PARA"), "ITEMCODE"))
        Assert.Equal({"E1"}, codes(New CssdBLL().GetMachines("R", "ARM"), "EQ_CODE"))
        ' NA appears in SPINAL and REGIONAL but not in GENERAL. REGIONAL comes first although its
        ' code is higher, so the list follows the name.
        Assert.Equal({"A3", "A2"}, codes(New IPSurgeryRequestBLL().GetAnaesType("NA"), "AN_CODE"))
    End Sub

    <Fact>
    Public Sub AssessmentSettingAndInfectionStatusComeFromTheDatabase()
        ' With no ASSESSMENT_ENABLED row, the setting reads as "N".
        Assert.Equal("N", New TheaterBLL().GetAssessmentEnabled())
        TestDb.Execute("INSERT INTO APPSETTINGS VALUES ('ASSESSMENT_ENABLED', 'Y')")
        Assert.Equal("Y", New TheaterBLL().GetAssessmentEnabled())

        TestDb.Execute("INSERT INTO PATINFECTION VALUES ('MH00000001', 'CN')")
        Assert.Equal("CN", New ReferenceBLL().CheckInfectionStatus("MH00000001"))
        ' A patient with no infection row gives an empty string, not Nothing.
        Assert.Equal("", New ReferenceBLL().CheckInfectionStatus("MH00000002"))
    End Sub

    <Fact>
    Public Sub ConvertToDateTakesOnlyTheExactFormat()
        Dim value As DateTime
        Assert.True(New GenFunction().ConvertToDate("05/02/2026", value, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 2, 5), value)
        ' Each text is rejected: an impossible day, another layout, single-digit day and month,
        ' and empty input.
        For Each text As String In {"31/02/2026", "2026-02-05", "5/2/2026", ""}
            Assert.False(New GenFunction().ConvertToDate(text, value, "dd/MM/yyyy"))
        Next
    End Sub
End Class
