' Builds the HTML account-activity report and handles the input and helper events of the main
' form. GenerateReportFile reads rows from a Report query that is filtered by the reporting combo
' boxes and date pickers, and writes one table row per billable item into the output file. While
' writing, it can also flag each item as billed or paid through its own connection.
' btnInvoiceView_Click opens each file recorded for an invoice code. The remaining handlers format
' and check money, hours and tax-ID text as focus leaves a field, autocomplete the client combo
' boxes, move focus across the split phone fields, and enable or disable the hourly rate according
' to the project type.
Option Explicit On 

Imports System.IO
Imports System.Data.OleDb
Imports System.Text.RegularExpressions


Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the HTML activity report for the selected reporting client, project and dates to
    ''' strFileName. It can also mark the listed items as billed or paid.
    ''' </summary>
    Private Sub GenerateReportFile(ByVal strFileName As String, ByVal Format As String)
        ' The connection opened here is used only by sqlCommand for the billed and paid updates;
        ' the report rows come from the reader that rpt.RunReport returns.
        Dim rpt As New Report
        Dim conn As New OleDbConnection
        Dim oConnection As New Connection
        Dim sqlCommand As New OleDbCommand

        conn = oConnection.OpenConnection()
        sqlCommand.Connection = conn

        rpt.StartDate = dtReportStart.Text
        rpt.EndDate = dtReportEnd.Text
        ' Each display combo box has a parallel ID combo box whose items share the same index, so
        ' the selected display index picks the matching client or project ID.
        rpt.ClientID = cboReportingClientsIDs.Items(cboReportingClients.SelectedIndex)
        rpt.ProjectID = cboReportingProjectIDs.Items(cboReportingProject.SelectedIndex)
        Dim rs As OleDb.OleDbDataReader = rpt.RunReport

        Dim OutFile As StreamWriter
        Dim objProject As New Project
        objProject.ProjectID = cboReportingProjectIDs.Items(cboReportingProject.SelectedIndex)
        ' The project's UserID selects the contact person; a value of zero or less leaves
        ' UserFound False, and the "Your contact is" line is then left out.
        objProject.GetProjectInfo()
        Dim objUser As New User
        Dim UserFound As Boolean = False
        If objProject.UserID > 0 Then
            objUser.UserID = objProject.UserID
            objUser.GetUserInfo()
            UserFound = True
        End If

        ' File.CreateText overwrites any existing file at strFileName. Everything below writes one
        ' HTML document: a header table with dates, client, logo and company address, then an item
        ' table and totals.
        OutFile = File.CreateText(strFileName)
        OutFile.WriteLine("<html>")
        OutFile.WriteLine("<table border=""0"" cellpadding=""0"" width=""100%""><tr><td valign=""top"">")
        OutFile.WriteLine("<b><i><span style='font-size:10.0pt;font-family:""Arial"";mso-bidi-font-family:""Arial"";" & _
                "color:  black()'>ACCOUNT ACTIVITY AND BILLING DETAIL</span></i></b>")

        OutFile.WriteLine("<br/><span style='font-size:8.0pt;" & _
                "font-family:""Arial"";mso-bidi-font-family:""Arial"";color:" & _
                "black'>" & _
                "Date: </span><span style='font-family:Arial'><span style='mso-tab-count:1'></span></span><b><span")

        ' The report date is built from Now as the weekday name, month name, day and four-digit
        ' year, not from the reporting range.
        OutFile.WriteLine("style='font-size:8.0pt;font-family:""Arial"";mso-bidi-font-family:""Arial""; color:black()'>" & WeekdayName(Weekday(Now)) & ", " & MonthName(Month(Now)) & " " & DateAndTime.Day(Now) & ", " & Year(Now) & "</span></b><b><span style='font-size:10.5pt;")
        OutFile.WriteLine("font-family:""Arial"";mso-bidi-font-family:""Arial"";" & _
                "color:black'><o:p></o:p></span>")
        OutFile.WriteLine("</b><br/><span style='font-size:8.0pt;")
        OutFile.WriteLine("font-family:""Arial"";mso-bidi-font-family:""Arial"";color:" & _
                "black'>" & _
                "From: </span><span style='mso-tab-count:1'></span><span")
        OutFile.WriteLine("style='font-size:8.0pt;font-family:""Arial"";mso-bidi-font-family:""Arial"";")
        OutFile.WriteLine("color:  black()'><b>" & dtReportStart.Text & "</b></span>")
        OutFile.WriteLine("</b><br/><span style='font-size:8.0pt;")
        OutFile.WriteLine("font-family:""Arial"";mso-bidi-font-family:""Arial"";color:" & _
                "black'>" & _
                "Through: </span><span style='mso-tab-count:1'></span><span")
        OutFile.WriteLine("style='font-size:8.0pt;font-family:""Arial"";mso-bidi-font-family:""Arial"";")
        OutFile.WriteLine("color:  black()'><b>" & dtReportEnd.Text & "</b></span>")
        OutFile.WriteLine("<br/><br/><br/>")
        OutFile.WriteLine("&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;")
        OutFile.WriteLine(cboReportingClients.Text & "<br/>")

        OutFile.WriteLine("&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;")
        OutFile.WriteLine("</td><td align=""center"">")
        'Put logo on this report.
        If Len(txtLogo.Text) > 0 Then
            OutFile.WriteLine("<img src=""" & txtLogo.Text & """")
            ' A logo wider than 240 or taller than 160 pixels is forced to exactly 240 by 160, so
            ' a 300 by 100 image is stretched rather than scaled in proportion. Smaller images
            ' keep their own size. This reads pbLogo.Image, so the picture box must hold an image
            ' whenever txtLogo has text.
            If pbLogo.Image.Width > 240 Or pbLogo.Image.Height > 160 Then
                OutFile.WriteLine("height=""160"" width=""240"">")
            Else
                OutFile.WriteLine(">")
            End If
        End If

        OutFile.WriteLine("<br/><span style='font-size:8.0pt;font-family:""Arial""'>" & txtCompanyName.Text & "<br/>")
        OutFile.WriteLine(txtAddress1.Text & "<br/>")
        If Len(txtAddress2.Text) > 0 Then
            OutFile.WriteLine(txtAddress2.Text & "<br/>")
        End If
        If Len(txtAddress3.Text) > 0 Then
            OutFile.WriteLine(txtAddress3.Text & "<br/>")
        End If
        OutFile.WriteLine(txtCity.Text & " " & txtState.Text & " " & txtZip.Text & "</span>")
        OutFile.WriteLine("</td></tr>")
        OutFile.WriteLine("<tr><td></td><td>")
        OutFile.WriteLine("<br/>")
        If UserFound Then
            OutFile.WriteLine("<b><i>Your contact is:</i></b><br/>&nbsp;" & objUser.FirstName & " " & objUser.LastName)
        End If
        OutFile.WriteLine("</td></tr>")

        OutFile.WriteLine("<tr><td><span style='font-size:8.0pt'><b>Project:</b>&nbsp;" & cboReportingProject.Text & "</span><br/>")

        ' The PO number shown is the output path with ".html" removed, so "Q1.html" shows as "Q1";
        ' any folder part of the path stays in the text.
        OutFile.WriteLine("<td><span style='font-size:8.0pt'><b>Your PO #:&nbsp;</b> " & Replace(strFileName, ".html", "") & "</span><br/>&nbsp;")
        OutFile.WriteLine("</td></tr>")

        OutFile.WriteLine("<tr><td colspan=""2""><span style='font-size:8.0pt'><b>Billing Instructions:&nbsp;</span></td></tr>")
        OutFile.WriteLine("</table><br/><table width=""100%"">")
        OutFile.WriteLine("<tr><td><span style='font-size:8.0pt'><b>ID</span></td><td><span style='font-size:8.0pt'><b>By</span></td><td><span style='font-size:8.0pt'><b>Billed On</span></td><td><span style='font-size:8.0pt'><b>Qty</span></td><td><span style='font-size:8.0pt'><b>Rate</span></td><td><span style='font-size:8.0pt'><b>Amount</span></td><td><span style='font-size:8.0pt'><b>Description</span></td><td><span style='font-size:8.0pt'><b>Notes</span></td></tr>")
        ' monthlyTotal collects the per-row fees, totalHours the rounded hours, and estimateTotal
        ' the estimate of the last fixed-rate row read. FixedOrHourly starts as "Hourly" and
        ' decides how the rate, amount and final fee are shown.
        Dim monthlyTotal As Decimal = 0
        Dim numHours As Double = 0
        Dim estimateTotal As Double
        Dim fee As Decimal
        Dim FixedOrHourly As String = "Hourly"
        Dim totalHours As Double = 0
        If rs.HasRows Then
            While rs.Read

                ' Once any row is of type "Fixed Rate", FixedOrHourly stays "Fixed" for the rest
                ' of the loop. Rows written earlier keep their rate and amount, and later rows
                ' show "n/a".
                If rs("Type") = "Fixed Rate" Then
                    FixedOrHourly = "Fixed"
                    estimateTotal = rs("Estimate")
                End If

                OutFile.WriteLine("<tr>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                OutFile.WriteLine(rs("ItemID"))
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                If Not IsDBNull(rs("FirstName")) Then
                    ' The By column holds upper-cased initials: a first name "ann" and a last name
                    ' "lee" give "A L". Null name parts are skipped.
                    OutFile.WriteLine(rs("FirstName").ToString.Substring(0, 1).ToUpper & " ")
                End If
                ' The middle initial is read inside Try, so any error from that field, such as an
                ' empty value that Substring cannot cut, just leaves the initial out.
                Try
                    If Not IsDBNull(rs("MiddleInit")) Then
                        OutFile.WriteLine(rs("MiddleInit").ToString.Substring(0, 1).ToUpper & " ")
                    End If
                Catch
                End Try
                If Not IsDBNull(rs("LastName")) Then
                    OutFile.WriteLine(rs("LastName").ToString.Substring(0, 1).ToUpper)
                End If
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                ' BillDate is written as month/day/year without zero padding, so the ninth day of
                ' the third month shows as "3/9/" followed by the year.
                OutFile.WriteLine(Month(rs("BillDate")) & "/" & DateAndTime.Day(rs("BillDate")) & "/" & Year(rs("BillDate")))
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                ' Hours are shown rounded to two places, and that rounded value is what goes into
                ' totalHours. A row with no hours adds nothing and leaves its Qty cell empty.
                If Len(rs("NumHours")) > 0 Then
                    numHours = rs("NumHours")
                    OutFile.WriteLine(Math.Round(numHours, 2))
                    totalHours += Math.Round(numHours, 2)
                End If
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                If FixedOrHourly = "Fixed" Then
                    OutFile.WriteLine("n/a")
                ElseIf Len(rs("HourlyRate")) > 0 Then
                    OutFile.WriteLine(CDec(rs("HourlyRate")).ToString("c"))
                End If
                OutFile.WriteLine("</span></td>")
                ' The fee uses the row's unrounded hours, not the rounded value shown in the Qty
                ' column. For example, a rate of "$85.00" and 1.25 hours gives 106.25. A row with
                ' no rate adds nothing.
                If Len(rs("HourlyRate")) > 0 Then fee = Replace(rs("HourlyRate"), "$", "") * rs("NumHours") Else fee = 0
                ' Fees are added for every row, fixed-rate rows included, but monthlyTotal is
                ' printed only when no fixed-rate row was found.
                monthlyTotal += fee
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                If FixedOrHourly = "Fixed" Then
                    OutFile.WriteLine("n/a")
                ElseIf Len(fee) > 0 Then
                    OutFile.WriteLine(fee.ToString("c"))
                End If
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                OutFile.WriteLine(rs("Description"))
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("<td><span style='font-size:8.0pt'>")
                OutFile.WriteLine(rs("BillableItems.Notes"))
                OutFile.WriteLine("</span></td>")
                OutFile.WriteLine("</tr>")

                ' Items are flagged one at a time as they are written, using their ItemID. If the
                ' loop fails partway, rows already written stay flagged and later rows do not.
                If chkMarkInvoiced.Checked Then
                    sqlCommand.CommandText = "Update BillableItems set Billed = true where ItemID = " & rs("ItemID")
                    sqlCommand.ExecuteNonQuery()

                End If
                If chkMarkPaid.Checked Then
                    sqlCommand.CommandText = "Update BillableItems set Paid = true where ItemID = " & rs("ItemID")
                    sqlCommand.ExecuteNonQuery()
                End If

            End While
        End If
        OutFile.WriteLine("<tr><td colspan=8>&nbsp;</td></tr>")
        ' Total hours are a sum of values rounded per row, so two rows of 0.333 hours show 0.33
        ' each and total 0.66.
        OutFile.WriteLine("<tr><td colspan=5 align=right><span style='font-size:8.0pt'><strong>Total Hours for this billing period:</strong></span></td>")
        OutFile.WriteLine("<td colspan=3 align=left><span style='font-size:8.0pt'>")
        OutFile.WriteLine(totalHours)
        OutFile.WriteLine("</span></td></tr>")
        OutFile.WriteLine("<tr><td colspan=8>&nbsp;</td></tr>")
        OutFile.WriteLine("<tr><td colspan=5 align=right><span style='font-size:8.0pt'><strong>Fees for this billing period:</strong></span></td>")
        OutFile.WriteLine("<td colspan=3 align=left><span style='font-size:8.0pt'>$")
        ' For a fixed-rate report, the fee line shows the last fixed row's Estimate instead of the
        ' sum of the row fees. For example, an estimate of 5000 prints "$5000.00" whatever the
        ' hours were.
        If FixedOrHourly = "Fixed" Then
            OutFile.WriteLine(estimateTotal.ToString("0.00"))
        Else
            OutFile.WriteLine(monthlyTotal.ToString("0.00"))
        End If
        OutFile.WriteLine("</span></td></tr>")
        OutFile.WriteLine("<tr><td colspan=8>&nbsp;</td></tr>")
        OutFile.WriteLine("<tr><td colspan=8>&nbsp;</td></tr>")
        OutFile.WriteLine("<tr><td colspan=8>&nbsp;</td></tr>")
        OutFile.WriteLine("<tr><td colspan=8>&nbsp;</td></tr>")
        OutFile.WriteLine("<tr><td colspan=8><span style='font-size:8.0pt'><i>The total of your previous invoices may be different based upon discounts and/or other related fees not accounted for in this report.<br/><br/>")
        OutFile.WriteLine("This summary of your account represents transactions occuring on your project(s) for the above dates.  It is our goal, through our our open-book billing policy, to completely and accurately document and disclose the time and associated fees related to your account.  We hope the contents of this report achieve this goal; however, if you have questions regarding any of the above material, please do not hesitate to call.")
        OutFile.WriteLine("</i></span></td></tr>")
        OutFile.WriteLine("</table></html>")

        ' The file is closed before the reader and the connection, so the HTML is flushed even
        ' though the database cleanup comes after it.
        OutFile.Close()
        rs.Close()
        oConnection.CloseConnection()

    End Sub


    ''' <summary>
    ''' Returns True unless the report name is empty or only blanks. It sets or clears the error
    ''' marker on txtReportName so the marker always matches the result.
    ''' </summary>
    Private Function ValidtoRunReport() As Boolean

        ValidtoRunReport = True

        'Validate Report Name
        If Len(Trim(txtReportName.Text)) = 0 Then
            ErrorProvider.SetError(txtReportName, "Please provide a Report Name.")
            ValidtoRunReport = False
        Else
            ErrorProvider.SetError(txtReportName, "")
        End If


    End Function


    Private Sub btnInvoiceView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvoiceView.Click
        Dim rs As OleDb.OleDbDataReader
        Dim conn As New OleDbConnection
        Dim oConnection As New Connection
        Dim oCommand As New OleDbCommand

        ' Nothing happens when no invoice code is typed or selected. The code is passed as a query
        ' parameter, and Process.Start opens every FileName row found with the program registered
        ' for that file type.
        If Len(cboInvoice.Text) > 0 Then
            conn = oConnection.OpenConnection()
            oCommand.Connection = conn
            oCommand.CommandText = "Select FileName from Invoice where InvoiceCode = ?"
            oCommand.Parameters.Add("@InvoiceCode", OleDbType.VarWChar).Value = cboInvoice.Text
            ' With CommandBehavior.CloseConnection, closing the reader also closes the connection
            ' it runs on.
            rs = oCommand.ExecuteReader(CommandBehavior.CloseConnection)

            If rs.HasRows Then
                While rs.Read
                    Process.Start(rs("FileName"))
                End While
            End If

            rs.Close()
            oConnection.CloseConnection()


        End If

    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application, including any other windows that are still
    ''' open, such as the About box.
    ''' </summary>
    Private Sub ConsultPro_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Application.Exit()

    End Sub


    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim abt As New About

        abt.Show()
    End Sub


    ''' <summary>
    ''' The client's default rate is copied into the hourly rate only when that box is empty, so a
    ''' rate the user typed is never replaced. Any error, for example no client selected so the
    ''' index is -1, is swallowed and leaves the box unchanged.
    ''' </summary>
    Private Sub cboProjectClient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProjectClient.SelectedIndexChanged
        Try
            If Len(txtHourlyRate.Text) = 0 Then

                Dim objClient As New Client
                objClient.ClientID = cboProjectClientIDs.Items(cboProjectClient.SelectedIndex)
                objClient.GetClientInfo()

                txtHourlyRate.Text = CDec(objClient.Defaultrate).ToString("c")
                objClient = Nothing
            End If
        Catch
        Finally

        End Try
    End Sub

    Private Sub txtClientTaxID_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClientTaxID.LostFocus
        ' A tax ID longer than three characters with no hyphen gets one after its second
        ' character, so "123456789" becomes "12-3456789". Shorter text, or text that already has a
        ' hyphen, is left as it is.
        If Not Len(txtClientTaxID.Text) <= 3 Then
            If InStr(txtClientTaxID.Text, "-") = 0 Then
                txtClientTaxID.Text = txtClientTaxID.Text.Substring(0, 2) & "-" & txtClientTaxID.Text.Substring(2, Len(txtClientTaxID.Text) - 2)
            End If
        End If
    End Sub

    Private Sub txtDefaultRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDefaultRate.LostFocus
        If Len(txtDefaultRate.Text) > 0 Then
            Dim Pattern As String
            ' The pattern takes up to three digits with an optional two-place decimal, or four or
            ' more digits with optional thousands commas and up to three decimal places. Either
            ' form may start with "$". "85", "$85.00" and "1,250.5" pass, but "85.5" fails.
            Pattern = "^\$?(\d{1,3},?(\d{3},?)*\d{3}(\.\d{1,3})?|\d{1,3}(\.\d{2})?)$"

            Dim isMatch As Boolean = Regex.IsMatch(txtDefaultRate.Text, Pattern)
            If isMatch = True Then
                ' A matching value is rewritten in currency format, so "85" becomes "$85.00" under
                ' a US culture. Because "$85.00" matches the pattern again, leaving the field a
                ' second time keeps the same text.
                txtDefaultRate.Text = CDec(txtDefaultRate.Text).ToString("c")


            Else

                ' On a mismatch the text is kept, and focus is sent back so the user must correct
                ' it.
                MsgBox("Please enter the hourly rate as a number.")
                txtDefaultRate.Focus()

            End If
        End If

    End Sub

    Private Sub cboClients_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboClients.KeyUp
        Dim intFoundAt As Integer
        Dim strSelectedText As String
        Dim strFullText As String
        Dim objSelectedItem As Object
        Dim strTyped As String


        ' Backspace falls through to the end with no action, so deleting text is not undone by a
        ' new completion; arrow keys and Delete return at once.
        Select Case e.KeyCode
            Case Keys.Back
            Case Keys.Left
                Return
            Case Keys.Right
                Return
            Case Keys.Up
                Return
            Case Keys.Delete
                Return
            Case Keys.Down
                Return
            Case Else

                strTyped = cboClients.Text 'entire text
                ' FindString finds the first item starting with the typed text, ignoring case. The
                ' typed part is kept and only the rest is appended and selected, so typing "ac"
                ' with an item "Acme" shows "acme" with "me" highlighted, and the next keystroke
                ' replaces the suggestion.
                intFoundAt = cboClients.FindString(strTyped)

                If intFoundAt >= 0 Then
                    objSelectedItem = cboClients.Items(intFoundAt)
                    strFullText = cboClients.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)
                    'set combo box’s text
                    cboClients.Text = strTyped & strSelectedText
                    'select the added part
                    cboClients.SelectionStart = strTyped.Length
                    cboClients.SelectionLength = strSelectedText.Length

                    ' Pressing Enter after a completion runs the same handler as choosing an item
                    ' from the list.
                    If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
                        cboClients_SelectionChangeCommitted(sender, e)
                    End If

                End If

                Return
        End Select

    End Sub

    Private Sub txtProjectType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProjectType.SelectedIndexChanged
        ' Fixed-rate projects have no hourly rate, so the rate box is disabled and grayed. Any
        ' other type enables it again and copies the project-type box's background color.
        If txtProjectType.Text = "Fixed Rate" Then
            txtHourlyRate.Enabled = False
            txtHourlyRate.BackColor = Drawing.Color.Gray

        Else
            txtHourlyRate.Enabled = True
            txtHourlyRate.BackColor = txtProjectType.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same check and currency rewrite as the default rate, applied to the project estimate; "1000"
    ''' becomes "$1,000.00" under a US culture.
    ''' </summary>
    Private Sub txtEstimate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEstimate.LostFocus
        If Len(txtEstimate.Text) > 0 Then
            Dim Pattern As String
            Pattern = "^\$?(\d{1,3},?(\d{3},?)*\d{3}(\.\d{1,3})?|\d{1,3}(\.\d{2})?)$"

            Dim isMatch As Boolean = Regex.IsMatch(txtEstimate.Text, Pattern)
            If isMatch = True Then
                txtEstimate.Text = CDec(txtEstimate.Text).ToString("c")


            Else

                MsgBox("Please enter the Estimate as a number.")
                txtEstimate.Focus()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each three-character part of a phone or fax number moves focus to the next part once three
    ''' characters are typed, so a number can be entered without tabbing.
    ''' </summary>
    Private Sub txtHomePhoneAC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHomePhoneAC.KeyUp
        If Len(txtHomePhoneAC.Text) = 3 Then
            txtHomePhone123.Focus()
        End If

    End Sub

    Private Sub txtHomePhone123_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHomePhone123.KeyUp
        If Len(txtHomePhone123.Text) = 3 Then
            txtHomePhone4567.Focus()
        End If
    End Sub

    Private Sub txtCellPhoneAC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCellPhoneAC.KeyUp
        If Len(txtCellPhoneAC.Text) = 3 Then
            txtCellPhone123.Focus()
        End If
    End Sub

    Private Sub txtCellPhone123_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCellPhone123.KeyUp
        If Len(txtCellPhone123.Text) = 3 Then
            txtCellPhone4567.Focus()
        End If
    End Sub

    Private Sub txtWorkPhoneAC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWorkPhoneAC.KeyUp
        If Len(txtWorkPhoneAC.Text) = 3 Then
            txtWorkPhone123.Focus()
        End If
    End Sub

    Private Sub txtWorkPhone123_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWorkPhone123.KeyUp
        If Len(txtWorkPhone123.Text) = 3 Then
            txtWorkPhone4567.Focus()
        End If
    End Sub

    Private Sub txtFaxAC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFaxAC.KeyUp
        If Len(txtFaxAC.Text) = 3 Then
            txtFax123.Focus()
        End If
    End Sub

    Private Sub txtFax123_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFax123.KeyUp
        If Len(txtFax123.Text) = 3 Then
            txtFax4567.Focus()
        End If
    End Sub

    Private Sub txtBillingHours_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBillingHours.LostFocus
        ' Valid hours are shown with two decimals, so "1.5" becomes "1.50". An empty or
        ' non-numeric value shows a message and sends focus back.
        If IsNumeric(txtBillingHours.Text) And Len(txtBillingHours.Text) > 0 Then
            txtBillingHours.Text = Format(CDbl(txtBillingHours.Text), "0.00")
        Else
            MsgBox("Please enter a numeric value for Billing Hours.")
            txtBillingHours.Focus()

        End If
    End Sub

    Private Sub cboProjectClient_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProjectClient.KeyUp
        Dim intFoundAt As Integer
        Dim strSelectedText As String
        Dim strFullText As String
        Dim objSelectedItem As Object
        Dim strTyped As String


        Select Case e.KeyCode
            Case Keys.Back
            Case Keys.Left
                Return
            Case Keys.Right
                Return
            Case Keys.Up
                Return
            Case Keys.Delete
                Return
            Case Keys.Down
                Return
            Case Else

                ' Same prefix autocomplete as for cboClients, applied to the project client list;
                ' here Enter runs no extra handler.
                strTyped = cboProjectClient.Text 'entire text
                intFoundAt = cboProjectClient.FindString(strTyped)

                If intFoundAt >= 0 Then
                    objSelectedItem = cboProjectClient.Items(intFoundAt)
                    strFullText = cboProjectClient.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)
                    'set combo box’s text
                    cboProjectClient.Text = strTyped & strSelectedText
                    'select the added part
                    cboProjectClient.SelectionStart = strTyped.Length
                    cboProjectClient.SelectionLength = strSelectedText.Length

                    If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
                    End If

                End If

                Return
        End Select

    End Sub

    Private Sub cboReportingClients_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboReportingClients.KeyUp

        Dim intFoundAt As Integer
        Dim strSelectedText As String
        Dim strFullText As String
        Dim objSelectedItem As Object
        Dim strTyped As String


        Select Case e.KeyCode
            Case Keys.Back
            Case Keys.Left
                Return
            Case Keys.Right
                Return
            Case Keys.Up
                Return
            Case Keys.Delete
                Return
            Case Keys.Down
                Return
            Case Else

                ' Same prefix autocomplete, applied to the reporting client list whose selected
                ' index GenerateReportFile uses to find the client ID.
                strTyped = cboReportingClients.Text 'entire text
                intFoundAt = cboReportingClients.FindString(strTyped)

                If intFoundAt >= 0 Then
                    objSelectedItem = cboReportingClients.Items(intFoundAt)
                    strFullText = cboReportingClients.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)
                    'set combo box’s text
                    cboReportingClients.Text = strTyped & strSelectedText
                    'select the added part
                    cboReportingClients.SelectionStart = strTyped.Length
                    cboReportingClients.SelectionLength = strSelectedText.Length

                    If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
                    End If

                End If

                Return
        End Select

    End Sub
End Class
