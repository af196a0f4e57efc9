Namespace Passwordstate

    Public Class Common

        ' The session check a page makes before anything else: a session that holds no user (new or expired)
        ' takes the user whom the web server signed in; without one, the browser goes to the sign-in page.
        Public Shared Sub QuerySessionStatus(ByVal path As String)

            Dim context As HttpContext = HttpContext.Current

            If context.Session("UserID") Is Nothing Then

                Dim userName As String = context.Request.ServerVariables("REMOTE_USER")

                If String.IsNullOrEmpty(userName) Then
                    context.Response.Redirect("/logon/?ReturnUrl=" + HttpUtility.UrlEncode(path), True)
                End If

                context.Session("UserID") = userName

            End If

        End Sub

        ' The styling markup that a page puts into its head, from the FontFamily and FontSize settings.
        Public Shared Function ReturnCSSStyling() As String

            Return "<style type=""text/css"">" + Environment.NewLine +
                "    body { font-family: " + ConfigurationManager.AppSettings("FontFamily") +
                "; font-size: " + ConfigurationManager.AppSettings("FontSize") + "; }" + Environment.NewLine +
                "</style>"

        End Function

    End Class

End Namespace
