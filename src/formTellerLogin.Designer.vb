<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formTellerLogin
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
        Me.lstVen = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.labResult = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstVen
        '
        Me.lstVen.Location = New System.Drawing.Point(10, 10)
        Me.lstVen.Size = New System.Drawing.Size(200, 160)
        Me.lstVen.Name = "lstVen"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(220, 12)
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "TELLER"
        Me.Label1.Name = "Label1"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(220, 32)
        Me.txtName.Size = New System.Drawing.Size(160, 20)
        Me.txtName.Name = "txtName"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(220, 62)
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "PASSWORD"
        Me.Label2.Name = "Label2"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(220, 82)
        Me.txtPass.Size = New System.Drawing.Size(160, 20)
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Name = "txtPass"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.LightGray
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(220, 120)
        Me.btnSave.Size = New System.Drawing.Size(160, 50)
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Name = "btnSave"
        '
        'labResult
        '
        Me.labResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labResult.Location = New System.Drawing.Point(10, 180)
        Me.labResult.Size = New System.Drawing.Size(370, 22)
        Me.labResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labResult.Name = "labResult"
        '
        'formTellerLogin
        '
        Me.ClientSize = New System.Drawing.Size(390, 212)
        Me.Controls.Add(Me.lstVen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.labResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "formTellerLogin"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstVen As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
