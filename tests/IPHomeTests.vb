Imports System.Net.Http
Imports Xunit

Public Class IPHomeTests
    ''' <summary>
    ''' Every test calls a site already listening at this address, and none of them starts it.
    ''' </summary>
    Const Site = "http://127.0.0.1:8080"

    ''' <summary>
    ''' A numeric App appears bare in the GetScreenTitle call, while a text App appears quoted, so
    ''' "OPD" is expected as """OPD""".
    ''' </summary>
    <Theory>
    <InlineData("12", "12")>
    <InlineData("OPD", """OPD""")>
    Public Sub SignedInUserGetsTheIPHomeScreen(app As String, titleArgument As String)
        Dim signIn As New FormUrlEncodedContent({New KeyValuePair(Of String, String)("HoCode", "HO1")})
        ' The default HttpClient follows redirects, so the page read is wherever the sign-in stub
        ' leads.
        Dim page = New HttpClient().PostAsync(Site & "/stubs/Login.aspx?ReturnUrl=%2fIP%2fIPHome.aspx%3fApp%3d" & app, signIn).Result.Content.ReadAsStringAsync().Result
        ' The expected date comes from the test machine's clock.
        Assert.Contains("GetScreenTitle(" & titleArgument & ", '" & Date.Today.ToString("dd MMM yyyy") & "')", page)
        Assert.Contains("txtFDate", page)
        Assert.Contains("txtTDate", page)
    End Sub

    <Fact>
    Public Sub NewSessionIsSentToSignIn()
        Dim response = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}).GetAsync(Site & "/IP/IPHome.aspx?App=12").Result
        ' RawUrl "/IP/IPHome.aspx?App=12" URL-encodes to %2fIP%2fIPHome.aspx%3fApp%3d12.
        Assert.Equal("/stubs/Login.aspx?ReturnUrl=%2fIP%2fIPHome.aspx%3fApp%3d12", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub GetOuCodeReadsTheOutletOfTheHeadOffice()
        Dim ipAdmissionBLL As New Cylaza.Mediware.CAS.Domain.IPAdmissionBLL
        Assert.Equal("OU7", ipAdmissionBLL.GetOuCode("HO2"))
        ' HO9 is expected to have no OutletMaster row.
        Assert.Null(ipAdmissionBLL.GetOuCode("HO9"))
    End Sub
End Class
