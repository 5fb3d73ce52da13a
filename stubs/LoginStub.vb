' Stand-in for the sign-in page of the larger program (~/Login.aspx), which this project does not hold.
' It checks nothing: a request that names a UserCode signs in with the session values that the search
' page reads, taken from the request, and is sent on to ~/Pharmacy/Search.aspx; any other request gets a
' form that asks for those values.
Public Class LoginStub
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Private Shared ReadOnly SessionKeys() As String = {"UserCode", "UserName", "HoCode", "PHCode", "PHCounter", "SepCashColl"}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request("UserCode") <> "" Then
            For Each key As String In SessionKeys
                context.Session(key) = context.Request(key)
            Next
            context.Response.Redirect("~/Pharmacy/Search.aspx")
            Return
        End If
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in (stand-in)</title></head><body><form method='get'>")
        For Each key As String In SessionKeys
            context.Response.Write("<p><label>" & key & " <input name='" & key & "' /></label></p>")
        Next
        context.Response.Write("<p><input type='submit' value='Sign in' /></p></form></body></html>")
    End Sub
End Class
