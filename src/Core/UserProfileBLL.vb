Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Declares no members, so an instance carries no state or behaviour.
    ''' </summary>
    Public Class UserProfileBLL
    End Class
End Namespace
