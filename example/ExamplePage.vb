' The example content page's code-behind. It stands in for the larger program's sign-in: it copies
' the signed-in user from the query string into the session before the master page renders.
Public Class ExamplePage
    Inherits System.Web.UI.Page

    Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        For Each key As String In {"UserName", "UserRealName", "Designation"}
            If Request.QueryString(key) IsNot Nothing Then Session(key) = Request.QueryString(key)
        Next
    End Sub
End Class
