Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' Declares no members, so it holds no rights data itself.
    ''' </summary>
    Public Class UserRightsDto
    End Class
End Namespace
