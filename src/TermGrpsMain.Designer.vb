<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TermGrpsMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lstVen = New System.Windows.Forms.ListBox()
        Me.btnGrp = New System.Windows.Forms.Button()
        Me.btnDateSummary = New System.Windows.Forms.Button()
        Me.btnTransactions = New System.Windows.Forms.Button()
        Me.btnCashReport = New System.Windows.Forms.Button()
        Me.btnVenueList = New System.Windows.Forms.Button()
        Me.btnTransactionsVenue = New System.Windows.Forms.Button()
        Me.btnDayReport = New System.Windows.Forms.Button()
        Me.btnCashReportSummary = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnBetView = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn10 = New System.Windows.Forms.Button()
        Me.grpCommunity = New System.Windows.Forms.GroupBox()
        Me.grpReports = New System.Windows.Forms.GroupBox()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btnEntries = New System.Windows.Forms.Button()
        Me.btnVenTotals = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnExportReport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lstUsers = New System.Windows.Forms.ListBox()
        Me.btnConference = New System.Windows.Forms.Button()
        Me.grpFunctions = New System.Windows.Forms.GroupBox()
        Me.btnSendMessage = New System.Windows.Forms.Button()
        Me.btnTellerVenue = New System.Windows.Forms.Button()
        Me.btnResetGrpPassword = New System.Windows.Forms.Button()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.grpSelections = New System.Windows.Forms.GroupBox()
        Me.lstInfo = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labEventdate = New System.Windows.Forms.Label()
        Me.grpTracks = New System.Windows.Forms.GroupBox()
        Me.lstCids = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.lstTid = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.NetResize1 = New Softgroup.NetResize.NetResize(Me.components)
        Me.grpRaceOfficial = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labBankBalance = New System.Windows.Forms.Label()
        Me.btnPoolTotals = New System.Windows.Forms.Button()
        Me.txtRace = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTid = New System.Windows.Forms.TextBox()
        Me.btnRof = New System.Windows.Forms.Button()
        Me.labNrs = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.numRace = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.labError = New System.Windows.Forms.Label()
        Me.exportTimer = New System.Windows.Forms.Timer(Me.components)
        Me.InactivityTimer = New System.Windows.Forms.Timer(Me.components)
        Me.chkDailyExport = New System.Windows.Forms.CheckBox()
        Me.dtp = New System.Windows.Forms.DateTimePicker()
        Me.labInactive = New System.Windows.Forms.Label()
        Me.balanceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.grpCommunity.SuspendLayout()
        Me.grpReports.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpFunctions.SuspendLayout()
        Me.grpSelections.SuspendLayout()
        Me.grpTracks.SuspendLayout()
        CType(Me.NetResize1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRaceOfficial.SuspendLayout()
        CType(Me.numRace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstVen
        '
        Me.lstVen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstVen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVen.ForeColor = System.Drawing.Color.Black
        Me.lstVen.FormattingEnabled = True
        Me.lstVen.ItemHeight = 15
        Me.lstVen.Location = New System.Drawing.Point(16, 79)
        Me.lstVen.Name = "lstVen"
        Me.lstVen.Size = New System.Drawing.Size(356, 212)
        Me.lstVen.TabIndex = 254
        '
        'btnGrp
        '
        Me.btnGrp.BackColor = System.Drawing.SystemColors.Control
        Me.btnGrp.FlatAppearance.BorderSize = 0
        Me.btnGrp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnGrp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGrp.ForeColor = System.Drawing.Color.Black
        Me.btnGrp.Location = New System.Drawing.Point(16, 27)
        Me.btnGrp.Name = "btnGrp"
        Me.btnGrp.Size = New System.Drawing.Size(356, 46)
        Me.btnGrp.TabIndex = 391
        Me.btnGrp.Text = "CLEAR SELECTIONS"
        Me.btnGrp.UseVisualStyleBackColor = False
        '
        'btnDateSummary
        '
        Me.btnDateSummary.BackColor = System.Drawing.Color.LightGray
        Me.btnDateSummary.FlatAppearance.BorderSize = 0
        Me.btnDateSummary.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnDateSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDateSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDateSummary.ForeColor = System.Drawing.Color.Black
        Me.btnDateSummary.Location = New System.Drawing.Point(170, 135)
        Me.btnDateSummary.Name = "btnDateSummary"
        Me.btnDateSummary.Size = New System.Drawing.Size(155, 52)
        Me.btnDateSummary.TabIndex = 390
        Me.btnDateSummary.Text = "DATE SUMMARY"
        Me.btnDateSummary.UseVisualStyleBackColor = False
        '
        'btnTransactions
        '
        Me.btnTransactions.BackColor = System.Drawing.Color.LightGray
        Me.btnTransactions.FlatAppearance.BorderSize = 0
        Me.btnTransactions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnTransactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransactions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnTransactions.ForeColor = System.Drawing.Color.Black
        Me.btnTransactions.Location = New System.Drawing.Point(13, 135)
        Me.btnTransactions.Name = "btnTransactions"
        Me.btnTransactions.Size = New System.Drawing.Size(155, 52)
        Me.btnTransactions.TabIndex = 389
        Me.btnTransactions.Text = "TRANSACTIONS"
        Me.btnTransactions.UseVisualStyleBackColor = False
        '
        'btnCashReport
        '
        Me.btnCashReport.BackColor = System.Drawing.Color.LightGray
        Me.btnCashReport.FlatAppearance.BorderSize = 0
        Me.btnCashReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnCashReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCashReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCashReport.ForeColor = System.Drawing.Color.Black
        Me.btnCashReport.Location = New System.Drawing.Point(13, 81)
        Me.btnCashReport.Name = "btnCashReport"
        Me.btnCashReport.Size = New System.Drawing.Size(155, 52)
        Me.btnCashReport.TabIndex = 388
        Me.btnCashReport.Text = "CASH REPORT"
        Me.btnCashReport.UseVisualStyleBackColor = False
        '
        'btnVenueList
        '
        Me.btnVenueList.BackColor = System.Drawing.Color.LightGray
        Me.btnVenueList.FlatAppearance.BorderSize = 0
        Me.btnVenueList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnVenueList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVenueList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnVenueList.ForeColor = System.Drawing.Color.Black
        Me.btnVenueList.Location = New System.Drawing.Point(13, 27)
        Me.btnVenueList.Name = "btnVenueList"
        Me.btnVenueList.Size = New System.Drawing.Size(155, 52)
        Me.btnVenueList.TabIndex = 387
        Me.btnVenueList.Text = "VENUE LIST"
        Me.btnVenueList.UseVisualStyleBackColor = False
        '
        'btnTransactionsVenue
        '
        Me.btnTransactionsVenue.BackColor = System.Drawing.Color.LightGray
        Me.btnTransactionsVenue.FlatAppearance.BorderSize = 0
        Me.btnTransactionsVenue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnTransactionsVenue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransactionsVenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnTransactionsVenue.ForeColor = System.Drawing.Color.Black
        Me.btnTransactionsVenue.Location = New System.Drawing.Point(170, 27)
        Me.btnTransactionsVenue.Name = "btnTransactionsVenue"
        Me.btnTransactionsVenue.Size = New System.Drawing.Size(155, 52)
        Me.btnTransactionsVenue.TabIndex = 386
        Me.btnTransactionsVenue.Text = "VENUE SUMMARY"
        Me.btnTransactionsVenue.UseVisualStyleBackColor = False
        '
        'btnDayReport
        '
        Me.btnDayReport.BackColor = System.Drawing.Color.LightGray
        Me.btnDayReport.FlatAppearance.BorderSize = 0
        Me.btnDayReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnDayReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDayReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDayReport.ForeColor = System.Drawing.Color.Black
        Me.btnDayReport.Location = New System.Drawing.Point(13, 189)
        Me.btnDayReport.Name = "btnDayReport"
        Me.btnDayReport.Size = New System.Drawing.Size(155, 52)
        Me.btnDayReport.TabIndex = 385
        Me.btnDayReport.Text = "DAY REPORT"
        Me.btnDayReport.UseVisualStyleBackColor = False
        '
        'btnCashReportSummary
        '
        Me.btnCashReportSummary.BackColor = System.Drawing.Color.LightGray
        Me.btnCashReportSummary.FlatAppearance.BorderSize = 0
        Me.btnCashReportSummary.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnCashReportSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCashReportSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnCashReportSummary.ForeColor = System.Drawing.Color.Black
        Me.btnCashReportSummary.Location = New System.Drawing.Point(170, 81)
        Me.btnCashReportSummary.Name = "btnCashReportSummary"
        Me.btnCashReportSummary.Size = New System.Drawing.Size(155, 52)
        Me.btnCashReportSummary.TabIndex = 384
        Me.btnCashReportSummary.Text = "CASH SUMMARY"
        Me.btnCashReportSummary.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightGray
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(327, 27)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(155, 52)
        Me.btnClose.TabIndex = 383
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnBetView
        '
        Me.btnBetView.BackColor = System.Drawing.Color.LightGray
        Me.btnBetView.FlatAppearance.BorderSize = 0
        Me.btnBetView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnBetView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBetView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnBetView.ForeColor = System.Drawing.Color.Black
        Me.btnBetView.Location = New System.Drawing.Point(13, 243)
        Me.btnBetView.Name = "btnBetView"
        Me.btnBetView.Size = New System.Drawing.Size(155, 52)
        Me.btnBetView.TabIndex = 382
        Me.btnBetView.Text = "BETVIEW"
        Me.btnBetView.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.LightGray
        Me.btn9.FlatAppearance.BorderSize = 0
        Me.btn9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.Black
        Me.btn9.Location = New System.Drawing.Point(327, 135)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(155, 52)
        Me.btn9.TabIndex = 381
        Me.btn9.UseVisualStyleBackColor = False
        '
        'btn10
        '
        Me.btn10.BackColor = System.Drawing.Color.LightGray
        Me.btn10.FlatAppearance.BorderSize = 0
        Me.btn10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btn10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn10.ForeColor = System.Drawing.Color.Black
        Me.btn10.Location = New System.Drawing.Point(327, 189)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(155, 52)
        Me.btn10.TabIndex = 380
        Me.btn10.UseVisualStyleBackColor = False
        '
        'grpCommunity
        '
        Me.grpCommunity.Controls.Add(Me.lstVen)
        Me.grpCommunity.Controls.Add(Me.btnGrp)
        Me.grpCommunity.ForeColor = System.Drawing.Color.Black
        Me.grpCommunity.Location = New System.Drawing.Point(14, 12)
        Me.grpCommunity.Name = "grpCommunity"
        Me.grpCommunity.Size = New System.Drawing.Size(386, 300)
        Me.grpCommunity.TabIndex = 394
        Me.grpCommunity.TabStop = False
        Me.grpCommunity.Text = "GROUP / VENUES"
        '
        'grpReports
        '
        Me.grpReports.Controls.Add(Me.btn1)
        Me.grpReports.Controls.Add(Me.btnEntries)
        Me.grpReports.Controls.Add(Me.btnVenTotals)
        Me.grpReports.Controls.Add(Me.Button2)
        Me.grpReports.Controls.Add(Me.btnTransactionsVenue)
        Me.grpReports.Controls.Add(Me.btnBetView)
        Me.grpReports.Controls.Add(Me.btnClose)
        Me.grpReports.Controls.Add(Me.btn9)
        Me.grpReports.Controls.Add(Me.btnDateSummary)
        Me.grpReports.Controls.Add(Me.btnCashReportSummary)
        Me.grpReports.Controls.Add(Me.btn10)
        Me.grpReports.Controls.Add(Me.btnTransactions)
        Me.grpReports.Controls.Add(Me.btnDayReport)
        Me.grpReports.Controls.Add(Me.btnVenueList)
        Me.grpReports.Controls.Add(Me.btnCashReport)
        Me.grpReports.ForeColor = System.Drawing.Color.Black
        Me.grpReports.Location = New System.Drawing.Point(413, 12)
        Me.grpReports.Name = "grpReports"
        Me.grpReports.Size = New System.Drawing.Size(494, 300)
        Me.grpReports.TabIndex = 395
        Me.grpReports.TabStop = False
        Me.grpReports.Text = "VIEW / PRINT REPORTS"
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.LightGray
        Me.btn1.FlatAppearance.BorderSize = 0
        Me.btn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.Black
        Me.btn1.Location = New System.Drawing.Point(327, 83)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(155, 48)
        Me.btn1.TabIndex = 394
        Me.btn1.UseVisualStyleBackColor = False
        '
        'btnEntries
        '
        Me.btnEntries.BackColor = System.Drawing.Color.LightGray
        Me.btnEntries.FlatAppearance.BorderSize = 0
        Me.btnEntries.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnEntries.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnEntries.ForeColor = System.Drawing.Color.Black
        Me.btnEntries.Location = New System.Drawing.Point(170, 189)
        Me.btnEntries.Name = "btnEntries"
        Me.btnEntries.Size = New System.Drawing.Size(155, 52)
        Me.btnEntries.TabIndex = 393
        Me.btnEntries.Text = "ENTRIES"
        Me.btnEntries.UseVisualStyleBackColor = False
        '
        'btnVenTotals
        '
        Me.btnVenTotals.BackColor = System.Drawing.Color.LightGray
        Me.btnVenTotals.FlatAppearance.BorderSize = 0
        Me.btnVenTotals.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnVenTotals.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVenTotals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnVenTotals.ForeColor = System.Drawing.Color.Black
        Me.btnVenTotals.Location = New System.Drawing.Point(327, 243)
        Me.btnVenTotals.Name = "btnVenTotals"
        Me.btnVenTotals.Size = New System.Drawing.Size(155, 52)
        Me.btnVenTotals.TabIndex = 392
        Me.btnVenTotals.Text = "VEN TOTALS"
        Me.btnVenTotals.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(170, 243)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(155, 52)
        Me.Button2.TabIndex = 392
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnExportReport
        '
        Me.btnExportReport.BackColor = System.Drawing.Color.LightGray
        Me.btnExportReport.FlatAppearance.BorderSize = 0
        Me.btnExportReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnExportReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExportReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnExportReport.ForeColor = System.Drawing.Color.Black
        Me.btnExportReport.Location = New System.Drawing.Point(12, 18)
        Me.btnExportReport.Name = "btnExportReport"
        Me.btnExportReport.Size = New System.Drawing.Size(161, 57)
        Me.btnExportReport.TabIndex = 394
        Me.btnExportReport.Text = "EXPORT REPORT"
        Me.btnExportReport.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.lstUsers)
        Me.GroupBox1.Controls.Add(Me.btnConference)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(925, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 395)
        Me.GroupBox1.TabIndex = 396
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CHAT ROOMS"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 4
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Indigo
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(16, 69)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 39)
        Me.Button1.TabIndex = 392
        Me.Button1.Text = "CONFIGURATION"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lstUsers
        '
        Me.lstUsers.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.lstUsers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstUsers.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstUsers.ForeColor = System.Drawing.Color.White
        Me.lstUsers.FormattingEnabled = True
        Me.lstUsers.ItemHeight = 15
        Me.lstUsers.Location = New System.Drawing.Point(190, 27)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.Size = New System.Drawing.Size(225, 272)
        Me.lstUsers.TabIndex = 254
        '
        'btnConference
        '
        Me.btnConference.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.btnConference.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnConference.FlatAppearance.BorderSize = 4
        Me.btnConference.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Indigo
        Me.btnConference.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConference.ForeColor = System.Drawing.Color.White
        Me.btnConference.Location = New System.Drawing.Point(16, 27)
        Me.btnConference.Name = "btnConference"
        Me.btnConference.Size = New System.Drawing.Size(168, 39)
        Me.btnConference.TabIndex = 391
        Me.btnConference.Text = "CONFERENCE"
        Me.btnConference.UseVisualStyleBackColor = False
        '
        'grpFunctions
        '
        Me.grpFunctions.Controls.Add(Me.btnSendMessage)
        Me.grpFunctions.Controls.Add(Me.btnTellerVenue)
        Me.grpFunctions.Controls.Add(Me.btnResetGrpPassword)
        Me.grpFunctions.Controls.Add(Me.btnReport)
        Me.grpFunctions.Controls.Add(Me.btnExportReport)
        Me.grpFunctions.Controls.Add(Me.btnReset)
        Me.grpFunctions.ForeColor = System.Drawing.Color.Black
        Me.grpFunctions.Location = New System.Drawing.Point(723, 358)
        Me.grpFunctions.Name = "grpFunctions"
        Me.grpFunctions.Size = New System.Drawing.Size(185, 402)
        Me.grpFunctions.TabIndex = 398
        Me.grpFunctions.TabStop = False
        Me.grpFunctions.Text = "FUNCTIONS"
        '
        'btnSendMessage
        '
        Me.btnSendMessage.BackColor = System.Drawing.Color.LightGray
        Me.btnSendMessage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnSendMessage.FlatAppearance.BorderSize = 0
        Me.btnSendMessage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnSendMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSendMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSendMessage.ForeColor = System.Drawing.Color.Black
        Me.btnSendMessage.Location = New System.Drawing.Point(12, 136)
        Me.btnSendMessage.Name = "btnSendMessage"
        Me.btnSendMessage.Size = New System.Drawing.Size(161, 57)
        Me.btnSendMessage.TabIndex = 399
        Me.btnSendMessage.Text = "SEND MESSAGE"
        Me.btnSendMessage.UseVisualStyleBackColor = False
        '
        'btnTellerVenue
        '
        Me.btnTellerVenue.BackColor = System.Drawing.Color.LightGray
        Me.btnTellerVenue.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnTellerVenue.FlatAppearance.BorderSize = 0
        Me.btnTellerVenue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnTellerVenue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTellerVenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnTellerVenue.ForeColor = System.Drawing.Color.Black
        Me.btnTellerVenue.Location = New System.Drawing.Point(12, 195)
        Me.btnTellerVenue.Name = "btnTellerVenue"
        Me.btnTellerVenue.Size = New System.Drawing.Size(161, 57)
        Me.btnTellerVenue.TabIndex = 398
        Me.btnTellerVenue.Text = "SETUP TELLER"
        Me.btnTellerVenue.UseVisualStyleBackColor = False
        '
        'btnResetGrpPassword
        '
        Me.btnResetGrpPassword.BackColor = System.Drawing.Color.LightGray
        Me.btnResetGrpPassword.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnResetGrpPassword.FlatAppearance.BorderSize = 0
        Me.btnResetGrpPassword.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnResetGrpPassword.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResetGrpPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnResetGrpPassword.ForeColor = System.Drawing.Color.Black
        Me.btnResetGrpPassword.Location = New System.Drawing.Point(12, 314)
        Me.btnResetGrpPassword.Name = "btnResetGrpPassword"
        Me.btnResetGrpPassword.Size = New System.Drawing.Size(161, 57)
        Me.btnResetGrpPassword.TabIndex = 397
        Me.btnResetGrpPassword.Text = "GROUP PASSWORD"
        Me.btnResetGrpPassword.UseVisualStyleBackColor = False
        '
        'btnReport
        '
        Me.btnReport.BackColor = System.Drawing.Color.LightGray
        Me.btnReport.FlatAppearance.BorderSize = 0
        Me.btnReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnReport.ForeColor = System.Drawing.Color.Black
        Me.btnReport.Location = New System.Drawing.Point(12, 254)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(161, 57)
        Me.btnReport.TabIndex = 396
        Me.btnReport.Text = "REPORT MODE"
        Me.btnReport.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.LightGray
        Me.btnReset.FlatAppearance.BorderSize = 0
        Me.btnReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnReset.ForeColor = System.Drawing.Color.Black
        Me.btnReset.Location = New System.Drawing.Point(12, 77)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(161, 57)
        Me.btnReset.TabIndex = 395
        Me.btnReset.Text = "RESET TRACK"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'grpSelections
        '
        Me.grpSelections.Controls.Add(Me.lstInfo)
        Me.grpSelections.Controls.Add(Me.Label3)
        Me.grpSelections.Controls.Add(Me.labEventdate)
        Me.grpSelections.ForeColor = System.Drawing.Color.Black
        Me.grpSelections.Location = New System.Drawing.Point(15, 358)
        Me.grpSelections.Name = "grpSelections"
        Me.grpSelections.Size = New System.Drawing.Size(387, 189)
        Me.grpSelections.TabIndex = 399
        Me.grpSelections.TabStop = False
        Me.grpSelections.Text = "DISPLAY"
        '
        'lstInfo
        '
        Me.lstInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstInfo.ForeColor = System.Drawing.Color.Black
        Me.lstInfo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstInfo.Location = New System.Drawing.Point(16, 86)
        Me.lstInfo.MultiSelect = False
        Me.lstInfo.Name = "lstInfo"
        Me.lstInfo.Scrollable = False
        Me.lstInfo.ShowGroups = False
        Me.lstInfo.Size = New System.Drawing.Size(356, 88)
        Me.lstInfo.TabIndex = 385
        Me.lstInfo.UseCompatibleStateImageBehavior = False
        Me.lstInfo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 160
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 300
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 384
        Me.Label3.Text = "EVENT DATE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labEventdate
        '
        Me.labEventdate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labEventdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labEventdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEventdate.ForeColor = System.Drawing.Color.Black
        Me.labEventdate.Location = New System.Drawing.Point(16, 46)
        Me.labEventdate.Name = "labEventdate"
        Me.labEventdate.Size = New System.Drawing.Size(356, 28)
        Me.labEventdate.TabIndex = 248
        Me.labEventdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpTracks
        '
        Me.grpTracks.Controls.Add(Me.lstCids)
        Me.grpTracks.Controls.Add(Me.lstTid)
        Me.grpTracks.ForeColor = System.Drawing.Color.Black
        Me.grpTracks.Location = New System.Drawing.Point(414, 358)
        Me.grpTracks.Name = "grpTracks"
        Me.grpTracks.Size = New System.Drawing.Size(297, 402)
        Me.grpTracks.TabIndex = 401
        Me.grpTracks.TabStop = False
        Me.grpTracks.Text = "AVAILABLE TRACKS"
        '
        'lstCids
        '
        Me.lstCids.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lstCids.ForeColor = System.Drawing.Color.Black
        Me.lstCids.FullRowSelect = True
        Me.lstCids.Location = New System.Drawing.Point(27, 39)
        Me.lstCids.Name = "lstCids"
        Me.lstCids.Size = New System.Drawing.Size(242, 331)
        Me.lstCids.TabIndex = 374
        Me.lstCids.UseCompatibleStateImageBehavior = False
        Me.lstCids.View = System.Windows.Forms.View.Details
        Me.lstCids.Visible = False
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "cid"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Name"
        '
        'lstTid
        '
        Me.lstTid.BackColor = System.Drawing.Color.White
        Me.lstTid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTid.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader8})
        Me.lstTid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lstTid.ForeColor = System.Drawing.Color.Black
        Me.lstTid.FullRowSelect = True
        Me.lstTid.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstTid.HideSelection = False
        Me.lstTid.Location = New System.Drawing.Point(12, 18)
        Me.lstTid.Name = "lstTid"
        Me.lstTid.Size = New System.Drawing.Size(277, 369)
        Me.lstTid.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstTid.TabIndex = 375
        Me.lstTid.UseCompatibleStateImageBehavior = False
        Me.lstTid.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 45
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 165
        '
        'NetResize1
        '
        Me.NetResize1.ParentControl = Me
        '
        'grpRaceOfficial
        '
        Me.grpRaceOfficial.Controls.Add(Me.Label6)
        Me.grpRaceOfficial.Controls.Add(Me.labBankBalance)
        Me.grpRaceOfficial.Controls.Add(Me.btnPoolTotals)
        Me.grpRaceOfficial.Controls.Add(Me.txtRace)
        Me.grpRaceOfficial.Controls.Add(Me.Label2)
        Me.grpRaceOfficial.Controls.Add(Me.Label1)
        Me.grpRaceOfficial.Controls.Add(Me.txtTid)
        Me.grpRaceOfficial.Controls.Add(Me.btnRof)
        Me.grpRaceOfficial.Controls.Add(Me.labNrs)
        Me.grpRaceOfficial.Controls.Add(Me.Label45)
        Me.grpRaceOfficial.Controls.Add(Me.numRace)
        Me.grpRaceOfficial.Controls.Add(Me.Label40)
        Me.grpRaceOfficial.Controls.Add(Me.btnResult)
        Me.grpRaceOfficial.ForeColor = System.Drawing.Color.Black
        Me.grpRaceOfficial.Location = New System.Drawing.Point(16, 562)
        Me.grpRaceOfficial.Name = "grpRaceOfficial"
        Me.grpRaceOfficial.Size = New System.Drawing.Size(386, 198)
        Me.grpRaceOfficial.TabIndex = 403
        Me.grpRaceOfficial.TabStop = False
        Me.grpRaceOfficial.Text = "RACE OFFICIAL"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(248, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 13)
        Me.Label6.TabIndex = 421
        Me.Label6.Text = "BANK BALANCE"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labBankBalance
        '
        Me.labBankBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labBankBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.labBankBalance.ForeColor = System.Drawing.Color.Black
        Me.labBankBalance.Location = New System.Drawing.Point(251, 31)
        Me.labBankBalance.Name = "labBankBalance"
        Me.labBankBalance.Size = New System.Drawing.Size(120, 22)
        Me.labBankBalance.TabIndex = 420
        Me.labBankBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPoolTotals
        '
        Me.btnPoolTotals.BackColor = System.Drawing.Color.LightGray
        Me.btnPoolTotals.FlatAppearance.BorderSize = 0
        Me.btnPoolTotals.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnPoolTotals.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPoolTotals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPoolTotals.ForeColor = System.Drawing.Color.Black
        Me.btnPoolTotals.Location = New System.Drawing.Point(15, 19)
        Me.btnPoolTotals.Name = "btnPoolTotals"
        Me.btnPoolTotals.Size = New System.Drawing.Size(160, 34)
        Me.btnPoolTotals.TabIndex = 415
        Me.btnPoolTotals.Text = "POOL TOTALS"
        Me.btnPoolTotals.UseVisualStyleBackColor = False
        '
        'txtRace
        '
        Me.txtRace.BackColor = System.Drawing.Color.White
        Me.txtRace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRace.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRace.ForeColor = System.Drawing.Color.Black
        Me.txtRace.Location = New System.Drawing.Point(274, 84)
        Me.txtRace.Name = "txtRace"
        Me.txtRace.Size = New System.Drawing.Size(45, 23)
        Me.txtRace.TabIndex = 411
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(216, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 414
        Me.Label2.Text = "TID"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(274, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 413
        Me.Label1.Text = "RACE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTid
        '
        Me.txtTid.BackColor = System.Drawing.Color.White
        Me.txtTid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTid.ForeColor = System.Drawing.Color.Black
        Me.txtTid.Location = New System.Drawing.Point(219, 84)
        Me.txtTid.Name = "txtTid"
        Me.txtTid.Size = New System.Drawing.Size(49, 23)
        Me.txtTid.TabIndex = 410
        '
        'btnRof
        '
        Me.btnRof.BackColor = System.Drawing.Color.LightGray
        Me.btnRof.FlatAppearance.BorderSize = 0
        Me.btnRof.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnRof.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRof.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRof.ForeColor = System.Drawing.Color.Black
        Me.btnRof.Location = New System.Drawing.Point(14, 59)
        Me.btnRof.Name = "btnRof"
        Me.btnRof.Size = New System.Drawing.Size(160, 51)
        Me.btnRof.TabIndex = 412
        Me.btnRof.Text = "NOTIFY RACE OFFICIAL"
        Me.btnRof.UseVisualStyleBackColor = False
        '
        'labNrs
        '
        Me.labNrs.BackColor = System.Drawing.SystemColors.Control
        Me.labNrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.labNrs.ForeColor = System.Drawing.Color.Black
        Me.labNrs.Location = New System.Drawing.Point(301, 147)
        Me.labNrs.Name = "labNrs"
        Me.labNrs.Size = New System.Drawing.Size(69, 41)
        Me.labNrs.TabIndex = 409
        Me.labNrs.Text = "0"
        Me.labNrs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(212, 120)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 24)
        Me.Label45.TabIndex = 408
        Me.Label45.Text = "RACE"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numRace
        '
        Me.numRace.BackColor = System.Drawing.SystemColors.Control
        Me.numRace.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numRace.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.numRace.ForeColor = System.Drawing.Color.Black
        Me.numRace.Location = New System.Drawing.Point(216, 150)
        Me.numRace.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRace.Name = "numRace"
        Me.numRace.Size = New System.Drawing.Size(60, 40)
        Me.numRace.TabIndex = 406
        Me.numRace.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numRace.ThousandsSeparator = True
        Me.numRace.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.numRace.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(282, 143)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 41)
        Me.Label40.TabIndex = 407
        Me.Label40.Text = "of"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnResult
        '
        Me.btnResult.BackColor = System.Drawing.Color.LightGray
        Me.btnResult.FlatAppearance.BorderSize = 0
        Me.btnResult.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnResult.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnResult.ForeColor = System.Drawing.Color.Black
        Me.btnResult.Location = New System.Drawing.Point(14, 126)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(160, 57)
        Me.btnResult.TabIndex = 390
        Me.btnResult.Text = "RACE  PRICES"
        Me.btnResult.UseVisualStyleBackColor = False
        '
        'labError
        '
        Me.labError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labError.ForeColor = System.Drawing.Color.Black
        Me.labError.Location = New System.Drawing.Point(207, 328)
        Me.labError.Name = "labError"
        Me.labError.Size = New System.Drawing.Size(441, 22)
        Me.labError.TabIndex = 404
        Me.labError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'exportTimer
        '
        Me.exportTimer.Interval = 30000
        '
        'chkDailyExport
        '
        Me.chkDailyExport.AutoSize = True
        Me.chkDailyExport.ForeColor = System.Drawing.Color.Black
        Me.chkDailyExport.Location = New System.Drawing.Point(654, 332)
        Me.chkDailyExport.Name = "chkDailyExport"
        Me.chkDailyExport.Size = New System.Drawing.Size(133, 17)
        Me.chkDailyExport.TabIndex = 420
        Me.chkDailyExport.Text = "DAILY EXPORT TIME"
        Me.chkDailyExport.UseVisualStyleBackColor = True
        '
        'dtp
        '
        Me.dtp.CustomFormat = ""
        Me.dtp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp.Location = New System.Drawing.Point(793, 326)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(114, 26)
        Me.dtp.TabIndex = 422
        Me.dtp.Value = New Date(2014, 6, 10, 8, 45, 0, 0)
        '
        'labInactive
        '
        Me.labInactive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.labInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInactive.ForeColor = System.Drawing.Color.Black
        Me.labInactive.Location = New System.Drawing.Point(30, 328)
        Me.labInactive.Name = "labInactive"
        Me.labInactive.Size = New System.Drawing.Size(171, 22)
        Me.labInactive.TabIndex = 423
        Me.labInactive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'balanceTimer
        '
        Me.balanceTimer.Interval = 1000
        '
        'TermGrpsMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(923, 772)
        Me.ControlBox = False
        Me.Controls.Add(Me.labInactive)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.chkDailyExport)
        Me.Controls.Add(Me.labError)
        Me.Controls.Add(Me.grpTracks)
        Me.Controls.Add(Me.grpSelections)
        Me.Controls.Add(Me.grpFunctions)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpReports)
        Me.Controls.Add(Me.grpCommunity)
        Me.Controls.Add(Me.grpRaceOfficial)
        Me.Name = "TermGrpsMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TermGrps WASP - IOM HUB-Management V 4.0.0"
        Me.grpCommunity.ResumeLayout(False)
        Me.grpReports.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpFunctions.ResumeLayout(False)
        Me.grpSelections.ResumeLayout(False)
        Me.grpTracks.ResumeLayout(False)
        CType(Me.NetResize1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRaceOfficial.ResumeLayout(False)
        Me.grpRaceOfficial.PerformLayout()
        CType(Me.numRace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstVen As System.Windows.Forms.ListBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBetView As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents btnTransactionsVenue As System.Windows.Forms.Button
    Friend WithEvents btnDayReport As System.Windows.Forms.Button
    Friend WithEvents btnCashReportSummary As System.Windows.Forms.Button
    Friend WithEvents btnTransactions As System.Windows.Forms.Button
    Friend WithEvents btnCashReport As System.Windows.Forms.Button
    Friend WithEvents btnVenueList As System.Windows.Forms.Button
    Friend WithEvents btnGrp As System.Windows.Forms.Button
    Friend WithEvents btnDateSummary As System.Windows.Forms.Button
    Friend WithEvents grpCommunity As System.Windows.Forms.GroupBox
    Friend WithEvents grpReports As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lstUsers As System.Windows.Forms.ListBox
    Friend WithEvents btnConference As System.Windows.Forms.Button
    Friend WithEvents btnExportReport As System.Windows.Forms.Button
    Friend WithEvents btnEntries As Button
    Friend WithEvents btnVenTotals As Button
    Friend WithEvents grpFunctions As GroupBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents grpSelections As System.Windows.Forms.GroupBox
    Friend WithEvents lstInfo As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labEventdate As System.Windows.Forms.Label
    Friend WithEvents grpTracks As System.Windows.Forms.GroupBox
    Friend WithEvents lstCids As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As Windows.Forms.ColumnHeader
    Friend WithEvents NetResize1 As Softgroup.NetResize.NetResize
    Friend WithEvents grpRaceOfficial As Windows.Forms.GroupBox
    Friend WithEvents btnResult As Windows.Forms.Button
    Friend WithEvents labError As Windows.Forms.Label
    Friend WithEvents btn1 As Button
    Friend WithEvents btnReport As Windows.Forms.Button
    Friend WithEvents exportTimer As Timer
    Friend WithEvents InactivityTimer As Timer
    Friend WithEvents chkDailyExport As CheckBox
    Friend WithEvents dtp As DateTimePicker
    Friend WithEvents lstTid As ListView
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents Label45 As Label
    Friend WithEvents numRace As NumericUpDown
    Friend WithEvents Label40 As Label
    Friend WithEvents labNrs As Label
    Friend WithEvents txtRace As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTid As TextBox
    Friend WithEvents btnRof As Button
    Friend WithEvents btnResetGrpPassword As Button
    Friend WithEvents btnTellerVenue As Button
    Friend WithEvents btnSendMessage As Button
    Friend WithEvents btnPoolTotals As Button
    Friend WithEvents labInactive As Label
    Friend WithEvents balanceTimer As Timer
    Friend WithEvents Label6 As Label
    Friend WithEvents labBankBalance As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents pnlReports As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents chkDollar As CheckBox
End Class
