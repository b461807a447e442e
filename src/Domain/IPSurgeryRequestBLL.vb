Imports System.Data

Namespace Cylaza.Mediware.CAS.Domain
    Public Class IPSurgeryRequestBLL

        ''' <summary>
        ''' The anaesthesia types whose name contains the filter.
        ''' </summary>
        Public Function GetAnaesType(ByVal filter As String) As DataTable
            Return Db.Fill("SELECT ANC_DESC, AN_CODE FROM ANAESTHESIAMAST WHERE ANC_DESC LIKE '%' || @p0 || '%' ORDER BY ANC_DESC", filter)
        End Function
    End Class
End Namespace
