<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class exportFile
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
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.labResult = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "START DATE"
        Me.Label1.Name = "Label1"
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStart.Location = New System.Drawing.Point(110, 10)
        Me.dtpStart.Size = New System.Drawing.Size(140, 20)
        Me.dtpStart.Name = "dtpStart"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 44)
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "END DATE"
        Me.Label2.Name = "Label2"
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpEnd.Location = New System.Drawing.Point(110, 40)
        Me.dtpEnd.Size = New System.Drawing.Size(140, 20)
        Me.dtpEnd.Name = "dtpEnd"
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.LightGray
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Location = New System.Drawing.Point(10, 74)
        Me.btnExport.Size = New System.Drawing.Size(120, 40)
        Me.btnExport.Text = "EXPORT"
        Me.btnExport.UseVisualStyleBackColor = False
        Me.btnExport.Name = "btnExport"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightGray
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(140, 74)
        Me.btnClose.Size = New System.Drawing.Size(110, 40)
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        Me.btnClose.Name = "btnClose"
        '
        'labResult
        '
        Me.labResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labResult.Location = New System.Drawing.Point(10, 124)
        Me.labResult.Size = New System.Drawing.Size(380, 22)
        Me.labResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labResult.Name = "labResult"
        '
        'exportFile
        '
        Me.ClientSize = New System.Drawing.Size(400, 156)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.labResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "exportFile"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents labResult As System.Windows.Forms.Label
End Class
