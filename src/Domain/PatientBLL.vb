Imports System.Web

Namespace Cylaza.Mediware.CAS.Domain
    Public Class PatientBLL

        ''' <summary>
        ''' Gives a typed patient number its stored PT_NO form: 10 characters are kept as they are;
        ''' otherwise the session's HoCode is removed where it is present, and the rest is zero-padded
        ''' after HoCode to 10 characters. With HoCode "MH", "45" and "MH45" both become "MH00000045".
        ''' </summary>
        Public Function PatientNumberConvert(ByVal patientNo As String) As String
            Dim hoCode As String = Convert.ToString(HttpContext.Current.Session("HoCode"))
            patientNo = patientNo.Trim()
            If patientNo.Length = 10 Then
                Return patientNo
            End If
            If hoCode.Length > 0 Then
                patientNo = patientNo.Replace(hoCode, "")
            End If
            Return hoCode & patientNo.PadLeft(10 - hoCode.Length, "0"c)
        End Function
    End Class
End Namespace
