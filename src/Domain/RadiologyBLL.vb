Imports System.Data

Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Pick lists of the radiology masters: the rows whose name contains the filter.
    ''' </summary>
    Public Class RadiologyBLL

        Public Function GetRadiologyDoctors(ByVal hoCode As String, ByVal filter As String, ByVal doctorType As Char) As DataTable
            Return Db.Fill("SELECT DOC_NAME, DO_CODE FROM DOCTORMAST WHERE HO_CODE = @p0 AND DOC_TYPE = @p1" &
                           " AND DOC_NAME LIKE '%' || @p2 || '%' ORDER BY DOC_NAME", hoCode, doctorType.ToString(), filter)
        End Function

        Public Function GetContrastsMaster(ByVal hoCode As String, ByVal filter As String) As DataTable
            Return Db.Fill("SELECT PDC_DESC, PD_CODE FROM CONTRASTMAST WHERE HO_CODE = @p0" &
                           " AND PDC_DESC LIKE '%' || @p1 || '%' ORDER BY PDC_DESC", hoCode, filter)
        End Function

        Public Function GetFilmDetailsMaster(ByVal filter As String) As DataTable
            Return Db.Fill("SELECT FLC_DESC, FL_CODE FROM FILMMAST WHERE FLC_DESC LIKE '%' || @p0 || '%' ORDER BY FLC_DESC", filter)
        End Function

        ''' <summary>
        ''' The hospital's medicines whose name contains the filter; the doctor and the patient do
        ''' not narrow the list.
        ''' </summary>
        Public Function GetMedicinesForPatients(ByVal hoCode As String, ByVal docCode As String, ByVal patientNo As String, ByVal filter As String) As DataTable
            Return Db.Fill("SELECT ITEMCODE, ITEMNAME FROM ITEMMAST WHERE HO_CODE = @p0" &
                           " AND ITEMNAME LIKE '%' || @p1 || '%' ORDER BY ITEMNAME", hoCode, filter)
        End Function
    End Class
End Namespace
