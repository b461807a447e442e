Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' A status and remark change of one surgery request.
    ''' </summary>
    Public Class PendingSurreqDTO
        Public Property SrSlno As String
        Public Property Status As Char
        Public Property Remarks As String
    End Class
End Namespace
