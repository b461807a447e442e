Imports System.Data
Imports Cylaza.Mediware.CAS.Core
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain
    Public Class TheaterBLL

        ''' <summary>
        ''' Returns the requested procedures of PATSURREQMAST that the criteria select. The criteria
        ''' begin with AND and are appended to the query as the caller wrote them.
        ''' </summary>
        Public Function GetSurgeryPendingRequesition(ByVal criteria As String) As DataTable
            Return Db.Fill("SELECT SR_SLNOUQ, SR_SLNO, NSC_ALIAS, PT_NO, PTC_PTNAME, IP_NO, RQ_DATE, RQ_SURDATE, SRC_DESC," &
                " (SELECT COUNT(*) FROM PATSURREQMAST P WHERE P.SR_SLNO = PATSURREQMAST.SR_SLNO) AS SURGERYCNT," &
                " DOC_NAME, PACKAGE, DOCNAME, NVL(SRC_PRIORITY, 'N') AS SRC_PRIORITY, NVL(PTC_TYPE, 'N') AS PTC_TYPE," &
                " NVL(SRC_ASSESSTATUS, 'N') AS SRC_ASSESSTATUS, NVL(INS_STATUS, 'N') AS INS_STATUS," &
                " NVL(SRC_RESCHEDULE, 'N') AS SRC_RESCHEDULE," &
                " CASE RQ_STATUS WHEN 'R' THEN 'Requested' WHEN 'A' THEN 'Acknowledged' WHEN 'C' THEN 'Cancelled' END AS STAUS, RQ_STATUS" &
                " FROM PATSURREQMAST WHERE 1 = 1 " & criteria & " ORDER BY RQ_SURDATE, SR_SLNOUQ")
        End Function

        ''' <summary>
        ''' "Y" when surgery assessment is enabled in APPSETTINGS, else "N".
        ''' </summary>
        Public Function GetAssessmentEnabled() As String
            Dim table As DataTable = Db.Fill("SELECT SETTING_VALUE FROM APPSETTINGS WHERE SETTING_NAME = @p0", "ASSESSMENT_ENABLED")
            If table.Rows.Count > 0 AndAlso Convert.ToString(table.Rows(0)(0)) = "Y" Then
                Return "Y"
            End If
            Return "N"
        End Function

        ''' <summary>
        ''' Saves the status and remarks of every listed request in one transaction. On a failure
        ''' nothing is saved, the error is logged and False is returned.
        ''' </summary>
        Public Function SavePendingSurgeryRequestStatus(ByVal requests As List(Of PendingSurreqDTO)) As Boolean
            Try
                Using connection As NpgsqlConnection = Db.Connect(), transaction As NpgsqlTransaction = connection.BeginTransaction()
                    For Each request As PendingSurreqDTO In requests
                        Db.NewCommand("UPDATE PATSURREQMAST SET RQ_STATUS = @p0, RQ_REMARKS = @p1 WHERE SR_SLNO = @p2",
                                      connection, request.Status.ToString(), request.Remarks, request.SrSlno).ExecuteNonQuery()
                    Next
                    transaction.Commit()
                End Using
                Return True
            Catch ex As Exception
                Dim genFunction As New GenFunction
                genFunction.AddToLogFile("Method : SavePendingSurgeryRequestStatus , Exception: " & ex.Message, ex, "", "")
                Return False
            End Try
        End Function
    End Class
End Namespace
