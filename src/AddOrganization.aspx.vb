Option Explicit On
Option Strict On

Imports System
Imports System.IO
Imports System.Net.Mail
Imports System.Text

Partial Public Class AddOrganization
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Both status labels are hidden only on the first, non-postback request. SendEmail makes them
    ''' visible again, in green or pink, after a submission is handled.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            lblStatusTop.Visible = False
            lblStatusBottom.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Trims the box's text and HTML-encodes it so user input can go into the HTML mail body as
    ''' literal text. For example, " A &amp; B " becomes "A &amp;amp; B", and an empty box gives an
    ''' empty string.
    ''' </summary>
    Private Shared Function Encoded(ByVal box As System.Web.UI.WebControls.TextBox) As String
        Return System.Web.HttpUtility.HtmlEncode(box.Text.Trim())
    End Function

    ''' <summary>
    ''' Builds one HTML body in msgBodySB from the form fields and mails it to the directory
    ''' administrator. If the submitter chose "Yes", it then mails them a copy that starts with a
    ''' greeting. Finally it reports the outcome in both status labels. If sending fails with an
    ''' SmtpException, the body is appended as plain text to a file under App_Data instead. The
    ''' Finally block releases the message and the SMTP client in every case.
    ''' </summary>
    Private Sub SendEmail()
        Dim msg As MailMessage = New MailMessage()
        ' The client is created before the Try so that the Finally block can dispose it. Any
        ' exception thrown while constructing it is therefore not handled by the Catch blocks
        ' below.
        Dim smtp As SmtpClient = New SmtpClient(My.Settings.smtpHost)
        Dim msgBodySB As StringBuilder
        Dim providerMsgBodySB As StringBuilder
        ' Every line break in the body is this HTML break. The SmtpException handler turns each
        ' one back into vbNewLine before the body is written to the file.
        Dim replaceStr = "<br />"
        Dim datetimeStr As String
        Dim msgStr As String

        ' Gives the abbreviated day name and a period, the full month name, the day without a
        ' leading zero, a four-digit year, two spaces, then 12-hour time with AM/PM.
        datetimeStr = Date.Now.ToString("ddd. MMMM d, yyyy  h:mm tt")
        ' The same exact string, timestamp included, is the first line of the body, the success
        ' status text, and the text later removed from the body by Replace. The removal works only
        ' because the text matches exactly.
        msgStr = "Thank you for submitting your organization " & datetimeStr & "."

        ' Outside try block so it can be referenced in the catch.
        msgBodySB = New StringBuilder(String.Empty)

        Try
            ' We will just add html breaks for the
            ' new line characters because the message being sent is html
            ' If the message were plain text, we'd use vbNewLine.
            ' Note the html does not need to be surrounded by html, head, and body tags.
            msgBodySB.Append(replaceStr & replaceStr & msgStr _
                                    & replaceStr & replaceStr)

            msgBodySB.Append(Encoded(txtCompanyName) & replaceStr)
            If Not String.IsNullOrEmpty(txtAddressLine2.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtAddressLine2) & " - " & _
                                 Encoded(txtAddressLine1) & replaceStr)
            Else
                msgBodySB.Append(Encoded(txtAddressLine1) & replaceStr)
            End If
            ' The province text " BC" and two non-breaking spaces are fixed here. The postal code
            ' is upper-cased before encoding, so it cannot go through Encoded, which does no case
            ' change.
            msgBodySB.Append(Encoded(txtCity) & " BC&nbsp;&nbsp;" & _
                              System.Web.HttpUtility.HtmlEncode(txtPostalCode.Text.ToUpper().Trim()) & replaceStr)
            ' The local telephone and fax lines are always written, so an empty box still produces
            ' a bare "Tel. " or "Fax. " line. The toll-free lines appear only when filled.
            msgBodySB.Append("Tel. " & Encoded(txtTelLocal) & replaceStr)
            If Not String.IsNullOrEmpty(txtTelLongDistance.Text.Trim()) Then
                msgBodySB.Append("Tel. " & Encoded(txtTelLongDistance) & " - Toll Free" & replaceStr)
            End If
            msgBodySB.Append("Fax. " & Encoded(txtFaxLocal) & replaceStr)
            If Not String.IsNullOrEmpty(txtFaxLongDistance.Text.Trim()) Then
                msgBodySB.Append("Fax. " & Encoded(txtFaxLongDistance) & " - Toll Free" & replaceStr)
            End If
            msgBodySB.Append(Encoded(txtPrimaryEmail) & replaceStr)
            If Not String.IsNullOrEmpty(txtPrimaryCompanyWebsite.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtPrimaryCompanyWebsite) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtOtherCompanyWebsite.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtOtherCompanyWebsite) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtLinkedinCompanyProfileURL.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtLinkedinCompanyProfileURL) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtFacebookCompanyProfileURL.Text.Trim()) Then
                ' Only the Facebook URL is followed by a double break. How the blank lines between
                ' sections fall therefore depends on which optional fields are filled.
                msgBodySB.Append(Encoded(txtFacebookCompanyProfileURL) & replaceStr & replaceStr)
            End If
            ' The employee count line starts with its own break and is written only when the box
            ' is not blank.
            If Not String.IsNullOrEmpty(txtNumEmployees.Text.Trim()) Then
                msgBodySB.Append(replaceStr & "Number Employees: " & _
                                 Encoded(txtNumEmployees) & replaceStr)
            End If
            msgBodySB.Append(replaceStr & replaceStr)
            ' The description line is always written, even when the box is empty.
            msgBodySB.Append("Company Description: " & replaceStr & Encoded(txtProductsAndServices) _
                            & replaceStr)
            msgBodySB.Append(replaceStr & replaceStr & replaceStr)

            ' Contact1
            msgBodySB.Append("Contact Person 1: " & replaceStr)
            ' The last name decides whether " Last" is inserted after the first name. The title
            ' always follows ", ", so "Ann", "Lee" and "Manager" give "Ann Lee, Manager", and an
            ' empty title leaves "Ann Lee, ".
            If Not String.IsNullOrEmpty(txtContact1LastName.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtContact1FirstName) & " " & Encoded(txtContact1LastName) & ", " & _
                                    Encoded(txtContact1Title) & replaceStr)
            Else
                msgBodySB.Append(Encoded(txtContact1FirstName) & ", " & _
                                   Encoded(txtContact1Title) & replaceStr)
            End If
            ' Each contact block repeats the company name and address in the same format as the
            ' company block above.
            msgBodySB.Append(Encoded(txtCompanyName) & replaceStr)
            If Not String.IsNullOrEmpty(txtAddressLine2.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtAddressLine2) & " - " & _
                                 Encoded(txtAddressLine1) & replaceStr)
            Else
                msgBodySB.Append(Encoded(txtAddressLine1) & replaceStr)
            End If
            msgBodySB.Append(Encoded(txtCity) & " BC&nbsp;&nbsp;" & _
                              System.Web.HttpUtility.HtmlEncode(txtPostalCode.Text.ToUpper().Trim()) & replaceStr)
            ' The direct phone line is written only when it is filled and, after trimming, differs
            ' from the main local number. The comparison is exact text, so a number written with
            ' other spacing still counts as different. "And" evaluates both sides, which is
            ' harmless here.
            If (Not String.IsNullOrEmpty(txtContact1DirectPhone.Text.Trim())) And _
                (txtContact1DirectPhone.Text.Trim() <> txtTelLocal.Text.Trim()) Then
                msgBodySB.Append("Tel. " & Encoded(txtContact1DirectPhone) & " - direct" & replaceStr)
            End If
            msgBodySB.Append("Tel. " & Encoded(txtTelLocal) & replaceStr)
            If Not String.IsNullOrEmpty(txtTelLongDistance.Text.Trim()) Then
                msgBodySB.Append("Tel. " & Encoded(txtTelLongDistance) & " - Toll Free" & replaceStr)
            End If
            msgBodySB.Append("Fax. " & Encoded(txtFaxLocal) & replaceStr)
            If Not String.IsNullOrEmpty(txtFaxLongDistance.Text.Trim()) Then
                msgBodySB.Append("Fax. " & Encoded(txtFaxLongDistance) & " - Toll Free" & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtContact1DirectEmail.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtContact1DirectEmail) & replaceStr)
            End If
            ' The company email is listed under the contact only when it is filled and differs
            ' from the contact's direct email. If the direct email is blank, a filled company
            ' email is always listed.
            If (Not String.IsNullOrEmpty(txtPrimaryEmail.Text.Trim())) And _
                (txtPrimaryEmail.Text.Trim() <> txtContact1DirectEmail.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtPrimaryEmail) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtPrimaryCompanyWebsite.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtPrimaryCompanyWebsite) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtOtherCompanyWebsite.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtOtherCompanyWebsite) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtLinkedinCompanyProfileURL.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtLinkedinCompanyProfileURL) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtFacebookCompanyProfileURL.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtFacebookCompanyProfileURL) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtLinkedinContact1ProfileURL.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtLinkedinContact1ProfileURL) & replaceStr)
            End If
            If Not String.IsNullOrEmpty(txtPersonSiteOrBlogContact1.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtPersonSiteOrBlogContact1) & replaceStr & replaceStr)
            End If
            ' The biography heading and text are added only when a biography was entered.
            If Not String.IsNullOrEmpty(txtContact1MiniBiography.Text.Trim()) Then
                msgBodySB.Append(replaceStr & replaceStr)
                msgBodySB.Append("Contact Person 1 Mini Biography:" & replaceStr)
                msgBodySB.Append(Encoded(txtContact1MiniBiography) & replaceStr)
            End If

            ' Contact 2 - all fields are optional
            If Not String.IsNullOrEmpty(txtContact2FirstName.Text.Trim()) Then
                ' The whole Contact 2 block depends on its first name alone. If that box is blank,
                ' every other Contact 2 field is left out of the mail.
                msgBodySB.Append(replaceStr & replaceStr & replaceStr)
                msgBodySB.Append("Contact Person 2: " & replaceStr)
                If Not String.IsNullOrEmpty(txtContact2LastName.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtContact2FirstName) & " " & Encoded(txtContact2LastName) & ", " & _
                                     Encoded(txtContact2Title) & replaceStr)
                Else
                    msgBodySB.Append(Encoded(txtContact2FirstName) & ", " & _
                                       Encoded(txtContact2Title) & replaceStr)
                End If
                msgBodySB.Append(Encoded(txtCompanyName) & replaceStr)
                If Not String.IsNullOrEmpty(txtAddressLine2.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtAddressLine2) & " - " & _
                                     Encoded(txtAddressLine1) & replaceStr)
                Else
                    msgBodySB.Append(Encoded(txtAddressLine1) & replaceStr)
                End If
                msgBodySB.Append(Encoded(txtCity) & " BC&nbsp;&nbsp;" & _
                                  System.Web.HttpUtility.HtmlEncode(txtPostalCode.Text.ToUpper().Trim()) & replaceStr)
                If (Not String.IsNullOrEmpty(txtContact2DirectPhone.Text.Trim())) And _
                    (txtContact2DirectPhone.Text.Trim() <> txtTelLocal.Text.Trim()) Then
                    msgBodySB.Append("Tel. " & Encoded(txtContact2DirectPhone) & " - direct" & replaceStr)
                End If
                msgBodySB.Append("Tel. " & Encoded(txtTelLocal) & replaceStr)
                If Not String.IsNullOrEmpty(txtTelLongDistance.Text.Trim()) Then
                    msgBodySB.Append("Tel. " & Encoded(txtTelLongDistance) & " - Toll Free" & replaceStr)
                End If
                msgBodySB.Append("Fax. " & Encoded(txtFaxLocal) & replaceStr)
                If Not String.IsNullOrEmpty(txtFaxLongDistance.Text.Trim()) Then
                    msgBodySB.Append("Fax. " & Encoded(txtFaxLongDistance) & " - Toll Free" & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtContact2DirectEmail.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtContact2DirectEmail) & replaceStr)
                End If
                If (Not String.IsNullOrEmpty(txtPrimaryEmail.Text.Trim())) And _
                    (txtPrimaryEmail.Text.Trim() <> txtContact2DirectEmail.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtPrimaryEmail) & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtPrimaryCompanyWebsite.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtPrimaryCompanyWebsite) & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtOtherCompanyWebsite.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtOtherCompanyWebsite) & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtLinkedinCompanyProfileURL.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtLinkedinCompanyProfileURL) & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtFacebookCompanyProfileURL.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtFacebookCompanyProfileURL) & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtLinkedinContact2ProfileURL.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtLinkedinContact2ProfileURL) & replaceStr)
                End If
                If Not String.IsNullOrEmpty(txtPersonSiteOrBlogContact2.Text.Trim()) Then
                    msgBodySB.Append(Encoded(txtPersonSiteOrBlogContact2) & replaceStr & replaceStr)
                End If
                ' Unlike Contact 1, these two breaks are added whether or not a Contact 2
                ' biography follows.
                msgBodySB.Append(replaceStr & replaceStr)
                If Not String.IsNullOrEmpty(txtContact2MiniBiography.Text.Trim()) Then
                    msgBodySB.Append("Contact Person 2 Mini Biography:" & replaceStr)
                    msgBodySB.Append(Encoded(txtContact2MiniBiography) & replaceStr)
                End If
            End If

            ' A comments section appears only when the box is filled.
            If Not String.IsNullOrEmpty(txtComments.Text.Trim()) Then
                msgBodySB.Append(replaceStr & replaceStr)
                msgBodySB.Append("Comments:" & replaceStr)
                msgBodySB.Append(Encoded(txtComments) & replaceStr)
            End If

            msgBodySB.Append(replaceStr & replaceStr)
            msgBodySB.Append("Information Provider:" & replaceStr)

            ' The submitter's name and title line follows the same last-name rule as the contact
            ' lines.
            If Not String.IsNullOrEmpty(txtSubmitterLastName.Text.Trim()) Then
                msgBodySB.Append(Encoded(txtSubmitterFirstName) & " " & Encoded(txtSubmitterLastName) & ", " & _
                                    Encoded(txtSubmitterTitle) & replaceStr)
            Else
                msgBodySB.Append(Encoded(txtSubmitterFirstName) & ", " & _
                                   Encoded(txtSubmitterTitle) & replaceStr)
            End If
            ' The submitter's phone is optional, but the email line below is always written.
            If Not String.IsNullOrEmpty(txtSubmitterPhone.Text.Trim()) Then
                msgBodySB.Append("Tel. " & Encoded(txtSubmitterPhone) & replaceStr)
            End If
            msgBodySB.Append(Encoded(txtSubmitterEmail) & replaceStr)

            msgBodySB.Append(replaceStr & replaceStr) ' space added before the following
            ' SelectedItem is Nothing when a list has no selection. Reading .Text then throws, and
            ' control passes to the general Exception handler before anything is sent.
            msgBodySB.Append("Include Information Provider Among Contacts: " _
                                & rblIncludeMeAsAContact.SelectedItem.Text & replaceStr)
            msgBodySB.Append("JobPro Directory Evaluation Requested: " _
                                & rblSendProviderEval.SelectedItem.Text & replaceStr)
            msgBodySB.Append("Information Provider Requested Copy: " _
                                & rblSendProviderCopyOfFormInfo.SelectedItem.Text)

            ' needed to use Gmail - requires authenication
            If My.Settings.SupplyCredentials = True Then
                ' Explicit credentials are set only when the SupplyCredentials setting is True.
                ' Otherwise the client keeps its default credential behaviour.
                smtp.UseDefaultCredentials = False
                smtp.Credentials = New System.Net.NetworkCredential(My.Settings.UserName, My.Settings.Password)
            End If
            ' The port and host both come from settings. The message is both sent from and
            ' addressed to the administrator's address.
            smtp.Port = My.Settings.smtpPort
            msg.From = New MailAddress(My.Settings.DirectoryAdministrator)
            ' The reply address uses the "First Last <email>" form so replies go to the submitter.
            ' If the email text cannot be parsed, MailAddress throws, and the general Exception
            ' handler runs before any mail is sent.
            msg.ReplyTo = New MailAddress(txtSubmitterFirstName.Text.Trim() & _
                                            " " & txtSubmitterLastName.Text.Trim() & _
                                            " <" & txtSubmitterEmail.Text.Trim() & ">")

            msg.To.Add(My.Settings.DirectoryAdministrator)


            ' Subject example: "JobPro Directory Update from Ann Lee". If the last name is blank,
            ' a trailing space remains.
            msg.Subject = "JobPro Directory Update from " & _
                          txtSubmitterFirstName.Text.Trim() & " " & txtSubmitterLastName.Text.Trim()

            ' Important: Remove the thank you sentence for the directory admin version.
            msgBodySB.Replace(msgStr, "")
            ' Only the thank-you sentence was removed, so the administrator's body still begins
            ' with the four breaks that surrounded it.
            msg.Body = msgBodySB.ToString()
            msg.IsBodyHtml = True
            ' Asks the server for a delivery status notice only if delivery fails. The HTML flag
            ' and this option stay on the message for the second send.
            msg.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
            smtp.DeliveryMethod = SmtpDeliveryMethod.Network
            ' If this send throws an SmtpException, the provider copy is skipped and control goes
            ' to the handler that saves the body to a file.
            smtp.Send(msg)
            ' End of email to directory admin.

            'Email a copy to the information provider (data entry person)
            If rblSendProviderCopyOfFormInfo.SelectedItem.Text = "Yes" Then
                ' The same MailMessage is reused, so the recipient list is cleared before the
                ' submitter is added. The administrator becomes the sender and reply address.
                With msg
                    .To.Clear()
                    .From = New MailAddress(My.Settings.DirectoryAdministrator)
                    .ReplyTo = New MailAddress(My.Settings.DirectoryAdministrator)
                    .To.Add(txtSubmitterFirstName.Text.Trim() & " " _
                            & txtSubmitterLastName.Text.Trim() _
                            & " <" & txtSubmitterEmail.Text.Trim() & ">")
                    ' The provider copy gets its subject from settings rather than the submitter's
                    ' name.
                    .Subject = My.Settings.EmailSubject
                End With ' End With msg
                ' The body for the Information Provider (data entry person)
                providerMsgBodySB = New StringBuilder(String.Empty)
                ' Append a message to the information provider at top of
                ' their copy of the submission.
                providerMsgBodySB.Append(replaceStr & replaceStr)
                ' A trimmed last name is compared with "" here, which has the same effect as the
                ' IsNullOrEmpty checks used above.
                If txtSubmitterLastName.Text.Trim() <> "" Then
                    providerMsgBodySB.Append("Dear " & Encoded(txtSubmitterFirstName) _
                       & " " & Encoded(txtSubmitterLastName) & ",")
                Else
                    providerMsgBodySB.Append("Dear " & Encoded(txtSubmitterFirstName) & ",")
                End If
                providerMsgBodySB.Append(replaceStr & replaceStr)
                providerMsgBodySB.Append("Thank you for submitting your organization for ")
                providerMsgBodySB.Append("inclusion in the JobPro Directory. " & _
                                          "This is a copy of the information you provided:")
                providerMsgBodySB.Append(replaceStr & replaceStr)
                ' Important: Remove the thank you sentence from the information provider version.
                msgBodySB.Replace(replaceStr & replaceStr & msgStr _
                                        & replaceStr & replaceStr, "")
                ' The provider copy is the personal greeting followed by the same body text built
                ' for the administrator.
                providerMsgBodySB.Append(msgBodySB.ToString())
                providerMsgBodySB.Append(replaceStr & replaceStr & replaceStr)
                msg.Body = providerMsgBodySB.ToString()
                ' By this point the administrator's mail has already gone. If this second send
                ' fails, the SmtpException handler still appends the body to the file.
                smtp.Send(msg)
                ' End of Email to the information provider
            End If

            ' On success both labels show the thank-you sentence, timestamp included, on a light
            ' green background.
            lblStatusTop.Text = msgStr
            lblStatusTop.BackColor = System.Drawing.Color.LightGreen
            lblStatusTop.Visible = True
            lblStatusBottom.Text = lblStatusTop.Text
            lblStatusBottom.BackColor = lblStatusTop.BackColor
            lblStatusBottom.Visible = True

        Catch ex As SmtpException
            ' Write submission to file if error in sending
            Dim submissionFilePath As String = Server.MapPath("App_Data\" & My.Settings.SubmittedContentFile)
            ' AppendText creates the file if it does not exist and otherwise adds to its end, so
            ' failed submissions build up in one file. An IOException thrown here or below is not
            ' caught by the sibling IOException handler, which covers only the Try block. It
            ' propagates after Finally runs.
            Dim outputStream As StreamWriter = File.AppendText(submissionFilePath)

            ' The HTML breaks become newlines so the saved record reads as plain text. Any entity
            ' text from HtmlEncode and the non-breaking spaces stay as written.
            msgBodySB.Replace(replaceStr, vbNewLine)
            ' WriteLine ends each saved body with a newline, so consecutive records start on
            ' separate lines.
            outputStream.WriteLine(msgBodySB.ToString())
            outputStream.Close()
            ' can also call Dispose(); have either or both
            outputStream.Dispose()

            ' Then display errors in the web page.
            lblStatusTop.Text = "Thank you for submitting your organization " & datetimeStr & "." & replaceStr _
                & "Your submission has been saved and the directory administrator " _
                & "will notify you when it is added." & replaceStr _
                & replaceStr & "Error Mailing Form Content: " & ex.Message
            ' Both labels turn pink and show the same text. In each error path, the bottom label
            ' copies the top label's text and colour.
            lblStatusTop.BackColor = System.Drawing.Color.LightPink
            lblStatusTop.Visible = True

            lblStatusBottom.Text = lblStatusTop.Text
            lblStatusBottom.BackColor = lblStatusTop.BackColor
            lblStatusBottom.Visible = True

        Catch ex As IOException
            ' Reached for I/O errors raised inside the Try. Unlike the other handlers, this
            ' message does not say the submission was saved.
            lblStatusTop.Text = "Thank you for submitting your organization " & datetimeStr & "." & replaceStr _
                & "The directory administrator will notify you when it is added." & replaceStr _
                & replaceStr & "Error: " & ex.Message
            lblStatusTop.BackColor = System.Drawing.Color.LightPink
            lblStatusTop.Visible = True

            lblStatusBottom.Text = lblStatusTop.Text
            lblStatusBottom.BackColor = lblStatusTop.BackColor
            lblStatusBottom.Visible = True

        Catch ex As Exception
            ' Display errors in the web page.
            lblStatusTop.Text = "Thank you for submitting your organization " & datetimeStr & "." & replaceStr _
                & "Your submission has been saved and the directory administrator " _
                & "will notify you when it is added." & replaceStr _
                & replaceStr & "Error: " & ex.Message
            ' Handles every other failure, such as a missing radio selection or an unparsable
            ' address. It shows the same saved-submission wording as the SMTP handler, but it
            ' writes no file.
            lblStatusTop.BackColor = System.Drawing.Color.LightPink
            lblStatusTop.Visible = True

            lblStatusBottom.Text = lblStatusTop.Text
            lblStatusBottom.BackColor = lblStatusTop.BackColor
            lblStatusBottom.Visible = True

        Finally
            ' Not nec, but could be helpful.
            If Not msg Is Nothing Then
                ' Disposing the message releases its resources whether the sends succeeded or
                ' failed.
                msg.Dispose()
                msg = Nothing
            End If
            ' Disposing the client sends QUIT to the server and closes any open connection.
            smtp.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The whole mail send, including any file fallback, runs synchronously inside this click's
    ''' request.
    ''' </summary>
    Protected Sub btnSubmit_Click(ByVal sender As Object, _
                                  ByVal e As EventArgs) Handles btnSubmit.Click
        SendEmail()

    End Sub

End Class
