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
        Dim intFoundAt As Integer, objSelectedItem As Object, strFullText As String, strSelectedText As String, strTyped As String
        Select Case e.KeyCode
            ' Without this exit, Backspace or Delete would remove the selected suggestion and the
            ' completion would put it straight back, and moving the caret or releasing Shift after
            ' a selection would refill the text and lose the caret. Any other key runs the
            ' completion.
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                strTyped = cboContact.Text     ' Store current text.
                ' FindString matches a prefix without regard to case and returns -1 when no item
                ' matches, leaving the text untouched.
                intFoundAt = cboContact.FindString(strTyped)      ' Find item that matches.
                If intFoundAt >= 0 Then          ' If a match was found.
                    objSelectedItem = cboContact.Items.Item(intFoundAt)     ' Get the matching item.
                    strFullText = cboContact.GetItemText(objSelectedItem)
                    ' The matched item starts with the typed text, so its display text is at least
                    ' as long and this cannot run past its end.
                    strSelectedText = strFullText.Substring(strTyped.Length)     ' Get remaining portion.
                    ' Only the remainder comes from the item, so the user's casing is kept: typing
                    ' "ac" against "Acme" gives "acme" with "me" selected.
                    cboContact.Text = strTyped & strSelectedText    ' Append remainder.
                    cboContact.SelectionStart = strTyped.Length    ' Select the appended text.
                    cboContact.SelectionLength = strSelectedText.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboBillingProject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBillingProject.KeyUp
        Dim intFoundAt As Integer, objSelectedItem As Object, strFullText As String, strSelectedText As String, strTyped As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                strTyped = cboBillingProject.Text     ' Store current text.
                intFoundAt = cboBillingProject.FindString(strTyped)      ' Find item that matches.
                If intFoundAt >= 0 Then          ' If a match was found.
                    objSelectedItem = cboBillingProject.Items.Item(intFoundAt)     ' Get the matching item.
                    strFullText = cboBillingProject.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)     ' Get remaining portion.
                    cboBillingProject.Text = strTyped & strSelectedText    ' Append remainder.
                    cboBillingProject.SelectionStart = strTyped.Length    ' Select the appended text.
                    cboBillingProject.SelectionLength = strSelectedText.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboBillingUser_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBillingUser.KeyUp
        Dim intFoundAt As Integer, objSelectedItem As Object, strFullText As String, strSelectedText As String, strTyped As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                strTyped = cboBillingUser.Text     ' Store current text.
                intFoundAt = cboBillingUser.FindString(strTyped)      ' Find item that matches.
                If intFoundAt >= 0 Then          ' If a match was found.
                    objSelectedItem = cboBillingUser.Items.Item(intFoundAt)     ' Get the matching item.
                    strFullText = cboBillingUser.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)     ' Get remaining portion.
                    cboBillingUser.Text = strTyped & strSelectedText    ' Append remainder.
                    cboBillingUser.SelectionStart = strTyped.Length    ' Select the appended text.
                    cboBillingUser.SelectionLength = strSelectedText.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboReportingProject_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboReportingProject.KeyUp
        Dim intFoundAt As Integer, objSelectedItem As Object, strFullText As String, strSelectedText As String, strTyped As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                strTyped = cboReportingProject.Text     ' Store current text.
                intFoundAt = cboReportingProject.FindString(strTyped)      ' Find item that matches.
                If intFoundAt >= 0 Then          ' If a match was found.
                    objSelectedItem = cboReportingProject.Items.Item(intFoundAt)     ' Get the matching item.
                    strFullText = cboReportingProject.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)     ' Get remaining portion.
                    cboReportingProject.Text = strTyped & strSelectedText    ' Append remainder.
                    cboReportingProject.SelectionStart = strTyped.Length    ' Select the appended text.
                    cboReportingProject.SelectionLength = strSelectedText.Length
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same completion as cboContact_KeyUp.
    ''' </summary>
    Private Sub cboContactClient_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContactClient.KeyUp
        Dim intFoundAt As Integer, objSelectedItem As Object, strFullText As String, strSelectedText As String, strTyped As String
        Select Case e.KeyCode
            Case Keys.Delete, Keys.Back, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.ShiftKey ' Exit if a delete, back, arrow, Home, End or Shift key was pressed
                Exit Sub
            Case Else
                strTyped = cboContactClient.Text     ' Store current text.
                intFoundAt = cboContactClient.FindString(strTyped)      ' Find item that matches.
                If intFoundAt >= 0 Then          ' If a match was found.
                    objSelectedItem = cboContactClient.Items.Item(intFoundAt)     ' Get the matching item.
                    strFullText = cboContactClient.GetItemText(objSelectedItem)
                    strSelectedText = strFullText.Substring(strTyped.Length)     ' Get remaining portion.
                    cboContactClient.Text = strTyped & strSelectedText    ' Append remainder.
                    cboContactClient.SelectionStart = strTyped.Length    ' Select the appended text.
                    cboContactClient.SelectionLength = strSelectedText.Length
                End If
        End Select
    End Sub
End Class
