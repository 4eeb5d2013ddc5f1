Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class hk_hkhome_master

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlMeta
        Dim meta As New HtmlMeta()
        CType(meta, IAttributeAccessor).SetAttribute("http-equiv", "Content-Type")
        meta.Content = "text/html; charset=utf-8"
        Return meta
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("Ellíder Patient Assessment - Easy to Use HIS Enquiry and Patient Care requirements." & vbCrLf & "    "))
        Return title
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim link As New HtmlLink()
        CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        link.Href = "../Img/favicon.ico"
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/FDStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/ClockStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhead() As ContentPlaceHolder
        Dim placeHolder As New ContentPlaceHolder()
        head = placeHolder
        placeHolder.ID = "head"
        If ContentTemplates IsNot Nothing Then
            __Template_head = CType(ContentTemplates("head"), ITemplate)
        End If
        If __Template_head IsNot Nothing Then
            InstantiateInContentPlaceHolder(placeHolder, __Template_head)
        Else
            Dim parser As IParserAccessor = placeHolder
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        End If
        Return placeHolder
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim headControl As New HtmlHead("head")
        Head1 = headControl
        headControl.ID = "Head1"
        Dim metaControl As HtmlMeta = __BuildControl__control2()
        Dim titleControl As HtmlTitle
        Dim iconLink, emrStyleLink, fdStyleLink, jqueryUiLink, clockStyleLink As HtmlLink
        Dim headPlaceHolder As ContentPlaceHolder
        Dim parser As IParserAccessor = headControl
        parser.AddParsedSubObject(metaControl)
        titleControl = __BuildControl__control3()
        parser.AddParsedSubObject(titleControl)
        iconLink = __BuildControl__control4()
        parser.AddParsedSubObject(iconLink)
        emrStyleLink = __BuildControl__control5()
        parser.AddParsedSubObject(emrStyleLink)
        fdStyleLink = __BuildControl__control6()
        parser.AddParsedSubObject(fdStyleLink)
        jqueryUiLink = __BuildControl__control7()
        parser.AddParsedSubObject(jqueryUiLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 354, True))
        clockStyleLink = __BuildControl__control8()
        parser.AddParsedSubObject(clockStyleLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(354, 12537, True))
        headPlaceHolder = __BuildControlhead()
        parser.AddParsedSubObject(headPlaceHolder)
        Return headControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblHospital() As HtmlGenericControl
        Dim label As New HtmlGenericControl("h1")
        lblHospital = label
        CType(label, IAttributeAccessor).SetAttribute("class", "HospName")
        label.ID = "lblHospital"
        CType(label, IAttributeAccessor).SetAttribute("style", "margin-left: 10px; margin-top: 5px;")
        Dim parser As IParserAccessor = label
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblHospitalAddress() As HtmlGenericControl
        Dim label As New HtmlGenericControl("h2")
        lblHospitalAddress = label
        CType(label, IAttributeAccessor).SetAttribute("class", "HospAddress")
        label.ID = "lblHospitalAddress"
        CType(label, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;" & vbCrLf & "                margin-top: -16px;")
        Dim parser As IParserAccessor = label
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblModuleTitle() As HtmlGenericControl
        Dim label As New HtmlGenericControl("h1")
        lblModuleTitle = label
        label.ID = "lblModuleTitle"
        CType(label, IAttributeAccessor).SetAttribute("class", "ModuleName")
        CType(label, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;" & vbCrLf & "                margin-top: -10px; text-transform: uppercase; color: rgb(5, 148, 204); text-shadow: 2px 3px 4px rgb(255, 255, 255);")
        Dim parser As IParserAccessor = label
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                House Keeping"))
        Return label
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnUserCode() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnUserCode = hidden
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnUserCode"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlContentPlaceHolder1() As ContentPlaceHolder
        Dim placeHolder As New ContentPlaceHolder()
        ContentPlaceHolder1 = placeHolder
        placeHolder.ID = "ContentPlaceHolder1"
        If ContentTemplates IsNot Nothing Then
            __Template_ContentPlaceHolder1 = CType(ContentTemplates("ContentPlaceHolder1"), ITemplate)
        End If
        If __Template_ContentPlaceHolder1 IsNot Nothing Then
            InstantiateInContentPlaceHolder(placeHolder, __Template_ContentPlaceHolder1)
        Else
            Dim parser As IParserAccessor = placeHolder
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        End If
        Return placeHolder
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        manager.EnablePageMethods = True
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Text = "--Select--"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As ListItemCollection)
        Dim item As ListItem = __BuildControl__control10()
        __ctrl.Add(item)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDdlOutLet() As DropDownList
        Dim dropDown As New DropDownList()
        DdlOutLet = dropDown
        dropDown.ApplyStyleSheetSkin(Me.Page)
        dropDown.ID = "DdlOutLet"
        __BuildControl__control9(dropDown.Items)
        Return dropDown
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim hospitalLabel As HtmlGenericControl = __BuildControllblHospital()
        Dim addressLabel, moduleTitleLabel As HtmlGenericControl
        Dim userCodeHidden As HtmlInputHidden
        Dim contentHolder As ContentPlaceHolder
        Dim manager As ScriptManager
        Dim outletDropDown As DropDownList
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(hospitalLabel)
        addressLabel = __BuildControllblHospitalAddress()
        parser.AddParsedSubObject(addressLabel)
        moduleTitleLabel = __BuildControllblModuleTitle()
        parser.AddParsedSubObject(moduleTitleLabel)
        userCodeHidden = __BuildControlhdnUserCode()
        parser.AddParsedSubObject(userCodeHidden)
        contentHolder = __BuildControlContentPlaceHolder1()
        parser.AddParsedSubObject(contentHolder)
        manager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(manager)
        outletDropDown = __BuildControlDdlOutLet()
        parser.AddParsedSubObject(outletDropDown)
        form.SetRenderMethodDelegate(New RenderMethod(AddressOf __Renderform1))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As hk_hkhome_master)
        Dim headControl As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        headControl = __BuildControlHead1()
        parser.AddParsedSubObject(headControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub
End Class
End Namespace
