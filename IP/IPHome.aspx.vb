' On each load the page runs a session check; only on the first, non-postback request does it look
' up the outlet code for the session's HoCode and store it in session state for later requests.
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.HttpContext
Imports System.web.UI

Partial Public Class IP_IPHome
    Inherits System.Web.UI.Page

    Dim objGenFun As New GenFunction
#Region " System Generated "

    Protected WithEvents Span1 As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents Span2 As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents Span3 As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents Updatepanel_Master1 As System.Web.UI.UpdatePanel
#End Region
    Dim _ipAdmissionBLL As New Cylaza.Mediware.CAS.Domain.IPAdmissionBLL

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        objGenFun.CheckSession()

        If Not IsPostBack Then
            ' Session("HoCode") is passed as stored, and the result overwrites any earlier
            ' OutletCode for this session.
            Session("OutletCode") = _ipAdmissionBLL.GetOuCode(Session("HoCode"))
        End If
    End Sub
End Class
