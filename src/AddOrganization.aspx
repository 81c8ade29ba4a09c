<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="AddOrganization.aspx.vb" Inherits="JobPro.AddOrganization" %>

<!DOCTYPE html>
<html>
<head id="Head1" runat="server">
    <title>JobPro Directory - Add Your Organization</title>
</head>
<body>
    <form id="form1" runat="server">
    <h1>Add Your Organization to the JobPro Directory</h1>
    <p><asp:Label ID="lblStatusTop" runat="server" /></p>
    <table>
        <tr><td><asp:Label ID="lblCompanyName" runat="server" Text="Company Name:" /></td>
            <td><asp:TextBox ID="txtCompanyName" runat="server" Columns="50" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="txtCompanyName"
                    ErrorMessage="Company name is required." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblAddressLine1" runat="server" Text="Address Line 1:" /></td>
            <td><asp:TextBox ID="txtAddressLine1" runat="server" Columns="50" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator7" runat="server" ControlToValidate="txtAddressLine1"
                    ErrorMessage="Address line 1 is required." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblAddressLine2" runat="server" Text="Address Line 2 (Suite, Unit):" /></td>
            <td><asp:TextBox ID="txtAddressLine2" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblCityTown" runat="server" Text="City / Town:" /></td>
            <td><asp:TextBox ID="txtCity" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator8" runat="server" ControlToValidate="txtCity"
                    ErrorMessage="City or town is required." Text="*" Display="Dynamic" /> BC</td></tr>
        <tr><td><asp:Label ID="lblPostalCode" runat="server" Text="Postal Code:" /></td>
            <td><asp:TextBox ID="txtPostalCode" runat="server" Columns="7" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator6" runat="server" ControlToValidate="txtPostalCode"
                    ErrorMessage="Postal code is required." Text="*" Display="Dynamic" />
                <asp:RegularExpressionValidator ID="RegularExpressionValidator2" runat="server" ControlToValidate="txtPostalCode"
                    ValidationExpression="[A-Za-z]\d[A-Za-z] ?\d[A-Za-z]\d"
                    ErrorMessage="Postal code must be a Canadian postal code, such as V6B 1A1." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblTelLocal" runat="server" Text="Telephone (Local):" /></td>
            <td><asp:TextBox ID="txtTelLocal" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator2" runat="server" ControlToValidate="txtTelLocal"
                    ErrorMessage="Local telephone is required." Text="*" Display="Dynamic" />
                <asp:RegularExpressionValidator ID="RegularExpressionValidator1" runat="server" ControlToValidate="txtTelLocal"
                    ValidationExpression="((\(\d{3}\) ?)|(\d{3}-))?\d{3}-\d{4}"
                    ErrorMessage="Local telephone must be a number such as 604-555-1234." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblTelLongDistance" runat="server" Text="Telephone (Toll Free):" /></td>
            <td><asp:TextBox ID="txtTelLongDistance" runat="server" /></td></tr>
        <tr><td><asp:Label ID="lblFaxLocal" runat="server" Text="Fax (Local):" /></td>
            <td><asp:TextBox ID="txtFaxLocal" runat="server" />
                <asp:RegularExpressionValidator ID="RegularExpressionValidator6" runat="server" ControlToValidate="txtFaxLocal"
                    ValidationExpression="((\(\d{3}\) ?)|(\d{3}-))?\d{3}-\d{4}"
                    ErrorMessage="Local fax must be a number such as 604-555-1235." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblFaxLongDistance" runat="server" Text="Fax (Toll Free):" /></td>
            <td><asp:TextBox ID="txtFaxLongDistance" runat="server" /></td></tr>
        <tr><td><asp:Label ID="lblPrimaryEmail" runat="server" Text="Primary E-mail:" /></td>
            <td><asp:TextBox ID="txtPrimaryEmail" runat="server" Columns="50" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator3" runat="server" ControlToValidate="txtPrimaryEmail"
                    ErrorMessage="Primary e-mail is required." Text="*" Display="Dynamic" />
                <asp:RegularExpressionValidator ID="RequiredFieldValidator4" runat="server" ControlToValidate="txtPrimaryEmail"
                    ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
                    ErrorMessage="Primary e-mail must be an e-mail address." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblPrimaryCompanyWebsite" runat="server" Text="Company Website:" /></td>
            <td><asp:TextBox ID="txtPrimaryCompanyWebsite" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblOtherCompanyWebsite" runat="server" Text="Other Company Website:" /></td>
            <td><asp:TextBox ID="txtOtherCompanyWebsite" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblLinkedinCompanyProfileURL" runat="server" Text="LinkedIn Company Profile URL:" /></td>
            <td><asp:TextBox ID="txtLinkedinCompanyProfileURL" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblFacebookCompanyProfileURL" runat="server" Text="Facebook Company Profile URL:" /></td>
            <td><asp:TextBox ID="txtFacebookCompanyProfileURL" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblNumEmployees" runat="server" Text="Number of Employees:" /></td>
            <td><asp:TextBox ID="txtNumEmployees" runat="server" Columns="7" />
                <asp:RangeValidator ID="RangeValidator1" runat="server" ControlToValidate="txtNumEmployees"
                    Type="Integer" MinimumValue="1" MaximumValue="1000000"
                    ErrorMessage="Number of employees must be a whole number from 1 to 1000000." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblCompanyDescription" runat="server" Text="Company Description (Products and Services):" /></td>
            <td><asp:TextBox ID="txtProductsAndServices" runat="server" TextMode="MultiLine" Rows="5" Columns="50" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator9" runat="server" ControlToValidate="txtProductsAndServices"
                    ErrorMessage="Company description is required." Text="*" Display="Dynamic" /></td></tr>

        <tr><th colspan="2">Contact Person 1</th></tr>
        <tr><td><asp:Label ID="lblFirstName" runat="server" Text="First Name:" /></td>
            <td><asp:TextBox ID="txtContact1FirstName" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator10" runat="server" ControlToValidate="txtContact1FirstName"
                    ErrorMessage="Contact person 1 first name is required." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblLastName" runat="server" Text="Last Name:" /></td>
            <td><asp:TextBox ID="txtContact1LastName" runat="server" /></td></tr>
        <tr><td><asp:Label ID="lblTitle1" runat="server" Text="Title:" /></td>
            <td><asp:TextBox ID="txtContact1Title" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label12" runat="server" Text="Direct Phone:" /></td>
            <td><asp:TextBox ID="txtContact1DirectPhone" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label11" runat="server" Text="Direct E-mail:" /></td>
            <td><asp:TextBox ID="txtContact1DirectEmail" runat="server" Columns="50" />
                <asp:RegularExpressionValidator ID="RegularExpressionValidator5" runat="server" ControlToValidate="txtContact1DirectEmail"
                    ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
                    ErrorMessage="Contact person 1 direct e-mail must be an e-mail address." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblLinkedinContact1ProfileURL" runat="server" Text="LinkedIn Profile URL:" /></td>
            <td><asp:TextBox ID="txtLinkedinContact1ProfileURL" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblPersonSiteOrBlogContact1" runat="server" Text="Personal Website or Blog:" /></td>
            <td><asp:TextBox ID="txtPersonSiteOrBlogContact1" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="Label14" runat="server" Text="Mini Biography:" /></td>
            <td><asp:TextBox ID="txtContact1MiniBiography" runat="server" TextMode="MultiLine" Rows="5" Columns="50" /></td></tr>

        <tr><th colspan="2">Contact Person 2 (optional)</th></tr>
        <tr><td><asp:Label ID="Label15" runat="server" Text="First Name:" /></td>
            <td><asp:TextBox ID="txtContact2FirstName" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label16" runat="server" Text="Last Name:" /></td>
            <td><asp:TextBox ID="txtContact2LastName" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label17" runat="server" Text="Title:" /></td>
            <td><asp:TextBox ID="txtContact2Title" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label18" runat="server" Text="Direct Phone:" /></td>
            <td><asp:TextBox ID="txtContact2DirectPhone" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label19" runat="server" Text="Direct E-mail:" /></td>
            <td><asp:TextBox ID="txtContact2DirectEmail" runat="server" Columns="50" />
                <asp:RegularExpressionValidator ID="RegularExpressionValidator4" runat="server" ControlToValidate="txtContact2DirectEmail"
                    ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
                    ErrorMessage="Contact person 2 direct e-mail must be an e-mail address." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblLinkedinContact2ProfileURL" runat="server" Text="LinkedIn Profile URL:" /></td>
            <td><asp:TextBox ID="txtLinkedinContact2ProfileURL" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="lblPersonSiteOrBlogContact2" runat="server" Text="Personal Website or Blog:" /></td>
            <td><asp:TextBox ID="txtPersonSiteOrBlogContact2" runat="server" Columns="50" /></td></tr>
        <tr><td><asp:Label ID="Label20" runat="server" Text="Mini Biography:" /></td>
            <td><asp:TextBox ID="txtContact2MiniBiography" runat="server" TextMode="MultiLine" Rows="5" Columns="50" /></td></tr>

        <tr><th colspan="2">&nbsp;</th></tr>
        <tr><td><asp:Label ID="Label10" runat="server" Text="Comments:" /></td>
            <td><asp:TextBox ID="txtComments" runat="server" TextMode="MultiLine" Rows="5" Columns="50" /></td></tr>

        <tr><th colspan="2">Information Provider (you)</th></tr>
        <tr><td><asp:Label ID="lblSubmitterFirstName" runat="server" Text="First Name:" /></td>
            <td><asp:TextBox ID="txtSubmitterFirstName" runat="server" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator11" runat="server" ControlToValidate="txtSubmitterFirstName"
                    ErrorMessage="Your first name is required." Text="*" Display="Dynamic" /></td></tr>
        <tr><td><asp:Label ID="lblSubmitterLastName" runat="server" Text="Last Name:" /></td>
            <td><asp:TextBox ID="txtSubmitterLastName" runat="server" /></td></tr>
        <tr><td><asp:Label ID="lblSubmitterTitle" runat="server" Text="Title:" /></td>
            <td><asp:TextBox ID="txtSubmitterTitle" runat="server" /></td></tr>
        <tr><td><asp:Label ID="Label1" runat="server" Text="Phone:" /></td>
            <td><asp:TextBox ID="txtSubmitterPhone" runat="server" /></td></tr>
        <tr><td><asp:Label ID="lblSubmitterEmail" runat="server" Text="E-mail:" /></td>
            <td><asp:TextBox ID="txtSubmitterEmail" runat="server" Columns="50" />
                <asp:RequiredFieldValidator ID="RequiredFieldValidator5" runat="server" ControlToValidate="txtSubmitterEmail"
                    ErrorMessage="Your e-mail is required." Text="*" Display="Dynamic" />
                <asp:RegularExpressionValidator ID="RegularExpressionValidator3" runat="server" ControlToValidate="txtSubmitterEmail"
                    ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
                    ErrorMessage="Your e-mail must be an e-mail address." Text="*" Display="Dynamic" /></td></tr>
        <tr><td>Include me among the contacts:</td>
            <td><asp:RadioButtonList ID="rblIncludeMeAsAContact" runat="server" RepeatDirection="Horizontal">
                    <asp:ListItem>Yes</asp:ListItem>
                    <asp:ListItem Selected="True">No</asp:ListItem>
                </asp:RadioButtonList></td></tr>
        <tr><td>Send me a JobPro Directory evaluation:</td>
            <td><asp:RadioButtonList ID="rblSendProviderEval" runat="server" RepeatDirection="Horizontal">
                    <asp:ListItem>Yes</asp:ListItem>
                    <asp:ListItem Selected="True">No</asp:ListItem>
                </asp:RadioButtonList></td></tr>
        <tr><td>Send me a copy of this form:</td>
            <td><asp:RadioButtonList ID="rblSendProviderCopyOfFormInfo" runat="server" RepeatDirection="Horizontal">
                    <asp:ListItem Selected="True">Yes</asp:ListItem>
                    <asp:ListItem>No</asp:ListItem>
                </asp:RadioButtonList></td></tr>
    </table>
    <p><asp:Label ID="lblStatusBottom" runat="server" /></p>
    <asp:ValidationSummary ID="ValidationSummary1" runat="server" HeaderText="Please correct the following:" />
    <asp:Button ID="btnSubmit" runat="server" Text="Submit" />
    </form>
</body>
</html>
