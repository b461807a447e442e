Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Lab results. The page's LoadAjax only creates one; it calls no member.
    ''' </summary>
    Public Class LabResultBLL
    End Class
End Namespace
