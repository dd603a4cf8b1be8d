<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectServerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblServer = New System.Windows.Forms.Label()
        Me.TbxServer = New System.Windows.Forms.TextBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblServer
        '
        Me.LblServer.Location = New System.Drawing.Point(6, 8)
        Me.LblServer.Name = "LblServer"
        Me.LblServer.Size = New System.Drawing.Size(228, 18)
        Me.LblServer.Text = "Server"
        '
        'TbxServer
        '
        Me.TbxServer.Location = New System.Drawing.Point(6, 28)
        Me.TbxServer.Name = "TbxServer"
        Me.TbxServer.Size = New System.Drawing.Size(228, 23)
        Me.TbxServer.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.ForeColor = System.Drawing.Color.DarkGreen
        Me.BtnOK.Location = New System.Drawing.Point(6, 62)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(81, 24)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkRed
        Me.BtnCancel.Location = New System.Drawing.Point(153, 62)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(81, 24)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Cancel"
        '
        'SelectServerForm
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(240, 94)
        Me.Controls.Add(Me.LblServer)
        Me.Controls.Add(Me.TbxServer)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "SelectServerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Server"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblServer As System.Windows.Forms.Label
    Friend WithEvents TbxServer As System.Windows.Forms.TextBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button

End Class
