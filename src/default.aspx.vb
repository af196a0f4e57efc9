' Landing page for PowerShell script administration: on first load it checks the session, adds
' styling and turns away users without the matching security admin role; each button marks the
' session before redirecting to a subsection.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports Passwordstate

Partial Class admin_powershellscripts_default
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' These checks run only on the first request, not on postbacks.
        If Page.IsPostBack = False Then

            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling()

            If SecurityAdmin.QueryIfSecurityAdminRole("PS PowerShell Scripts") = False Then
                ' Passing True ends the response, so the page does no further processing.
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

        End If

    End Sub

    Protected Sub AccountDiscoveryButton_Click(sender As Object, e As EventArgs) Handles AccountDiscoveryButton.Click
        ' Stored before redirecting so the target page can read it.
        Session("NavigatedFromAdministration") = True
        Response.Redirect("/admin/powershellscripts/discovery/")
    End Sub

    Protected Sub ScriptsButton_Click(sender As Object, e As EventArgs) Handles ScriptsButton.Click
        Session("NavigatedFromAdministration") = True
        Response.Redirect("/admin/powershellscripts/resets/")
    End Sub

    Protected Sub ValidationButton_Click(sender As Object, e As EventArgs) Handles ValidationButton.Click
        Session("NavigatedFromAdministration") = True
        Response.Redirect("/admin/powershellscripts/validation/")
    End Sub

End Class
