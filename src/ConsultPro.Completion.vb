Option Strict Off
Option Explicit On

Partial Public Class ConsultPro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Completes the typed text with the first list item that starts with it and selects the added
    ''' part, so the next keystroke replaces the suggestion. The other four KeyUp handlers repeat
    ''' this logic and must be kept in step with it.
    ''' </summary>
    Private Sub cboContact_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContact.KeyUp
        Dim i As Integer, j As Object, k As String, m As String, n As String
        Select Case e.KeyCode
            ' Without this exit, Backspace or Delete would remove the selected suggestion and the
            ' completion would put it straight back, and moving the caret or releasing Shift after
            ' a selection would refill the text and lose the caret. Any other key runs the
            ' completion.
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                n = cboContact.Text     ' Store current text.
                ' FindString matches a prefix without regard to case and returns -1 when no item
                ' matches, leaving the text untouched.
                i = cboContact.FindString(n)      ' Find item that matches.
                If i >= 0 Then          ' If a match was found.
                    j = cboContact.Items.Item(i)     ' Get the matching item.
                    k = CType(cboContact, ListControl).GetItemText(j)
                    ' The matched item starts with the typed text, so its display text is at least
                    ' as long and this cannot run past its end.
                    m = k.Substring(n.Length)     ' Get remaining portion.
                    ' Only the remainder comes from the item, so the user's casing is kept: typing
                    ' "ac" against "Acme" gives "acme" with "me" selected.
                    cboContact.Text = n & m    ' Append remainder.
                    cboContact.SelectionStart = n.Length    ' Select the appended text.
                    cboContact.SelectionLength = m.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboBillingProject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBillingProject.KeyUp
        Dim i As Integer, j As Object, k As String, m As String, n As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                n = cboBillingProject.Text     ' Store current text.
                i = cboBillingProject.FindString(n)      ' Find item that matches.
                If i >= 0 Then          ' If a match was found.
                    j = cboBillingProject.Items.Item(i)     ' Get the matching item.
                    k = CType(cboBillingProject, ListControl).GetItemText(j)
                    m = k.Substring(n.Length)     ' Get remaining portion.
                    cboBillingProject.Text = n & m    ' Append remainder.
                    cboBillingProject.SelectionStart = n.Length    ' Select the appended text.
                    cboBillingProject.SelectionLength = m.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboBillingUser_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBillingUser.KeyUp
        Dim i As Integer, j As Object, k As String, m As String, n As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                n = cboBillingUser.Text     ' Store current text.
                i = cboBillingUser.FindString(n)      ' Find item that matches.
                If i >= 0 Then          ' If a match was found.
                    j = cboBillingUser.Items.Item(i)     ' Get the matching item.
                    k = CType(cboBillingUser, ListControl).GetItemText(j)
                    m = k.Substring(n.Length)     ' Get remaining portion.
                    cboBillingUser.Text = n & m    ' Append remainder.
                    cboBillingUser.SelectionStart = n.Length    ' Select the appended text.
                    cboBillingUser.SelectionLength = m.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboReportingProject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboReportingProject.KeyUp
        Dim i As Integer, j As Object, k As String, m As String, n As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                n = cboReportingProject.Text     ' Store current text.
                i = cboReportingProject.FindString(n)      ' Find item that matches.
                If i >= 0 Then          ' If a match was found.
                    j = cboReportingProject.Items.Item(i)     ' Get the matching item.
                    k = CType(cboReportingProject, ListControl).GetItemText(j)
                    m = k.Substring(n.Length)     ' Get remaining portion.
                    cboReportingProject.Text = n & m    ' Append remainder.
                    cboReportingProject.SelectionStart = n.Length    ' Select the appended text.
                    cboReportingProject.SelectionLength = m.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboContactClient_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContactClient.KeyUp
        Dim i As Integer, j As Object, k As String, m As String, n As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                n = cboContactClient.Text     ' Store current text.
                i = cboContactClient.FindString(n)      ' Find item that matches.
                If i >= 0 Then          ' If a match was found.
                    j = cboContactClient.Items.Item(i)     ' Get the matching item.
                    k = CType(cboContactClient, ListControl).GetItemText(j)
                    m = k.Substring(n.Length)     ' Get remaining portion.
                    cboContactClient.Text = n & m    ' Append remainder.
                    cboContactClient.SelectionStart = n.Length    ' Select the appended text.
                    cboContactClient.SelectionLength = m.Length
                End If
        End Select
    End Sub
End Class
