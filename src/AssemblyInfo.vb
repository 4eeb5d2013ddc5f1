Imports System.Reflection
Imports System.Web.Configuration

' The product's branding: the logo and licence type from the site's settings, the copyright from
' this assembly.
Public Class AssemblyInfo

    Public Shared Function GetProductLogo() As String
        Return WebConfigurationManager.AppSettings("ProductLogo")
    End Function

    Public Shared Function GetLicenseType() As String
        Return WebConfigurationManager.AppSettings("LicenseType")
    End Function

    Public Shared Function AssemblyCopyright() As String
        Return GetType(AssemblyInfo).Assembly.GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright
    End Function
End Class
