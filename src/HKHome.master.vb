' Master page that registers two content placeholders, holds their templates, and renders a form
' body made of literal HTML, slices of a shared string resource, and child controls. The first
' instance to be built reads the string resource into shared fields. FrameworkInitialize then
' attaches that resource before building the control tree, so the resource writes in __Renderform1
' can resolve. Rendering writes the header, showing the product logo and the signed-in user's name
' and designation from session state, then the child controls in a fixed index order, then a
' footer styled by license type.
Imports System.Runtime.CompilerServices
Imports System.Web.UI

Namespace ASP
<CompilerGlobalScope()>
Public Partial Class hk_hkhome_master
    Inherits HK_HKHomeMaster

    Private __Template_head As ITemplate
    Private __Template_ContentPlaceHolder1 As ITemplate
    ''' <summary>
    ''' Shared across all instances, so the string resource is read once and reused by every later
    ''' instance.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/HK/HKHome.master"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
        ' Registers the placeholder names that content pages can fill.
        ContentPlaceHolders.Add("head")
        ContentPlaceHolders.Add("contentplaceholder1")
    End Sub

    <TemplateContainer(GetType(MasterPage))>
    <TemplateInstance(TemplateInstance.Single)>
    Public Overridable Property Template_head() As ITemplate
        Get
            Return __Template_head
        End Get
        Set(ByVal value As ITemplate)
            __Template_head = value
        End Set
    End Property

    <TemplateInstance(TemplateInstance.Single)>
    <TemplateContainer(GetType(MasterPage))>
    Public Overridable Property Template_ContentPlaceHolder1() As ITemplate
        Get
            Return __Template_ContentPlaceHolder1
        End Get
        Set(ByVal value As ITemplate)
            __Template_ContentPlaceHolder1 = value
        End Set
    End Property

    ''' <summary>
    ''' Markup and child controls alternate in a fixed sequence, so parameterContainer must hold at
    ''' least seven controls (indexes 0 through 6) in the order this method expects.
    ''' </summary>
    Private Sub __Renderform1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "    <div id=""divErrorMessage"" style="""">" & vbCrLf & "    </div>" & vbCrLf & "    <div id=""divSaveMessage"" style=""width: 300px;"">" & vbCrLf & "        Data Saved.</div>" & vbCrLf & "    <div id=""DivTopHeader"" class=""TopHeader"">" & vbCrLf & "        <div id=""DivProductLogo"">" & vbCrLf & "            <img src=""../Img/")
        __w.Write(AssemblyInfo.GetProductLogo())
        __w.Write(""" border=""0"" style=""height: 57px; padding: 3px 8px;""" & vbCrLf & "                alt="""" />" & vbCrLf & "        </div>" & vbCrLf & "        <div id=""DivHospitalInfo"">" & vbCrLf & "            ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(2).RenderControl(__w)
        ' Writes a fixed-length slice of the shared string resource, starting at the given offset.
        Me.WriteUTF8ResourceString(__w, 12891, 933, True)
        ' Uses UserRealName when its trimmed text is non-empty, otherwise UserName, then
        ' proper-cases it. For example, a blank UserRealName with UserName "jsmith" gives
        ' "Jsmith", and "jane doe" gives "Jane Doe".
        __w.Write(StrConv(CStr(IIf(Me.Session("UserRealName").ToString().Trim().Length > 0, Me.Session("UserRealName"), Me.Session("UserName"))), VbStrConv.ProperCase))
        Me.WriteUTF8ResourceString(__w, 13824, 495, True)
        ' The same display name is written a second time, after the next resource slice.
        __w.Write(StrConv(CStr(IIf(Me.Session("UserRealName").ToString().Trim().Length > 0, Me.Session("UserRealName"), Me.Session("UserName"))), VbStrConv.ProperCase))
        __w.Write("</span><br />" & vbCrLf & "                    <span class=""TextNormal"">" & vbCrLf & "                        ")
        __w.Write(StrConv(CStr(Me.Session("Designation")), VbStrConv.ProperCase))
        Me.WriteUTF8ResourceString(__w, 14319, 505, True)
        parameterContainer.Controls(3).RenderControl(__w)
        __w.Write(vbCrLf & "        </div>" & vbCrLf & "    </div>" & vbCrLf & "    <input id=""hidoutCode"" type=""hidden"" />" & vbCrLf & "    <div>" & vbCrLf & "        ")
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(vbCrLf & "    </div>" & vbCrLf & "    <div id=""FooterDiv"" class='")
        ' The license type becomes the footer div's CSS class.
        __w.Write(AssemblyInfo.GetLicenseType())
        __w.Write("'>" & vbCrLf & "        <p>" & vbCrLf & "            Patient Assessment, Version 10.2.0.28687 | ")
        __w.Write(AssemblyInfo.AssemblyCopyright())
        Me.WriteUTF8ResourceString(__w, 14824, 422, True)
        parameterContainer.Controls(5).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 15246, 270, True)
        parameterContainer.Controls(6).RenderControl(__w)
        __w.Write(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            " & vbCrLf & "        </table>" & vbCrLf & "    </div>" & vbCrLf & "    ")
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' The resource pointer must be set before the control tree is built, because later render
        ' calls read slices from it by offset.
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
    End Sub

End Class
End Namespace
