''' <summary>
''' Main window of a WinForms client that signs a user into a community web service, then lets them
''' pick a venue or track and open reports, exports and admin forms. Load builds the helper forms
''' and calls GetGrp, which repeats a login dialog until the user's organization and group are found
''' in the community data, then starts the timers, restores the report mode, fills the venue list
''' through SelectGroup and loads tracks. Nearly all methods share module-level state (cmy, cy, odx,
''' gdx, vdx, tid, ven, lid) instead of parameters, so GetGrp must set odx and gdx before anything
''' indexes cy.org. The inactivity timer reruns the whole login when the user stays idle past the
''' group's limit, and the balance timer polls the organization's bank balance.
''' </summary>
Public Class TermGrpsMain

    ''' <summary>
    ''' Source of system idle time, polled once a second by InactivityTimer_Tick.
    ''' </summary>
    Private _inactiveTimeRetriever As cIdleTime
    ''' <summary>
    ''' Idle limit in minutes, copied from the group's idl field by GetGrp and SelectGroup; the tick
    ''' handler compares it as idleMinutes * 60 seconds, so idl = 10 forces a new login after more
    ''' than 600 idle seconds.
    ''' </summary>
    Private idleMinutes As Integer = 0
    ''' <summary>
    ''' Replaced by getTracks with the full track list and by SelectTid with a single track; later
    ''' handlers read only tk.trk(0).
    ''' </summary>
    Private tk As New VELBERO.Tracks
    Private ds As DataSet
    ''' <summary>
    ''' exp and pnt are recreated by several handlers, while msg is one instance reused as a modal
    ''' dialog.
    ''' </summary>
    Private exp As New exportFile, pnt As New Reports, msg As New SndMsg
    Public b(13) As TextBox, InedaBypass As Boolean = False

    Private Sub TermGrpsMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        _inactiveTimeRetriever = New cIdleTime
        Softgroup.NetResize.License.LicenseName = "YOUR-NETRESIZE-LICENSE-NAME"
        Softgroup.NetResize.License.LicenseUser = "YOUR-NETRESIZE-LICENSE-USER"
        Softgroup.NetResize.License.LicenseKey = "YOUR-NETRESIZE-LICENSE-KEY"

        NetResize1.MinimumSize = New Drawing.Size(20, 20)
        Me.Size = New Size(941, 796)


        ' Creates the PDF folder and its Images subfolder together when the main folder is absent.
        If Not IO.Directory.Exists(pdfPath) Then
            IO.Directory.CreateDirectory(pdfPath)
            IO.Directory.CreateDirectory(pdfPath & "\Images")
        End If
        dat = wsd.getAxsDate
        ' qes must exist before GetGrp, which uses it for every login prompt.
        qes = New Question

        ' Blocks until a login succeeds; a cancel or an exception inside it ends the application.
        ' The forms created below are first instances for the toggle handlers, which check
        ' IsHandleCreated before deciding to close or recreate.
        GetGrp()
        wgm = New waitngForm
        mfm = New formTellerLogin
        fod = New formPoolTotals
        epw = New passwords
        exp = New exportFile
        rfm = New Results


    End Sub

    Private Sub TermGrpsMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Persists settings such as reportMode, which SetReportMode writes on each change.
        My.Settings.Save()
    End Sub
#Region "Action Routine"
    ''' <summary>
    ''' Clears all selection indexes and SignedIn, then loops on the login dialog. Each pass picks a
    ''' service endpoint from the community name, loads the community, checks the user's level and
    ''' looks up their organization and group. On success it copies the group's settings into shared
    ''' state, starts both timers, titles the window and loads the venues and tracks.
    ''' </summary>
    Sub GetGrp()

        Dim oIdx As Integer = 0
        Dim gIdx As Integer = 0
        Dim edate As String = ""

        odx = -1
        gdx = -1
        vdx = -1
        SignedIn = False

        Dim user As String = ""
        Dim pass As String = ""
        Dim Found As Boolean = False
        Try

            Do
                labError.Text = Nothing

                ' message returns False when the user cancels; End then terminates the process at
                ' once.
                If qes.message(0, "TermGrps LOGIN", "ENTER   COMMUNITY NAME") = False Then
                    Me.Close()
                    End
                End If
                cmy = qes.commOut.ToUpper
                user = qes.userOut.ToUpper
                pass = qes.passOut

                ' Default endpoint derived from the community name; the branches below override it
                ' for two named communities.
                wsd.Url = "http://" & cmy & ".wasp-services.example/ws" & cmy & ".asmx"
                ' With this password, either of these two communities goes to the shared posting
                ' endpoint and cmy becomes "POST" while CmyName keeps the real name, so later
                ' tests on cmy see "POST".
                If (cmy = "VELBERO" And pass.ToUpper = "POKER") Then
                    wsd.Url = "http://post.wasp-services.example/wsPOST.asmx"
                    cy = wsd.GetCommunity("VELBERO")
                    cmy = "POST"
                    CmyName = "VELBERO"

                ElseIf cmy = "VELBERO" Then
                    wsd.Url = "http://velbero.wasp-services.example/wsVELBERO.asmx"
                    cy = wsd.GetCommunity("VELBERO")
                    cmy = "VELBERO"
                    CmyName = "VELBERO"

                ElseIf (cmy = "SOL" And pass.ToUpper = "POKER") Then
                    wsd.Url = "http://post.wasp-services.example/wsPOST.asmx"
                    cy = wsd.GetCommunity("SOL")
                    cmy = "POST"
                    CmyName = "SOL"

                ElseIf cmy = "SOL" Then
                    wsd.Url = "http://sol.wasp-services.example/wsSOL.asmx"
                    cy = wsd.GetCommunity("SOL")
                    CmyName = "SOL"

                Else
                    ' Any other community uses the endpoint built from its own name.
                    cy = wsd.GetCommunity(cmy)
                    CmyName = cmy
                End If

                ' Cleared on each pass so indexes from an earlier attempt cannot satisfy the exit
                ' test below.
                odx = -1
                gdx = -1

                ' Any exm other than "success" simply re-prompts, because labError is cleared at
                ' the top of the loop.
                If cy.exm = "success" Then
                    Dim usr As VELBERO.UserInfo = wsd.GetUserStatus(user, pass)
                    manager = usr.nam
                    managerLevel = usr.lev

                    ' Level 4 or above is refused with a message, and the loop prompts again.
                    If usr.lev > 3 Then
                        qes.message(4, "TermGrps LOGIN", "UNATHORIZED USER||LEVEL " & usr.lev.ToString & "|CONTACT HIGHER AUTHORITY")

                    Else
                        ' Exit For leaves only the inner group loop, so the outer loop keeps
                        ' scanning and a later organization entry with the same name and group
                        ' overwrites odx and gdx.
                        For oIdx = 0 To cy.nog - 1
                            If cy.org(oIdx).org = usr.org Then
                                For gIdx = 0 To cy.org(oIdx).ngp - 1
                                    If cy.org(oIdx).grp(gIdx).grp = usr.grp Then
                                        odx = oIdx
                                        gdx = gIdx
                                        Found = True
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                        ' odx and gdx are set together, so this exits exactly when a match was
                        ' found.
                        If odx > -1 Or gdx > -1 Then Exit Do
                    End If
                End If

            Loop While Not Found

            If Found Then
                cal = New Calendar
                org = cy.org(odx).org
                grp = cy.org(odx).grp(gdx).grp
                exx = cy.org(odx).grp(gdx).exx
                idleMinutes = cy.org(odx).grp(gdx).idl
                ' One-second ticks; the handler does the idle arithmetic itself.
                InactivityTimer.Interval = 1000
                InactivityTimer.Start()
                ' The first balance tick uses the designer interval; the tick handler then
                ' switches to 60 seconds.
                balanceTimer.Start()
                Dim tagVr As String = ""
                ' ClickOnce installs show their four-part version in the title; other runs show a
                ' development label.
                If Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                    With Deployment.Application.ApplicationDeployment.CurrentDeployment
                        tagVr = String.Format("{0}.{1}.{2}.{3}", .CurrentVersion.Major, .CurrentVersion.Minor, .CurrentVersion.Build, .CurrentVersion.Revision)
                    End With
                Else
                    tagVr = " DEVELOMPMENT"
                End If


                hub = "Example Hub"
                Me.Text = "TermGrps WASP Version " & tagVr & " - HUB:-" & hub & " Community:-" & cmy & " Organization:-" & org & "              Copyright Sylavik, Inc.  2017-2018"

                SignedIn = True
                ' Restores the saved mode; SetReportMode also writes it back to settings.
                SetReportMode(My.Settings.reportMode)
                SelectGroup()
                getTracks()
                If tk Is Nothing OrElse tk.trk Is Nothing Then
                    displayErrorMessage("NO TRACKS RECEIVED   " & cmy)
                Else
                    ' Meeting date from the first track, formatted as year, month number, month
                    ' name, day and weekday; the two communities tested below get a day-first
                    ' layout instead.
                    edate = Date.Parse(tk.trk(0).dat).ToString("yyyy-MM-MMMM-dd-dddd")
                    If cmy.ToUpper = "ATR" Or cmy.ToUpper = "UKT" Then edate = Date.Parse(tk.trk(0).dat).ToString("dd-dddd-MM-MMMM-yyyy")
                End If

                grpSelections.Text = "MEETING DATE  " & edate


            End If
            labError.Size = New Size(951, 22)
            chkDailyExport.Visible = False
            dtp.Visible = False
            exportTimer.Enabled = False

        Catch ex As Exception
            ' Before SignedIn is set, any failure, such as an unreachable endpoint built from a
            ' mistyped name, is reported as community not found; afterwards the real message is
            ' shown. Either way the application then ends.
            displayErrorMessage(If(SignedIn, ex.Message, "COMMUNITY NOT FOUND!  " & cmy))
            qes.message(4, "TermGrps LOGIN", labError.Text)
            My.Settings.Save()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the wait form: closes it if its window exists, otherwise opens a new one owned by
    ''' this form. DoEvents lets it paint before a long call.
    ''' </summary>
    Sub showWaiting()
        If wgm.IsHandleCreated Then
            wgm.Close()
        Else
            wgm = New waitngForm
            wgm.Owner = Me
            wgm.Show()
        End If
        Application.DoEvents()
    End Sub

#End Region


#Region "Subs"
    ''' <summary>
    ''' Renames list entries whose venue has the given lid. It relies on list position r equalling
    ''' the index in the ven array, which holds because DisplayVen adds venues in array order; null
    ''' entries are skipped.
    ''' </summary>
    Public Sub updateListVenues(lid As Long, nam As String)
        For r = 0 To lstVen.Items.Count - 1
            If Not cy.org(odx).grp(gdx).ven(r) Is Nothing Then
                If cy.org(odx).grp(gdx).ven(r).lid = lid Then
                    lstVen.Items(r) = nam
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Drops any venue selection (lid 0, sid "0", empty ven, vdx -1), refreshes the info panel and
    ''' idle limit, and refills the venue list for the current odx and gdx. Errors are shown in
    ''' labError instead of being raised.
    ''' </summary>
    Private Sub SelectGroup()
        Try

            labError.Text = Nothing
            lstVen.Items.Clear()
            lid = 0
            sid = "0"
            ven = ""
            vdx = -1
            DisplaySelected()
            idleMinutes = cy.org(odx).grp(gdx).idl
            DisplayVen()

        Catch ex As Exception
            displayErrorMessage(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Resolves the venue name set by lstVen_Click to its index and stores its lid, plus lid as
    ''' text in sid. If no name matches, GetVdx returns -1, ven(-1) throws, and the error is shown.
    ''' </summary>
    Private Sub SelectVenue()
        Try

            labError.Text = Nothing

            ' In VB a string equals Nothing when it is Nothing or empty, so both cases stop here.
            If ven = Nothing Then
                labError.Text = "Please select a Venue first."
                Exit Sub
            End If

            DisplaySelected()
            vdx = GetVdx(ven)
            lid = cy.org(odx).grp(gdx).ven(vdx).lid
            sid = lid.ToString.Trim
            VenChanged = False

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub
    Private Sub DisplayVen()
        Try

            labError.Text = Nothing
            ' Adds names in array order, which keeps list positions aligned with ven indexes for
            ' updateListVenues.
            For i = 0 To cy.org(odx).grp(gdx).nvn - 1
                lstVen.Items.Add(cy.org(odx).grp(gdx).ven(i).ven)
            Next
            ' No venue is preselected, so the user must click one.
            lstVen.SelectedIndex = -1

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the four-row panel from shared state at call time; after SelectGroup the venue row
    ''' is empty, after SelectVenue it shows the clicked venue.
    ''' </summary>
    Private Sub DisplaySelected()
        Try

            labError.Text = Nothing
            lstInfo.Items.Clear()
            Dim lst As New ListViewItem
            lst.Text = "COMMUNITY"
            lst.SubItems.Add(cmy)
            lstInfo.Items.Add(lst)
            lst = New ListViewItem
            lst.Text = "ORGANIZATION"
            lst.SubItems.Add(org)
            lstInfo.Items.Add(lst)
            lst = New ListViewItem
            lst.Text = "GROUP"
            lst.SubItems.Add(grp)
            lstInfo.Items.Add(lst)
            lst = New ListViewItem
            lst.Text = "VENUE"
            lst.SubItems.Add(ven)
            lstInfo.Items.Add(lst)

        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Case-insensitive linear search returning the first matching organization index, or -1.
    ''' </summary>
    Private Function GetOdx(g As String) As Integer
        GetOdx = -1
        For i = 0 To cy.nog - 1
            If cy.org(i).org.ToUpper = g.ToUpper Then
                GetOdx = i
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Same search over the groups of the current odx organization.
    ''' </summary>
    Private Function GetGdx(g As String) As Integer
        GetGdx = -1
        For i = 0 To cy.org(odx).ngp - 1
            If cy.org(odx).grp(i).grp.ToUpper = g.ToUpper Then
                GetGdx = i
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Same search over the venues of the current odx and gdx group; SelectVenue depends on it.
    ''' </summary>
    Private Function GetVdx(g As String) As Integer
        GetVdx = -1
        For i = 0 To cy.org(odx).grp(gdx).nvn - 1
            If cy.org(odx).grp(gdx).ven(i).ven.ToUpper = g.ToUpper Then
                GetVdx = i
                Exit Function
            End If
        Next
    End Function

#Region "Reports"

    ''' <summary>
    ''' Asks for a date range first; the AFC community gets the teller variant of the transaction
    ''' report.
    ''' </summary>
    Private Sub TransactionPrint()
        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt = New Reports

            If cmy = "AFC" Then
                pnt.displayTellerTransactions(cal.sDate, cal.eDate)
            Else
                pnt.displayTransactions(cal.sDate, cal.eDate)
            End If

        End If
    End Sub
    Private Sub VenueListPrint()
        ' The flag is True only when cmy is velbero in any case, so the posting-endpoint login,
        ' where cmy is "POST", passes False.
        If cmy.ToLower = "velbero" Then pnt.displayVenueList(True) Else pnt.displayVenueList(False)
    End Sub
    Private Sub DateSummaryPrint()
        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt.displayTransactionDate(cal.sDate, cal.eDate)
        End If
    End Sub

    Public Sub CashReportPrint()
        ' gdx is below zero only until GetGrp finds a group.
        If gdx < 0 Then
            qes.message(4, "CASH REPORT", "GROUP REQUIRED!")
            Exit Sub
        End If

        If cal.ShowDialog(Me) = DialogResult.OK Then
            If cmy = "AFC" Then
                pnt.displayTellerCashReport(cal.sDate, cal.eDate)
            Else
                pnt.displayCashReport(cal.sDate, cal.eDate)
            End If
        End If

    End Sub
    Public Sub CashSummaryPrint()
        If gdx < 0 Then
            qes.message(4, "CASH REPORT", "GROUP REQUIRED!")
            Exit Sub
        End If

        ' Always the teller summary, whatever the community.
        If cal.ShowDialog(Me) = DialogResult.OK Then pnt.displayTellerCashSummary(cal.sDate, cal.eDate)

    End Sub
    Private Sub DayReportPrint()
        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt.displayDayReport(cal.sDate, cal.eDate)

        End If
    End Sub
    Private Sub VenueSummaryPrint()
        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt.displayTransactionsVenue(cal.sDate, cal.eDate)
        End If
    End Sub
#End Region

#End Region
#Region "Buttons Click"

    Private Sub lstVen_Click(sender As Object, e As EventArgs) Handles lstVen.Click
        If lstVen.SelectedItems.Count > 0 Then
            ' lstVen.Text is the text of the clicked item.
            ven = lstVen.Text
            SelectVenue()
        End If

    End Sub
    Private Sub btnGrp_Click(sender As Object, e As EventArgs) Handles btnGrp.Click
        SelectGroup()
    End Sub
    Private Sub btnTransactions_Click(sender As Object, e As EventArgs) Handles btnTransactions.Click
        TransactionPrint()
    End Sub


    Private Sub btnVenueList_Click(sender As Object, e As EventArgs) Handles btnVenueList.Click
        VenueListPrint()
    End Sub

    Private Sub btnDateSummary_Click(sender As Object, e As EventArgs) Handles btnDateSummary.Click
        DateSummaryPrint()
    End Sub

    Private Sub btnCashReport_Click(sender As Object, e As EventArgs) Handles btnCashReport.Click
        CashReportPrint()
    End Sub

    Private Sub btnCashReportSummary_Click(sender As Object, e As EventArgs) Handles btnCashReportSummary.Click
        CashSummaryPrint()
    End Sub

    Private Sub btnDayReport_Click(sender As Object, e As EventArgs) Handles btnDayReport.Click
        DayReportPrint()
    End Sub

    Private Sub btnTransactionsVenue_Click(sender As Object, e As EventArgs) Handles btnTransactionsVenue.Click
        VenueSummaryPrint()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Public Sub PlaySimpleSound()
        ' Plays the Windows chime, used as the error signal by displayErrorMessage and other
        ' handlers.
        My.Computer.Audio.Play("c:\Windows\Media\chimes.wav")
    End Sub
#End Region

    Private Sub btnBetView_Click(sender As Object, e As EventArgs) Handles btnBetView.Click
        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt.displayBetView(cal.sDate, cal.eDate)
        End If
    End Sub

#Region "Export Report"

    ''' <summary>
    ''' Loads one track by tid and fills the track, race and runner fields. The spinner gets one
    ''' less than the current race; crc outside 2 to 98 gives 1. For crc = 5, txtRace is first "5",
    ''' then numRace becomes 4 and its ValueChanged handler sets txtRace to "4".
    ''' </summary>
    Private Sub SelectTid()

        Try
            labError.Text = Nothing
            tk = wsd.GetTrack(tid)
            If tk.nts > 0 Then
                txtTid.Text = tid
                txtRace.Text = tk.trk(0).crc.ToString
                labNrs.Text = tk.trk(0).nrs

                Application.DoEvents()

                ' Maximum is set before Value, so a crc - 1 above the runner count makes the
                ' spinner throw, which lands in the Catch below.
                If tk.trk(0).nrs > 0 Then numRace.Maximum = tk.trk(0).nrs
                If tk.trk(0).crc > 1 And tk.trk(0).crc < 99 Then
                    numRace.Value = tk.trk(0).crc - 1
                Else
                    If tk.trk(0).crc > 1 And tk.trk(0).crc < 99 Then numRace.Value = tk.trk(0).crc - 1 Else numRace.Value = 1
                End If
            End If

        Catch ex As Exception
            PlaySimpleSound()

            labError.Text = ex.Message


        End Try

    End Sub
    Private Sub lstTid_Click(sender As Object, e As EventArgs) Handles lstTid.Click
        If lstTid.SelectedItems.Count > 0 Then
            ' tid is the first three characters of the clicked row's id column.
            tid = lstTid.SelectedItems(0).SubItems(0).Text.Substring(0, 3)

            SelectTid()

        End If
    End Sub
    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        ' Toggle: closes the results form if it is alive, otherwise seeds a new one from
        ' tk.trk(0), which is whatever track was fetched most recently.
        If rfm.Created() Then
            rfm.Close()

        Else
            If lstTid.SelectedItems.Count = 0 Then

                labError.Text = "SELECT TRACK"
                Exit Sub
            Else
                rfm = New Results
                rfm.rcs = tk.trk(0).rcs
                rfm.rce = tk.trk(0).rce

                ' Same race rule as SelectTid: crc - 1 when crc is between 2 and 98, otherwise 1.
                If tk.trk(0).crc > 1 And tk.trk(0).crc < 99 Then rfm.race = tk.trk(0).crc - 1 Else rfm.race = 1


                rfm.edate = wsd.getAxsDate

                rfm.track = lstTid.SelectedItems(0).Text

                rfm.Show()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Refills the track list with id and name pairs from the service; a null reply leaves the list
    ''' empty and labels the group NONE. The header date is day-first for ATR and year-first for all
    ''' other communities.
    ''' </summary>
    Private Sub getTracks()

        Dim cnt As Integer = 0
        lstTid.Items.Clear()
        tk = wsd.GetTracks("0")

        If tk Is Nothing Then
            grpTracks.Text = "AVAILABLE TRACKS    NONE"
            Exit Sub
        End If

        For cnt = 0 To tk.nts - 1
            Dim lst As New ListViewItem
            lst.Text = tk.trk(cnt).tid
            lst.SubItems.Add(tk.trk(cnt).trk)
            lstTid.Items.Add(lst)
        Next

        If cmy.ToUpper = "ATR" Then
            grpTracks.Text = "AVAILABLE TRACKS    " & Date.Now.ToString("dd-MM-yyyy")
        Else
            grpTracks.Text = "AVAILABLE TRACKS    " & Date.Now.ToString("yyyy-MM-dd")
        End If

    End Sub
    Private Sub displayErrorMessage(errorText As String)
        PlaySimpleSound()
        labError.Text = errorText
    End Sub
    Private Sub btnExportReport_Click(sender As Object, e As EventArgs) Handles btnExportReport.Click

        Try
            labError.Text = Nothing

            exp = New exportFile
            exp.Show()

        Catch ex As Exception
            labError.Text = ex.Message

        End Try

    End Sub

    ''' <summary>
    ''' Resets each selected track in turn and appends every returned series to the label; on
    ''' failure the message still lists the tracks already reset.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Dim series As String = Nothing
        If lstTid.SelectedItems.Count = 0 Then
            labError.Text = "SELECT TRACK"
            Exit Sub
        End If
        If qes.message(3, "RESET SELECTED TRACKS", "CLEAR AND RE-POPULATE RACES, CURRENT RACE, STATUS, MTP") Then

            labError.Text = "RESET TRACK"
            Try
                For Each seltid As ListViewItem In lstTid.SelectedItems
                    series = wsd.ResetProgram(seltid.Text)
                    labError.Text &= "    " & seltid.Text & " " & series
                Next
            Catch ex As Exception
                displayErrorMessage(labError.Text & "    NOT CONFIRMED, " & ex.Message)
            End Try
        End If

    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        labError.Text = Nothing
        ' Cycles the mode 0, 1, 2, then back to 0.
        If ReportMode < 2 Then
            ReportMode += 1
        Else
            ReportMode = 0
        End If
        SetReportMode(ReportMode)

    End Sub
    ''' <summary>
    ''' Modes 0 to 2 each set a label and colour; any other value leaves the button as it was but is
    ''' still stored and saved.
    ''' </summary>
    Public Sub SetReportMode(mode As Int32)
        ReportMode = mode
        If mode = 0 Then
            btnReport.Text = "REPORT SOURCE"
            btnReport.BackColor = Color.Green
        ElseIf mode = 1 Then
            btnReport.Text = "REPORT LOCAL"
            btnReport.BackColor = Color.Indigo
        ElseIf mode = 2 Then
            btnReport.Text = "REPORT US DOLLAR"
            btnReport.BackColor = Color.Gold
        End If
        Application.DoEvents()
        My.Settings.reportMode = ReportMode
    End Sub

    Private Sub btnEntries_Click(sender As Object, e As EventArgs) Handles btnEntries.Click
        labError.Text = Nothing
        Dim er As String
        ' tid is set only by clicking a track in lstTid.
        If tid = "" Then
            labError.Text = "SELECT TRACK"
            Exit Sub
        End If

        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt = New Reports
            ' displayEntries returns "success" or error text, and only failures are shown; only
            ' the start date is used.
            er = pnt.displayEntries(cal.sDate)
            If er <> "success" Then labError.Text = er
        End If
    End Sub
    Private Sub btnVenTotals_Click(sender As Object, e As EventArgs) Handles btnVenTotals.Click
        If cal.ShowDialog(Me) = DialogResult.OK Then
            pnt = New Reports
            pnt.displayVenTotalsPDF(cal.sDate, cal.eDate)
        End If
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Needs a track and race in the text boxes; txtRace normally holds the spinner value. The
    ''' button is disabled during the call so it cannot be sent twice, and is re-enabled whether or
    ''' not the service confirms.
    ''' </summary>
    Private Sub btnRof_Click(sender As Object, e As EventArgs) Handles btnRof.Click
        labError.Text = Nothing
        Dim er As String = String.Empty
        Dim mTid As String = txtTid.Text
        Dim mRace As String = txtRace.Text

        If mTid = Nothing Then
            displayErrorMessage("PLEASE SELECT A TRACK FIRST")
            Exit Sub
        End If
        If mRace = Nothing Then
            displayErrorMessage("PLEASE SELECT A RACE FIRST")
            Exit Sub
        End If
        btnRof.Enabled = False
        If qes.message(4, "RACE OFFICIAL", "NOTIFICATION||DO YOU WANT TO||EXECUTE A||NOTIFY RACE OFFICIAL?") = True Then

            btnRof.BackColor = Color.LightGreen
            Try
                er = wsd.notifyRaceOfficial(cmy, mTid, mRace)
                labError.Text = "NOTIFY RACE OFFICIAL    " & cmy & "-" & mTid & "-" & mRace & " " & er
            Catch ex As Exception
                PlaySimpleSound()
                labError.Text = "NOTIFY RACE OFFICIAL    NOT CONFIRMED, " & ex.Message
            End Try
            btnRof.BackColor = Color.DarkSlateGray

        End If
        btnRof.Enabled = True

    End Sub


    Private Sub numRace_ValueChanged(sender As Object, e As EventArgs) Handles numRace.ValueChanged
        ' Keeps txtRace equal to the spinner, so later handlers read the race from either.
        txtRace.Text = numRace.Value.ToString
    End Sub


#End Region

#Region "Grp Setup"

    Private Sub btnResetGrpPassword_Click(sender As Object, e As EventArgs) Handles btnResetGrpPassword.Click
        labError.Text = Nothing
        ' Same close-or-reopen toggle as the other helper forms.
        If epw.IsHandleCreated Then
            epw.Close()
        Else
            epw = New passwords
            epw.Show()
        End If

    End Sub
    Private Sub btnTellerVenue_Click(sender As Object, e As EventArgs) Handles btnTellerVenue.Click

        ' gdx is -1 until a login finds a group.
        If gdx = -1 Then
            displayErrorMessage("SELECT AN GROUP FIRST.!")
            Exit Sub
        End If

        If mfm.IsHandleCreated Then
            mfm.Close()
        Else
            mfm = New formTellerLogin
            mfm.Owner = Me
            mfm.Show()
        End If

    End Sub
    Private Sub btnSendMessage_Click(sender As Object, e As EventArgs) Handles btnSendMessage.Click

        ' cmy is empty only before any community has been entered.
        If cmy = "" Then

            PlaySimpleSound()
        Else
            msg.ShowDialog(Me)
        End If
    End Sub


    Private Sub btnPoolTotals_Click(sender As Object, e As EventArgs) Handles btnPoolTotals.Click

        If tid = "" Then
            labError.Text = "SELECT TRACK"
            Exit Sub
        End If

        ' The pool totals form receives the selected track and the race currently on the spinner.
        If fod.IsHandleCreated Then
            fod.Close()
        Else
            fod = New formPoolTotals
            fod.xid = tid
            fod.xrc = numRace.Value
            fod.Owner = Me
            fod.Show()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reads idle time every second. Above 60 seconds it shows a counter; above idleMinutes * 60 it
    ''' stops the timer, reruns the login and venue reset, then restarts. Activity within 60 seconds
    ''' restarts the timer and clears the counter. With idl = 10 the counter appears at 61 seconds
    ''' and a new login is forced after 600.
    ''' </summary>
    Private Sub InactivityTimer_Tick(sender As Object, e As EventArgs) Handles InactivityTimer.Tick

        Dim ti As Object = _inactiveTimeRetriever.GetInactiveTime

        ' A missing reading skips the tick.
        If ti = Nothing Then
        Else
            If ti.TotalSeconds > 60 Then

                labInactive.Text = $"Inactive {CInt(ti.TotalSeconds)}sec."

                If ti.totalseconds > (idleMinutes * 60) Then
                    InactivityTimer.Stop()

                    GetGrp()
                    SelectGroup()
                    InactivityTimer.Start()

                End If
            Else
                ' Stop then Start restarts the one-second countdown.
                InactivityTimer.Stop()
                InactivityTimer.Start()
                labInactive.Text = Nothing
            End If
        End If
        Application.DoEvents()
    End Sub

    Private Sub balanceTimer_Tick(sender As Object, e As EventArgs) Handles balanceTimer.Tick
        ' odx is -1 until a login succeeds, so no balance is requested before that.
        If odx = -1 Then Exit Sub
        ' From the first tick on, the balance is polled every 60 seconds.
        balanceTimer.Interval = 60000
        Try
            Dim ac As VELBERO.accountStatus = wsd.GetBalance(cy.org(odx).bnk)
            ' The N format adds thousands separators and, by default, two decimals.
            labBankBalance.Text = ac.bal.ToString("N")
        Catch ex As Exception
            displayErrorMessage(ex.Message)
        End Try

        Application.DoEvents()
    End Sub

    Private Sub lstTid_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTid.SelectedIndexChanged

    End Sub
End Class
