Imports System.IO
Imports System.Web
Imports System.Web.Hosting

' Hosts the site in-process, the way ASP.NET hosts it, and renders its pages.
Public Class SiteHost
    Inherits MarshalByRefObject

    Public Shared Function Create() As SiteHost
        ' Climbs four folders from the test output directory, then enters the site folder.
        Dim site = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../site"))
        ' ASP.NET loads the host's class from the site's bin folder.
        File.Copy(GetType(SiteHost).Assembly.Location, Path.Combine(site, "bin", "Tests.dll"), True)
        ' Starts a new application domain rooted at the site under virtual path "/" and returns a
        ' proxy to a SiteHost built there; because the class is a MarshalByRefObject, Render runs
        ' inside that domain.
        Return CType(ApplicationHost.CreateApplicationHost(GetType(SiteHost), "/", site), SiteHost)
    End Function

    Public Function Render(page As String, query As String) As String
        Dim output As New StringWriter()
        ' The response is written to output through the worker request.
        HttpRuntime.ProcessRequest(New PageRequest(page, query, output))
        Return output.ToString()
    End Function

    Private Class PageRequest
        Inherits SimpleWorkerRequest

        Private ReadOnly page As String

        Public Sub New(page As String, query As String, output As TextWriter)
            MyBase.New(page, query, output)
            Me.page = page
        End Sub

        ''' <summary>
        ''' With these overrides "HK/Example.aspx" maps to "/HK/Example.aspx", and on disk to that
        ''' path under the application root.
        ''' </summary>
        Public Overrides Function GetFilePath() As String
            Return "/" & page
        End Function

        Public Overrides Function GetFilePathTranslated() As String
            Return Path.Combine(HttpRuntime.AppDomainAppPath, page)
        End Function

        ''' <summary>
        ''' Empty, so no part of the URL is treated as extra path after the page.
        ''' </summary>
        Public Overrides Function GetPathInfo() As String
            Return ""
        End Function
    End Class
End Class
