<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formPoolTotals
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
        Me.labTrack = New System.Windows.Forms.Label
        Me.lstPools = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.labError = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'labTrack
        '
        Me.labTrack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.labTrack.Location = New System.Drawing.Point(10, 10)
        Me.labTrack.Size = New System.Drawing.Size(260, 24)
        Me.labTrack.Name = "labTrack"
        '
        'lstPools
        '
        Me.lstPools.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstPools.FullRowSelect = True
        Me.lstPools.Location = New System.Drawing.Point(10, 42)
        Me.lstPools.Size = New System.Drawing.Size(260, 200)
        Me.lstPools.View = System.Windows.Forms.View.Details
        Me.lstPools.Name = "lstPools"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "POOL"
        Me.ColumnHeader1.Width = 110
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "TOTAL"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 120
        '
        'labError
        '
        Me.labError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labError.Location = New System.Drawing.Point(10, 250)
        Me.labError.Size = New System.Drawing.Size(260, 22)
        Me.labError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labError.Name = "labError"
        '
        'formPoolTotals
        '
        Me.ClientSize = New System.Drawing.Size(280, 282)
        Me.Controls.Add(Me.labTrack)
        Me.Controls.Add(Me.lstPools)
        Me.Controls.Add(Me.labError)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "formPoolTotals"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labTrack As System.Windows.Forms.Label
    Friend WithEvents lstPools As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents labError As System.Windows.Forms.Label
End Class
