Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

' The code-behind class of ~/HK/HKHome.master: the controls that the generated class builds.
Public Class HK_HKHomeMaster
    Inherits MasterPage

    ''' <summary>
    ''' Each field is Protected and named after a control's ID, so the generated class that derives
    ''' from this one can assign the control to it.
    ''' </summary>
    Protected Head1 As HtmlHead
    Protected head As ContentPlaceHolder
    Protected form1 As HtmlForm
    Protected lblHospital As HtmlGenericControl
    Protected lblHospitalAddress As HtmlGenericControl
    Protected lblModuleTitle As HtmlGenericControl
    Protected hdnUserCode As HtmlInputHidden
    Protected ContentPlaceHolder1 As ContentPlaceHolder
    Protected ScriptManager1 As ScriptManager
    ''' <summary>
    ''' The tests expect this list rendered as id ctl00_DdlOutLet and name ctl00$DdlOutLet, holding
    ''' one option with value 0 and text --Select--.
    ''' </summary>
    Protected DdlOutLet As DropDownList
End Class
