''' <summary>
''' Sends a request whose session lacks HoCode to the forms sign-in page, carrying the current URL
''' as ReturnUrl.
''' </summary>
Public Class GenFunction
    Public Sub CheckSession()
        Dim context = HttpContext.Current
        If context.Session("HoCode") Is Nothing Then
            context.Response.Redirect(FormsAuthentication.LoginUrl & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
        End If
    End Sub
End Class
