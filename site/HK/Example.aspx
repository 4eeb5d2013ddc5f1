<%@ Page MasterPageFile="~/HK/HKHome.master" Inherits="ExamplePage" %>
<asp:Content ContentPlaceHolderID="head" runat="server"><meta name="description" content="Example page" /></asp:Content>
<asp:Content ContentPlaceHolderID="ContentPlaceHolder1" runat="server"><p id="ExampleContent">Example content page.</p></asp:Content>
