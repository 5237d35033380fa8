<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SndMsg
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
		Me.SL = New System.Windows.Forms.ToolStripStatusLabel
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.labCharacterCount = New System.Windows.Forms.Label
		Me.labCmy = New System.Windows.Forms.Label
		Me.labGrp = New System.Windows.Forms.Label
		Me.labVen = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.labOrg = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.txtMessage = New System.Windows.Forms.TextBox
		Me.btnClose = New System.Windows.Forms.Button
		Me.btnPreview = New System.Windows.Forms.Button
		Me.btnSend = New System.Windows.Forms.Button
		Me.btnClearText = New System.Windows.Forms.Button
		Me.StatusStrip1.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'StatusStrip1
		'
		Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SL})
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 458)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(492, 22)
		Me.StatusStrip1.SizingGrip = False
		Me.StatusStrip1.TabIndex = 7
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'SL
		'
		Me.SL.Name = "SL"
		Me.SL.Size = New System.Drawing.Size(0, 17)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(5, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 15)
		Me.Label1.TabIndex = 11
		Me.Label1.Text = "Community"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(11, 67)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(94, 15)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "Group"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(31, 88)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(74, 15)
		Me.Label3.TabIndex = 13
		Me.Label3.Text = "Venue"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'labCharacterCount
		'
		Me.labCharacterCount.ForeColor = System.Drawing.Color.Black
		Me.labCharacterCount.Location = New System.Drawing.Point(9, 430)
		Me.labCharacterCount.Name = "labCharacterCount"
		Me.labCharacterCount.Size = New System.Drawing.Size(243, 15)
		Me.labCharacterCount.TabIndex = 16
		Me.labCharacterCount.Text = "Message length:-"
		Me.labCharacterCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'labCmy
		'
		Me.labCmy.BackColor = System.Drawing.Color.White
		Me.labCmy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labCmy.ForeColor = System.Drawing.Color.Black
		Me.labCmy.Location = New System.Drawing.Point(110, 26)
		Me.labCmy.Name = "labCmy"
		Me.labCmy.Size = New System.Drawing.Size(166, 15)
		Me.labCmy.TabIndex = 17
		Me.labCmy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'labGrp
		'
		Me.labGrp.BackColor = System.Drawing.Color.White
		Me.labGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labGrp.ForeColor = System.Drawing.Color.Black
		Me.labGrp.Location = New System.Drawing.Point(110, 68)
		Me.labGrp.Name = "labGrp"
		Me.labGrp.Size = New System.Drawing.Size(166, 15)
		Me.labGrp.TabIndex = 18
		Me.labGrp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'labVen
		'
		Me.labVen.BackColor = System.Drawing.Color.White
		Me.labVen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labVen.ForeColor = System.Drawing.Color.Black
		Me.labVen.Location = New System.Drawing.Point(110, 89)
		Me.labVen.Name = "labVen"
		Me.labVen.Size = New System.Drawing.Size(166, 15)
		Me.labVen.TabIndex = 19
		Me.labVen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(3, 46)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(102, 15)
		Me.Label5.TabIndex = 20
		Me.Label5.Text = "Organization"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'labOrg
		'
		Me.labOrg.BackColor = System.Drawing.Color.White
		Me.labOrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labOrg.ForeColor = System.Drawing.Color.Black
		Me.labOrg.Location = New System.Drawing.Point(110, 47)
		Me.labOrg.Name = "labOrg"
		Me.labOrg.Size = New System.Drawing.Size(166, 15)
		Me.labOrg.TabIndex = 21
		Me.labOrg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.labVen)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.labOrg)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.labCmy)
		Me.GroupBox1.Controls.Add(Me.labGrp)
		Me.GroupBox1.ForeColor = System.Drawing.Color.White
		Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(287, 117)
		Me.GroupBox1.TabIndex = 23
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "SEND MESSAGE TO"
		'
		'txtMessage
		'
		Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.TermGrpsDORLERIA.My.MySettings.Default, "messageText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
		Me.txtMessage.ForeColor = System.Drawing.Color.Black
		Me.txtMessage.Location = New System.Drawing.Point(7, 163)
		Me.txtMessage.Multiline = True
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.Size = New System.Drawing.Size(478, 251)
		Me.txtMessage.TabIndex = 0
		Me.txtMessage.Text = Global.TermGrpsDORLERIA.My.MySettings.Default.messageText
		'
		'btnClose
		'
		Me.btnClose.BackColor = System.Drawing.Color.LightGray
		Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.btnClose.FlatAppearance.BorderSize = 0
		Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
		Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnClose.ForeColor = System.Drawing.Color.Black
		Me.btnClose.Location = New System.Drawing.Point(388, 8)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(97, 112)
		Me.btnClose.TabIndex = 366
		Me.btnClose.Text = "CLOSE"
		Me.btnClose.UseVisualStyleBackColor = False
		'
		'btnPreview
		'
		Me.btnPreview.BackColor = System.Drawing.Color.LightGray
		Me.btnPreview.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.btnPreview.FlatAppearance.BorderSize = 0
		Me.btnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
		Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnPreview.ForeColor = System.Drawing.Color.Black
		Me.btnPreview.Location = New System.Drawing.Point(299, 8)
		Me.btnPreview.Name = "btnPreview"
		Me.btnPreview.Size = New System.Drawing.Size(85, 56)
		Me.btnPreview.TabIndex = 367
		Me.btnPreview.Text = "PREVIEW"
		Me.btnPreview.UseVisualStyleBackColor = False
		'
		'btnSend
		'
		Me.btnSend.BackColor = System.Drawing.Color.LightGray
		Me.btnSend.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.btnSend.FlatAppearance.BorderSize = 0
		Me.btnSend.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
		Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSend.ForeColor = System.Drawing.Color.Black
		Me.btnSend.Location = New System.Drawing.Point(299, 68)
		Me.btnSend.Name = "btnSend"
		Me.btnSend.Size = New System.Drawing.Size(85, 52)
		Me.btnSend.TabIndex = 368
		Me.btnSend.Text = "SEND"
		Me.btnSend.UseVisualStyleBackColor = False
		'
		'btnClearText
		'
		Me.btnClearText.BackColor = System.Drawing.Color.LightGray
		Me.btnClearText.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
		Me.btnClearText.FlatAppearance.BorderSize = 0
		Me.btnClearText.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Indigo
		Me.btnClearText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnClearText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.btnClearText.ForeColor = System.Drawing.Color.Black
		Me.btnClearText.Location = New System.Drawing.Point(379, 420)
		Me.btnClearText.Name = "btnClearText"
		Me.btnClearText.Size = New System.Drawing.Size(106, 32)
		Me.btnClearText.TabIndex = 369
		Me.btnClearText.Text = "CLEAR TEXT"
		Me.btnClearText.UseVisualStyleBackColor = False
		'
		'SndMsg
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(492, 480)
		Me.ControlBox = False
		Me.Controls.Add(Me.btnClearText)
		Me.Controls.Add(Me.btnSend)
		Me.Controls.Add(Me.btnPreview)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.labCharacterCount)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Controls.Add(Me.txtMessage)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Name = "SndMsg"
		Me.StatusStrip1.ResumeLayout(False)
		Me.StatusStrip1.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
	Friend WithEvents SL As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents labCharacterCount As System.Windows.Forms.Label
	Friend WithEvents labCmy As System.Windows.Forms.Label
	Friend WithEvents labGrp As System.Windows.Forms.Label
	Friend WithEvents labVen As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents labOrg As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnPreview As System.Windows.Forms.Button
	Friend WithEvents btnSend As System.Windows.Forms.Button
	Friend WithEvents btnClearText As System.Windows.Forms.Button
End Class
