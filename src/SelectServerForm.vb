Public Class SelectServerForm

    Private Sub SelectServerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TbxServer.Text = Form1.DBServer
    End Sub

    ''' <summary>
    ''' The server is the host, with :port where it has one, that Form1_Load puts into the
    ''' service URL.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Form1.DBServer = TbxServer.Text.Trim
        WaitDialog.Show()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
