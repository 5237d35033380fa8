<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Results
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.numRace = New System.Windows.Forms.NumericUpDown
        Me.lstPrices = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.labError = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'labTrack
        '
        Me.labTrack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.labTrack.Location = New System.Drawing.Point(10, 10)
        Me.labTrack.Size = New System.Drawing.Size(220, 24)
        Me.labTrack.Name = "labTrack"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(240, 14)
        Me.Label1.Size = New System.Drawing.Size(45, 20)
        Me.Label1.Text = "RACE"
        Me.Label1.Name = "Label1"
        '
        'numRace
        '
        Me.numRace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.numRace.Location = New System.Drawing.Point(290, 10)
        Me.numRace.Size = New System.Drawing.Size(60, 24)
        Me.numRace.Name = "numRace"
        '
        'lstPrices
        '
        Me.lstPrices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstPrices.FullRowSelect = True
        Me.lstPrices.Location = New System.Drawing.Point(10, 42)
        Me.lstPrices.Size = New System.Drawing.Size(340, 220)
        Me.lstPrices.View = System.Windows.Forms.View.Details
        Me.lstPrices.Name = "lstPrices"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "POOL"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "COMBINATION"
        Me.ColumnHeader2.Width = 130
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "PRICE"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 100
        '
        'labError
        '
        Me.labError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labError.Location = New System.Drawing.Point(10, 270)
        Me.labError.Size = New System.Drawing.Size(340, 22)
        Me.labError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labError.Name = "labError"
        '
        'Results
        '
        Me.ClientSize = New System.Drawing.Size(360, 302)
        Me.Controls.Add(Me.labTrack)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numRace)
        Me.Controls.Add(Me.lstPrices)
        Me.Controls.Add(Me.labError)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Results"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labTrack As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numRace As System.Windows.Forms.NumericUpDown
    Friend WithEvents lstPrices As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents labError As System.Windows.Forms.Label
End Class
