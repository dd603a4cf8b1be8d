Public Class InputUserForm

    ''' <summary>
    ''' Only an ID that the service's user list holds logs in; any other keeps the dialog open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim ID As String = TbxUserID.Text.Trim
        If Not Form1.UserList.Contains(ID) Then
            MsgBox("Not Found this User ID.")
            TbxUserID.Focus()
            Exit Sub
        End If

        Form1.UserID = ID
        WaitDialog.Show()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
