Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Xunit

Public Class MasterPageTests

    ''' <summary>
    ''' Shared, so the site is hosted once, and every test renders its pages through that same
    ''' application.
    ''' </summary>
    Private Shared ReadOnly Site As SiteHost = SiteHost.Create()

    ''' <summary>
    ''' Each value is escaped for the query string, so "ward clerk" is sent as ward%20clerk;
    ''' ExamplePage copies the three values into the session before the master page renders.
    ''' </summary>
    Private Shared Function RenderExample(userName As String, userRealName As String, designation As String) As String
        Return Site.Render("HK/Example.aspx", "UserName=" & Uri.EscapeDataString(userName) &
            "&UserRealName=" & Uri.EscapeDataString(userRealName) & "&Designation=" & Uri.EscapeDataString(designation))
    End Function

    <Fact>
    Public Sub ContentPageIsLaidOutInsideTheMasterPage()
        Dim html = RenderExample("ward clerk", "", "staff nurse")
        Dim order = {"ClockStyle.css", "<meta name=""description""", "</head>", "<form", "House Keeping", "ExampleContent",
                     "FooterDiv", "ctl00_DdlOutLet", "</form>", "</html>"}
        ' Compares the first occurrence of each neighbouring pair, so a later marker that is
        ' absent (IndexOf gives -1) fails its pair.
        For i = 1 To order.Length - 1
            Assert.True(html.IndexOf(order(i - 1)) < html.IndexOf(order(i)), order(i - 1) & " before " & order(i))
        Next
        For Each tag In {"html", "head", "form", "div", "span", "p", "h1", "h2", "table", "tr", "td", "select"}
            ' The opening pattern needs whitespace or > after the name, so "<p" does not also
            ' count "<pre" or "<param".
            Assert.Equal(Regex.Matches(html, "<" & tag & "[\s>]").Count, Regex.Matches(html, "</" & tag & ">").Count)
        Next
    End Sub

    ''' <summary>
    ''' A blank or whitespace-only real name is expected to fall back to the user name in proper
    ''' case, so "ward clerk" shows as "Ward Clerk".
    ''' </summary>
    <Theory>
    <InlineData("anna maria", "Anna Maria")>
    <InlineData("", "Ward Clerk")>
    <InlineData("   ", "Ward Clerk")>
    Public Sub HeaderShowsTheSignedInUserInProperCase(userRealName As String, shown As String)
        Dim html = RenderExample("ward clerk", userRealName, "staff nurse")
        ' The name must appear exactly twice, each time after whitespace and before an opening or
        ' closing span tag.
        Assert.Equal(2, Regex.Matches(html, "\s" & shown & "(<span>|</span>)").Count)
        Assert.Matches("<span class=""TextNormal"">\s*Staff Nurse</span>", html)
    End Sub

    <Fact>
    Public Sub HeaderAndFooterCarryTheBrandingSettings()
        Dim html = RenderExample("ward clerk", "", "staff nurse")
        Dim copyright = GetType(AssemblyInfo).Assembly.GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright
        Assert.Contains("<img src=""../Img/ProductLogo.png""", html)
        Assert.Matches("<div id=""FooterDiv"" class='Standard'>\s*<p>[^<]*Version [0-9.]+ \| " & Regex.Escape(copyright) & "</p>", html)
    End Sub

    <Fact>
    Public Sub FormOffersPageMethodsAndTheOutletList()
        Dim html = RenderExample("ward clerk", "", "staff nurse")
        ' Only the text between the first "<form" and "</form>" is checked, so matches elsewhere
        ' on the page do not count.
        Dim form = html.Substring(html.IndexOf("<form"), html.IndexOf("</form>") - html.IndexOf("<form"))
        ' The path is the content page's, not the master page's.
        Assert.Contains("PageMethods.set_path(""/HK/Example.aspx"");", form)
        Assert.Matches("<select name=""ctl00\$DdlOutLet"" id=""ctl00_DdlOutLet"">\s*<option value=""0"">--Select--</option>\s*</select>", form)
    End Sub
End Class
