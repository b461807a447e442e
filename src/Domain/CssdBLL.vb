Imports System.Data

Namespace Cylaza.Mediware.CAS.Domain
    Public Class CssdBLL

        ''' <summary>
        ''' The machines of the given type whose name contains the filter.
        ''' </summary>
        Public Function GetMachines(ByVal machineType As String, ByVal filter As String) As DataTable
            Return Db.Fill("SELECT EQ_NAME, EQ_CODE FROM EQUIPMENTMAST WHERE EQ_TYPE = @p0" &
                           " AND EQ_NAME LIKE '%' || @p1 || '%' ORDER BY EQ_NAME", machineType, filter)
        End Function
    End Class
End Namespace
