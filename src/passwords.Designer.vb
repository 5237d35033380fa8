<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class passwords
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPass1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPass2 = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.labResult = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "NEW PASSWORD"
        Me.Label1.Name = "Label1"
        '
        'txtPass1
        '
        Me.txtPass1.Location = New System.Drawing.Point(130, 10)
        Me.txtPass1.Size = New System.Drawing.Size(160, 20)
        Me.txtPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass1.Name = "txtPass1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 44)
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "AGAIN"
        Me.Label2.Name = "Label2"
        '
        'txtPass2
        '
        Me.txtPass2.Location = New System.Drawing.Point(130, 40)
        Me.txtPass2.Size = New System.Drawing.Size(160, 20)
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass2.Name = "txtPass2"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.LightGray
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(130, 72)
        Me.btnSave.Size = New System.Drawing.Size(160, 40)
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Name = "btnSave"
        '
        'labResult
        '
        Me.labResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labResult.Location = New System.Drawing.Point(10, 122)
        Me.labResult.Size = New System.Drawing.Size(280, 22)
        Me.labResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labResult.Name = "labResult"
        '
        'passwords
        '
        Me.ClientSize = New System.Drawing.Size(300, 154)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPass1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPass2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.labResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "passwords"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPass1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPass2 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
