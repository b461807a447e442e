Imports System.Data

Namespace Cylaza.Mediware.CAS.Domain
    Public Class ReferenceBLL

        ''' <summary>
        ''' The patient's infection status in PATINFECTION: "CN" contagious, "VL" vulnerable, or ""
        ''' when none is recorded.
        ''' </summary>
        Public Function CheckInfectionStatus(ByVal patientNo As String) As String
            Dim table As DataTable = Db.Fill("SELECT INF_STATUS FROM PATINFECTION WHERE PT_NO = @p0", patientNo)
            If table.Rows.Count > 0 Then
                Return Convert.ToString(table.Rows(0)(0))
            End If
            Return ""
        End Function
    End Class
End Namespace
