<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaitDialog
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
        Me.LblWait = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblWait
        '
        Me.LblWait.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblWait.Location = New System.Drawing.Point(6, 20)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(168, 24)
        Me.LblWait.Text = "Please wait..."
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaitDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(180, 64)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblWait)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "WaitDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wait"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblWait As System.Windows.Forms.Label

End Class
