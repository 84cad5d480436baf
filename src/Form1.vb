''' <summary>
''' Shows per-user activity counts for a chosen date period, and lists the records behind any count
''' in a grid. Setup builds ViewsList of periods, and the TileBarItem handlers step viewIndex
''' through it and copy the chosen period into startDate and endDate. ShowData then runs one count
''' query per tile label through the Data functions, each filtered by those dates and by currentUser
''' or shortUser. Clicking a tile panel or its labels runs a detail query through ShowDrillTable and
''' stores the panel's Tag in currentPanelTag, which DataGridView1_DoubleClick uses to choose which
''' record window to open for the selected row. IsMEP is fixed during Load from the Settings table
''' and switches the visible panels and the call counts and queries used, and Load must finish Setup
''' before Form1_Shown clicks the first tile because ViewsList is empty until then.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Untyped data object, created on the first interview double-click and then kept for the life
    ''' of the form; its GetDataset and Save calls are resolved at run time.
    ''' </summary>
    Dim Datasource
    ''' <summary>
    ''' Dataset taken once from Datasource; interview rows are merged into it before the interview
    ''' dialog opens.
    ''' </summary>
    Dim dsData As DataSet

    ''' <summary>
    ''' Bounds of the period on screen. Every count and detail query reads only their date part,
    ''' widened to 00:00:00 on startDate and 23:59:59 on endDate. AddLastWeek and AddThisWeek also
    ''' write them while Setup runs, so they hold the "This Week" range until the first tile click
    ''' sets them from ViewsList.
    ''' </summary>
    Dim startDate As DateTime
    Dim endDate As DateTime
    ''' <summary>
    ''' Periods ordered oldest to newest: four quarters, then last month, last week and this week,
    ''' seven entries in all after Setup.
    ''' </summary>
    Dim ViewsList As New List(Of ViewDates)
    ''' <summary>
    ''' Position in ViewsList of the period on screen; the tile handlers keep it between 0 and
    ''' ViewsList.Count - 1 without wrapping.
    ''' </summary>
    Dim viewIndex As Integer
    ''' <summary>
    ''' Matched against the Username and Owner columns; changed only when a manager picks another
    ''' user in ComboBox1.
    ''' </summary>
    Dim currentUser As String
    ''' <summary>
    ''' Short form of the same user, matched against the shortuser column of LogItems by every call
    ''' count and call detail query.
    ''' </summary>
    Dim shortUser As String
    ''' <summary>
    ''' Stays False until Load has finished, so RefreshData called from outside before then does
    ''' nothing.
    ''' </summary>
    Dim isSetup As Boolean = False
    Dim currentYear As Integer
    Dim currentMonth As Integer
    Dim lastYear As Integer
    ''' <summary>
    ''' True when the Settings table holds a row with Id 259; decides which call counts ShowData
    ''' fills and which call queries the detail panels run.
    ''' </summary>
    Dim IsMEP As Boolean = False
    ''' <summary>
    ''' Tag of the last clicked tile panel. It is -1 until the first click, and no case in
    ''' DataGridView1_DoubleClick matches -1, so a double-click before then opens nothing.
    ''' </summary>
    Dim currentPanelTag As Integer = -1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The headhunting tile is shown only for IsTaldalio, and ShowData skips its count under the
        ' same test.
        If Not RSObjectModel.Application.Settings.IsTaldalio Then
            Panel12.Visible = False
        End If

        ' Both user fields start as the logged-in user; ComboBox1_SelectedIndexChanged is the only
        ' other place that changes them.
        Label2.Text = RSObjectModel.Application.LoginName
        currentUser = RSObjectModel.Application.LoginName
        shortUser = RSObjectModel.Application.ShortUser

        ' Only managers get entries in ComboBox1, so for other users the picker opened by
        ' TileBarItem4 has nothing to choose.
        If RSObjectModel.Application.Settings.IsManager Then
            Dim dv As New DataView(RSObjectModel.Application.CustomTables.tables.Item("Users"))
            dv.Sort = "Username ASC"
            For Each row As DataRowView In dv
                ' A user is listed only when Suspended holds a value that converts to False; rows
                ' where Suspended is null are left out along with suspended ones. The sorted view
                ' gives the list in Username order.
                If Not row.Row.IsNull("Suspended") Then
                    If Not CBool(row("Suspended")) Then
                        ComboBox1.Items.Add(row("Username").ToString)
                    End If
                End If
            Next
            ' The view is needed only to fill the list, so it is released here; the Users table
            ' itself stays with the application.
            dv.Dispose()
        End If

        ' Setup must fill ViewsList before Form1_Shown clicks the first tile; SetupGrid only
        ' styles the grid.
        Setup()

        SetupGrid()

        ' Select() with no filter returns every Settings row, and the lambda counts those whose Id
        ' equals 259; one or more such rows turns on the MEP layout.
        Dim rows As DataRow() = RSObjectModel.Application.CustomTables.Tables("Settings").Select()
        If rows.Count(Function(p) p("Id") = 259) = 0 Then
            ' Without row 259 the three MEP-only panels are hidden and Label32 is shown. Panel2 is
            ' not touched here, while the other branch forces it visible.
            Panel16.Visible = False
            Panel17.Visible = False
            Panel18.Visible = False
            Label32.Visible = True
            Label1.Visible = True

        Else
            ' IsMEP is set before isSetup, so every later ShowData call already uses the MEP call
            ' counts. Label24 is renamed because the candidate-calls tile then counts tag 5 calls.
            IsMEP = True
            Panel16.Visible = True
            Panel17.Visible = True
            Panel18.Visible = True
            Panel2.Visible = True
            Label32.Visible = False
            Label1.Visible = True
            Label24.Text = "Current Worker Calls"

        End If

        isSetup = True

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clicking TileBarItem1 in code shows the first period. Setup left viewIndex on the last
        ' entry, so the handler cannot advance it, and the form opens on "This Week" with its
        ' counts already loaded.
        TileBarItem1.PerformItemClick()
    End Sub

    ''' <summary>
    ''' Styles the shared detail grid. Each drill-down handler later sets
    ''' ColumnHeadersDefaultCellStyle.BackColor to its own panel colour, so the grey header set here
    ''' lasts only until the first drill-down.
    ''' </summary>
    Private Sub SetupGrid()

        With DataGridView1
            .AllowUserToAddRows = False
            ' ReadOnly stops edits in the grid itself; Panel8_Click still rewrites its bound rows
            ' in code, and the grid shows those changes.
            .ReadOnly = True
            .EnableHeadersVisualStyles = False
            .BackgroundColor = Color.White
            .BorderStyle = BorderStyle.None

            .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(239, 239, 239)
            .ColumnHeadersDefaultCellStyle.ForeColor = SystemColors.ControlText
            .DefaultCellStyle.SelectionForeColor = Color.DimGray
            .DefaultCellStyle.SelectionBackColor = Color.FromArgb(153, 204, 255)
            .DefaultCellStyle.ForeColor = SystemColors.GrayText
            .RowHeadersVisible = False
            .GridColor = Color.LightGray
            ' Full-row selection lets DataGridView1_DoubleClick read SelectedRows(0) after a click
            ' on any cell.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .RowsDefaultCellStyle.BackColor = Color.White
        End With
    End Sub

    ''' <summary>
    ''' Builds the seven periods in ViewsList from today's date. The quarters come first, picked by
    ''' the current month, then AddLastMonth, AddLastWeek and AddThisWeek append the rolling
    ''' periods, and viewIndex is left on the last one. ViewsList is not cleared here, so Setup must
    ''' run only once per form.
    ''' </summary>
    Private Sub Setup()
        currentYear = DateTime.Now.Year
        currentMonth = DateTime.Now.Month

        lastYear = currentYear - 1
        Dim aView As ViewDates

        ' Each branch adds exactly four quarters. January and February give Q1 to Q4 of last year;
        ' March to May give Q2 to Q4 of last year and Q1 of this year; June and July shift one
        ' quarter further; August to December give Q4 of last year and Q1 to Q3 of this year. In
        ' April, for example, currentMonth is 4, so Case Is < 3 fails, Case Is < 6 matches, and
        ' the list starts with Q2 of last year.
        Select Case currentMonth
            Case Is < 3
                'Lastyear
                '    Q1-lastyear
                aView = New ViewDates("Q1-" + lastYear.ToString, New DateTime(lastYear, 1, 1), New DateTime(lastYear, 3, 31))
                ViewsList.Add(aView)
                '    Q2-lastYear
                aView = New ViewDates("Q2-" + lastYear.ToString, New DateTime(lastYear, 4, 1), New DateTime(lastYear, 6, 30))
                ViewsList.Add(aView)
                '    Q3-lastyear
                aView = New ViewDates("Q3-" + lastYear.ToString, New DateTime(lastYear, 7, 1), New DateTime(lastYear, 9, 30))
                ViewsList.Add(aView)
                '    Q4-lastyear
                aView = New ViewDates("Q4-" + lastYear.ToString, New DateTime(lastYear, 10, 1), New DateTime(lastYear, 12, 31))
                ViewsList.Add(aView)
            Case Is < 6
                'Lastyear
                '    Q2-lastYear
                aView = New ViewDates("Q2-" + lastYear.ToString, New DateTime(lastYear, 4, 1), New DateTime(lastYear, 6, 30))
                ViewsList.Add(aView)
                '    Q3-lastyear
                aView = New ViewDates("Q3-" + lastYear.ToString, New DateTime(lastYear, 7, 1), New DateTime(lastYear, 9, 30))
                ViewsList.Add(aView)
                '    Q4-lastyear
                aView = New ViewDates("Q4-" + lastYear.ToString, New DateTime(lastYear, 10, 1), New DateTime(lastYear, 12, 31))
                ViewsList.Add(aView)
                'currentyear
                '    Q1-currentyear
                aView = New ViewDates("Q1-" + currentYear.ToString, New DateTime(currentYear, 1, 1), New DateTime(currentYear, 3, 31))
                ViewsList.Add(aView)
            Case Is < 8
                'Lastyear
                '    Q3-lastyear
                aView = New ViewDates("Q3-" + lastYear.ToString, New DateTime(lastYear, 7, 1), New DateTime(lastYear, 9, 30))
                ViewsList.Add(aView)
                '    Q4-lastyear
                aView = New ViewDates("Q4-" + lastYear.ToString, New DateTime(lastYear, 10, 1), New DateTime(lastYear, 12, 31))
                ViewsList.Add(aView)
                'currentyear
                '    Q1-currentyear
                aView = New ViewDates("Q1-" + currentYear.ToString, New DateTime(currentYear, 1, 1), New DateTime(currentYear, 3, 31))
                ViewsList.Add(aView)
                '    Q2-currentyear
                aView = New ViewDates("Q2-" + currentYear.ToString, New DateTime(currentYear, 4, 1), New DateTime(currentYear, 6, 30))
                ViewsList.Add(aView)
            Case Else
                'Lastyear
                '    Q4-lastyear
                aView = New ViewDates("Q4-" + lastYear.ToString, New DateTime(lastYear, 10, 1), New DateTime(lastYear, 12, 31))
                ViewsList.Add(aView)
                'currentyear
                '    Q1-currentyear
                aView = New ViewDates("Q1-" + currentYear.ToString, New DateTime(currentYear, 1, 1), New DateTime(currentYear, 3, 31))
                ViewsList.Add(aView)
                '    Q2-currentyear
                aView = New ViewDates("Q2-" + currentYear.ToString, New DateTime(currentYear, 4, 1), New DateTime(currentYear, 6, 30))
                ViewsList.Add(aView)
                '    Q3-currentyear
                aView = New ViewDates("Q3-" + currentYear.ToString, New DateTime(currentYear, 7, 1), New DateTime(currentYear, 9, 30))
                ViewsList.Add(aView)

        End Select

        ' The rolling periods go after the quarters, so stepping forward with TileBarItem1 moves
        ' from older to newer ranges and ends on the current week.
        AddLastMonth()

        AddLastWeek()

        AddThisWeek()

        ' With four quarters plus three rolling periods this is index 6, the "This Week" entry.
        viewIndex = ViewsList.Count - 1
    End Sub

    ''' <summary>
    ''' Adds the whole previous calendar month. January has no earlier month this year, so it takes
    ''' December of lastYear. Otherwise the end day comes from DaysInMonth, so a run in March of a
    ''' leap year gives 1 to 29 February.
    ''' </summary>
    Private Sub AddLastMonth()
        Dim aView As ViewDates

        If currentMonth = 1 Then
            ' current year is last year for december view
            aView = New ViewDates("Last Month", New DateTime(lastYear, 12, 1), New DateTime(lastYear, 12, 31))
            ViewsList.Add(aView)
        Else
            Dim lastMonth As Integer = currentMonth - 1
            aView = New ViewDates("Last Month", New DateTime(currentYear, lastMonth, 1), New DateTime(currentYear, lastMonth, DateTime.DaysInMonth(currentYear, lastMonth)))
            ViewsList.Add(aView)
        End If
    End Sub

    ''' <summary>
    ''' Adds the Monday-to-Sunday week before the current one.
    ''' </summary>
    Private Sub AddLastWeek()
        ' (DayOfWeek + 6) Mod 7 is the number of days since Monday, because .NET numbers Sunday as
        ' 0: Monday gives 0, Wednesday (3) gives 2, and Sunday gives 6. Subtracting it from Today
        ' lands on this week's Monday at midnight, and going back 7 more days gives last week's
        ' Monday.
        startDate = DateTime.Today.AddDays(-((CInt(DateTime.Today.DayOfWeek) + 6) Mod 7))
        startDate = startDate.AddDays(-7)
        ' The end is the Sunday six days later; the queries extend it to 23:59:59.
        endDate = startDate.AddDays(6)

        Dim aView As New ViewDates("Last Week", startDate, endDate)
        ViewsList.Add(aView)

    End Sub

    ''' <summary>
    ''' Uses the same Monday calculation as AddLastWeek without the step back, so the range runs
    ''' from this Monday to the coming Sunday and can include days not yet reached.
    ''' </summary>
    Private Sub AddThisWeek()
        startDate = DateTime.Today.AddDays(-((CInt(DateTime.Today.DayOfWeek) + 6) Mod 7))
        endDate = startDate.AddDays(6)

        Dim aView As New ViewDates("This Week", startDate, endDate)
        ViewsList.Add(aView)
    End Sub

    ''' <summary>
    ''' Steps to the next, newer period and refreshes the counts. At the last entry viewIndex stays
    ''' put, so the click just reloads the current period; Form1_Shown relies on this to load the
    ''' first view.
    ''' </summary>
    Private Sub TileBarItem1_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarItem1.ItemClick
        Dim aView As ViewDates
        Try
            If viewIndex < ViewsList.Count - 1 Then
                viewIndex += 1
            End If
            aView = ViewsList.Item(viewIndex)

            Label21.Text = aView.Period
            startDate = aView.StartDate
            endDate = aView.EndDate

            ' The counts use the new dates, then the grid is emptied, so rows drilled for the old
            ' period are not left beside the new labels.
            ShowData()

            DataGridView1.DataSource = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors TileBarItem1_ItemClick for the older period, stopping at index 0. Unlike that
    ''' handler it has no Try, so ShowData's own Catch is the only guard.
    ''' </summary>
    Private Sub TileBarItem2_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarItem2.ItemClick
        Dim aView As ViewDates
        If viewIndex > 0 Then
            viewIndex -= 1
        End If
        aView = ViewsList.Item(viewIndex)

        Label21.Text = aView.Period
        startDate = aView.StartDate
        endDate = aView.EndDate

        ShowData()
        DataGridView1.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Reloads the counts for the same period and user without touching the grid.
    ''' </summary>
    Private Sub TileBarItem3_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarItem3.ItemClick
        ShowData()
    End Sub

    ''' <summary>
    ''' Shows ComboBox1 already dropped down so a manager can choose whose figures to view.
    ''' ComboBox1_SelectedIndexChanged handles the choice and hides the box again.
    ''' </summary>
    Private Sub TileBarItem4_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarItem4.ItemClick
        ComboBox1.Visible = True
        ComboBox1.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Fills every tile label from a fresh count query. That is between 11 and 16 round trips
    ''' depending on IsTaldalio and IsMEP, with CVsSent making two. The queries run one after
    ''' another inside the event handler, so the form waits until the last one returns. If one
    ''' throws, the labels after it keep their previous values for this refresh.
    ''' </summary>
    Public Sub ShowData()

        Try
            ' The Finally block resets the cursor and posts the status line even when a count
            ' fails.
            Cursor.Current = Cursors.WaitCursor

            Label3.Text = CandidatesAdded.ToString
            Label6.Text = ClientsAdded.ToString
            Label11.Text = Meetings.ToString
            Label12.Text = NewVacancies.ToString
            If RSObjectModel.Application.Settings.IsTaldalio Then
                Label20.Text = HeadHuntCalls.ToString
            End If
            Label8.Text = CVsSent.ToString
            Label9.Text = Interviews.ToString
            Label10.Text = VacanciesFilled.ToString
            Label23.Text = CompaniesAdded.ToString
            Label25.Text = CandidateCalls.ToString
            ' In MEP mode Label7 takes the tag 1 count from MEPSalesCalls instead of SalesCalls,
            ' and the five MEP labels are filled; otherwise those labels are left unchanged.
            If IsMEP Then
                Label28.Text = MEPRefCalls.ToString
                Label7.Text = MEPSalesCalls.ToString
                Label29.Text = MEPLinkedIn.ToString
                Label30.Text = MEPCandNewCalls.ToString
                Label34.Text = MEPWarmClientCalls.ToString

            Else
                Label7.Text = SalesCalls.ToString
            End If
        Catch ex As Exception

            MessageBox.Show(ex.ToString)
        Finally
            Cursor.Current = Cursors.Default
            ' The status text carries only the hours and minutes of the refresh.
            RSObjectModel.Application.ShowStatus(Me, "MyDashboard refreshed " + DateTime.Now.ToString("HH:mm"))

        End Try

    End Sub

    ''' <summary>
    ''' Entry point for callers outside the form. It ignores calls until Load has set isSetup, so an
    ''' early refresh cannot run queries before the user fields and IsMEP are known.
    ''' </summary>
    Public Sub RefreshData()
        If Not isSetup Then
            Exit Sub
        End If
        ShowData()
    End Sub

    ''' <summary>
    ''' Switches users. Both name fields change together, because some queries filter on currentUser
    ''' and the call queries filter on shortUser. An empty selection is ignored, so the current user
    ''' stays.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If String.IsNullOrEmpty(ComboBox1.Text) Then
            Exit Sub
        End If
        currentUser = ComboBox1.Text
        Label2.Text = currentUser

        ' First throws when no Users row has this Username. The items in ComboBox1 come from that
        ' same column, so a pick from the list finds its row.
        shortUser = RSObjectModel.Application.CustomTables.Tables("Users").Select.First(Function(p) p("Username") = currentUser)("ShortUser")
        ComboBox1.Visible = False
        ShowData()
    End Sub

#Region "Data"
    ''' <summary>
    ''' Every user value is pasted into SQL text between single quotes. Doubling each quote keeps
    ''' the value as one literal, so "a'b" becomes "a''b", and Nothing is turned into an empty
    ''' string before the replace.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return If(value, String.Empty).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Counts companies created by the user in the period, matched on Owner rather than Username.
    ''' Dates go in as yyyy-MM-dd with a literal time appended, so the range runs from startDate
    ''' 00:00:00 through endDate 23:59:59 whatever the machine's date format. Panel14_Click lists
    ''' the same rows.
    ''' </summary>
    Private Function CompaniesAdded() As Integer
        Dim sql As String = String.Format("Select count(*) from Companies where Owner='{0}' AND Regdate >='{1}T00:00:00' AND RegDate <= '{2}T23:59:59'", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
    End Function

    ''' <summary>
    ''' Counts candidate calls. In MEP mode it counts LogItems with Icon 14, Type 5 and tag 5 alone;
    ''' otherwise it joins Contacts and counts Type 5 or 6 and Icon 2 or 14 rows for contacts with
    ''' Descriptor 2. Panel15_Click repeats both filters, so a change here needs the same change
    ''' there.
    ''' </summary>
    Private Function CandidateCalls() As Integer

        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        If IsMEP Then
            sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND tag=5 and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Else

            ' The date and user tests sit inside the Descriptor parentheses. Everything there is
            ' joined by AND, so the grouping does not change which rows count.
            sql = String.Format("SELECT COUNT(*) FROM LogItems INNER JOIN Contacts ON LogItems.ItemId = Contacts.ContactId WHERE (LogItems.Type = 5 OR LogItems.Type=6) AND (LogItems.Icon = 2 OR LogItems.Icon=14) AND (Contacts.Descriptor = 2
                            AND LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}')", sDate, eDate, SqlText(shortUser))
        End If

        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Counts Contacts rows with Descriptor 2 registered by currentUser in the period; ClientsAdded
    ''' is the same query with Descriptor 1. Panel10_Click and Panel3_Click list the matching rows.
    ''' </summary>
    Private Function CandidatesAdded() As Integer
        Dim sql As String = String.Format("Select count(*) from Contacts where Descriptor=2 AND Username='{0}' AND Regdate >='{1}T00:00:00' AND RegDate <= '{2}T23:59:59'", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
    End Function

    Private Function ClientsAdded() As Integer
        Dim sql As String = String.Format("Select count(*) from Contacts where Descriptor=1 AND Username='{0}' AND Regdate >='{1}T00:00:00' AND RegDate <= '{2}T23:59:59'", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
    End Function

    ''' <summary>
    ''' Counts diary entries with Icon 2 and Type 10 for the user. Panel4_Click lists them through
    ''' an inner join to Contacts, so an entry whose ContactId has no contact is counted here but
    ''' not listed there.
    ''' </summary>
    Private Function Meetings() As Integer
        Dim sql As String = String.Format("Select count(*) From DiaryTable where Username='{0}' AND Icon=2 AND Type=10 AND Itemdate >='{1}T00:00:00' AND ItemDate <= '{2}T23:59:59' ", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
    End Function

    ''' <summary>
    ''' Counts vacancies registered by the user. The N prefix makes the user name a Unicode literal,
    ''' as in the other Username=N'...' tests. Panel5_Click lists the same rows.
    ''' </summary>
    Private Function NewVacancies() As Integer
        Dim sql As String = String.Format("Select Count (*) From Vacancies Where RegDate>='{0}T00:00:00' AND RegDate<= '{1}T23:59:59' AND Username=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Counts LogItems with Icon 14 whose Subject starts with "Headhunt", for shortUser; unlike the
    ''' other call counts it has no Type filter. ShowData calls it only when IsTaldalio is set, and
    ''' Panel12_Click lists the same rows joined to Contacts.
    ''' </summary>
    Private Function HeadHuntCalls() As Integer
        Dim sql As String = String.Format("Select count(*) From LogItems Where Icon = 14 AND Subject like 'Headhunt%' AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortuser=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))


        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Adds two sources. The first is Journal rows with Event 9 by the user. The second is
    ''' CandidatesList2 rows flagged CVSent in the period, matched to the user through
    ''' Vacancies.Username rather than any user column of CandidatesList2. Panel8_Click lists
    ''' Journal rows with Event 9 or 27 instead, so its row count need not equal this total.
    ''' </summary>
    Private Function CVsSent() As Integer
        Dim sql As String = String.Format("Select Count (*) From Journal Where (Event=9 ) AND EventDate>='{0}T00:00:00' AND EventDate<= '{1}T23:59:59' AND Username=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        Dim count As Integer = RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
        Dim candidatesListSql As String = String.Format("Select Count (*) From Candidateslist2 INNER JOIN
             Vacancies ON CandidatesList2.JobNumber = Vacancies.JobNumber 
             Where CVSent='True' AND DateCVSent>='{0}T00:00:00' AND DateCVSent<= '{1}T23:59:59' AND Vacancies.Username=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        Dim candidatesListCount As Integer = RSObjectModel.Application.DataService.DataProperties.GetCount(candidatesListSql)
        Return count + candidatesListCount

    End Function

    ''' <summary>
    ''' Counts interviews by InterviewDate and Username; Panel7_Click lists the same rows.
    ''' </summary>
    Private Function Interviews() As Integer
        Dim sql As String = String.Format("Select Count (*) From Interviews Where InterviewDate >='{0}T00:00:00' AND InterviewDate <= '{1}T23:59:59' AND Username=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
    End Function
    ''' <summary>
    ''' Counts placements by DatePlaced and Username; Panel6_Click lists the same rows.
    ''' </summary>
    Private Function VacanciesFilled() As Integer
        Dim sql As String = String.Format("Select Count (*) From Placements Where DatePlaced>='{0}T00:00:00' AND DatePlaced<= '{1}T23:59:59' AND Username=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Which calls count as sales depends on a Settings row with Id 231. With that row, only Icon
    ''' 14 Type 5 rows whose Subject starts with "business develop" or "BD" count; without it, every
    ''' Icon 14 row of the user counts. The Settings table is scanned on every call. ShowData uses
    ''' this only outside MEP mode, while Panel9_Click tests the same setting before anything else.
    ''' </summary>
    Private Function SalesCalls() As Integer
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        Dim rows As DataRow() = RSObjectModel.Application.CustomTables.Tables("Settings").Select()
        If rows.Count(Function(p) p("Id") = 231) > 0 Then
            sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND (Subject like 'business develop%' OR Subject like 'BD%') and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Else
            sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        End If
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' The MEP call counts differ only in the tag value: 1 here, 9 in MEPRefCalls, 8 in
    ''' MEPLinkedIn, 0 in MEPCandNewCalls, 3 in MEPWarmClientCalls, and 5 in CandidateCalls. Panel9,
    ''' Panel16, Panel17, Panel18, Panel2 and Panel15 list rows with the same tags, so a tag changed
    ''' here must change in its panel too.
    ''' </summary>
    Private Function MEPSalesCalls() As Integer
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND tag=1 and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function

    ''' <summary>
    ''' Counts tag 9 calls, shown in Label28; Panel16_Click lists them.
    ''' </summary>
    Private Function MEPRefCalls() As Integer
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND tag=9 and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Counts tag 8 calls, shown in Label29; Panel17_Click lists them.
    ''' </summary>
    Private Function MEPLinkedIn() As Integer
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND tag=8 and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Counts tag 0 calls, shown in Label30; Panel18_Click lists them.
    ''' </summary>
    Private Function MEPCandNewCalls() As Integer
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND tag=0 and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
    ''' <summary>
    ''' Counts tag 3 calls, shown in Label34; Panel2_Click lists them.
    ''' </summary>
    Private Function MEPWarmClientCalls() As Integer
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        Dim sql As String
        sql = String.Format("Select count(*) From LogItems Where Icon = 14 AND Type=5 AND tag=3 and LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}'", sDate, eDate, SqlText(shortUser))
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)

    End Function
#End Region

    ''' <summary>
    ''' Deletes the Settings row with Id 252 for the logged-in user, then calls MenusUpdated.
    ''' CheckedChanged fires both when the button loses its check and when it gains it, so the test
    ''' makes it act only on selection. It uses LoginName, not currentUser, so a manager viewing
    ''' someone else changes their own setting.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then

            Dim sql As String = String.Format("Delete From Settings Where Id=252 AND Username='{0}'", SqlText(RSObjectModel.Application.LoginName))

            Try
                Cursor.Current = Cursors.WaitCursor
                RSObjectModel.Application.DataService.Datasave.SQLNonQuery(sql)
                RSObjectModel.Application.DataService.Datasave.MenusUpdated()

            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                Cursor.Current = Cursors.Default
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Counterpart of RadioButton1_CheckedChanged. It inserts a Settings row with Id 252, StrValue1
    ''' "Dashboard" and a new key from GetStringKey for the logged-in user, then calls MenusUpdated.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            Dim sql As String = String.Format("Insert Into Settings (SettingsId, Id,Username,StrValue1) Values ('{0}',252, '{1}','Dashboard')", RSObjectModel.Application.Factory.GetStringKey, SqlText(RSObjectModel.Application.LoginName))


            Try
                Cursor.Current = Cursors.WaitCursor
                RSObjectModel.Application.DataService.Datasave.SQLNonQuery(sql)
                RSObjectModel.Application.DataService.Datasave.MenusUpdated()


            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            Finally
                Cursor.Current = Cursors.Default
            End Try

        End If
    End Sub

#Region "DrillDown"
    ''' <summary>
    ''' Lists the calls behind the candidate-calls count, using the same two filters as
    ''' CandidateCalls. The handler covers the panel and both its labels, so clicking the number or
    ''' the caption works alike. currentPanelTag is set before the query, so it changes even when no
    ''' rows come back.
    ''' </summary>
    Private Sub Panel15_Click(sender As Object, e As EventArgs) Handles Panel15.Click, Label25.Click, Label24.Click
        currentPanelTag = Panel15.Tag
        Dim query As String
        Dim sDate As String = startDate.ToString("yyyy-MM-ddT00:00:00")
        Dim eDate As String = endDate.ToString("yyyy-MM-ddT23:59:59")
        If IsMEP Then
            query = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as CallDate, Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogItems.Type=5 AND Tag=5 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))
        Else
            query = String.Format("SELECT Contacts.ContactId, Contacts.DisplayName as Name, LogDate as CallDate, Subject FROM LogItems INNER JOIN Contacts ON LogItems.ItemId = Contacts.ContactId WHERE (LogItems.Type = 5 OR LogItems.Type = 6) 
                            AND (LogItems.Icon = 2 OR LogItems.Icon = 14) AND (Contacts.Descriptor = 2
                            AND LogDate>='{0}' AND LogDate<= '{1}' AND shortuser=N'{2}')", sDate, eDate, SqlText(shortUser))
        End If

        ' Columns exist only after a non-empty result has been bound, so hiding and formatting
        ' them waits for ShowDrillTable to return the table; on an empty result the grid is
        ' already hidden. ContactId stays in the data, hidden, for DataGridView1_DoubleClick to
        ' read.
        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.Teal
                .Columns("CallDate").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If

    End Sub

    ''' <summary>
    ''' Runs a detail query and binds it to DataGridView1 through BindingSource1, the same source
    ''' DataGridView1_DoubleClick reads the selected row from. An empty result hides the grid,
    ''' disposes the table and returns Nothing, so callers skip their column setup. Otherwise it
    ''' returns the table still bound, so callers can style columns or rewrite rows.
    ''' </summary>
    Private Function ShowDrillTable(query As String) As DataTable
        Dim table As DataTable = RSObjectModel.Application.DataService.DataServer.SQLQuery(query)
        BindingSource1.DataSource = table
        If table.Rows.Count = 0 Then
            DataGridView1.DataSource = Nothing
            DataGridView1.Visible = False
            table.Dispose()
            Return Nothing
        End If
        With DataGridView1
            ' Unbinding first makes the grid build its columns anew for the new table.
            .DataSource = Nothing
            .DataSource = BindingSource1
            .Visible = True
            .ClearSelection()
        End With
        Return table

    End Function

    ''' <summary>
    ''' Lists the companies counted by CompaniesAdded. CompanyId and CompanyName are the columns the
    ''' double-click reads when it opens a company.
    ''' </summary>
    Private Sub Panel14_Click(sender As Object, e As EventArgs) Handles Panel14.Click, Label22.Click, Label23.Click
        currentPanelTag = Panel14.Tag
        Dim query As String = String.Format("Select CompanyId, CompanyName, Owner as Consultant, RegDate as DateCreated from Companies where Owner='{0}' AND Regdate >='{1}T00:00:00' AND RegDate <= '{2}T23:59:59' Order By CompanyName", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("CompanyId").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 102, 204)
                .Columns("DateCreated").DefaultCellStyle.Format = "dd MMM yyyy"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists the rows counted by CandidatesAdded, ordered by LastName. LastName is selected and
    ''' then hidden, and ContactId stays hidden for the double-click lookup.
    ''' </summary>
    Private Sub Panel10_Click(sender As Object, e As EventArgs) Handles Panel10.Click, Label4.Click, Label3.Click
        currentPanelTag = Panel10.Tag
        Dim query As String = String.Format("Select ContactId, Username as Consultant, DisplayName as Name, LastName, JobTitle, ContactStatus, RegDate as DateCreated from Contacts where Descriptor=2 AND Username='{0}' AND Regdate >='{1}T00:00:00' AND RegDate <= '{2}T23:59:59' Order By LastName", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("LastName").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.Salmon
                .Columns("DateCreated").DefaultCellStyle.Format = "dd MMM yyyy"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Works like Panel10_Click for Descriptor 1 contacts, with Company added; these are the rows
    ''' ClientsAdded counts.
    ''' </summary>
    Private Sub Panel3_Click(sender As Object, e As EventArgs) Handles Panel3.Click, Label6.Click, Label5.Click
        currentPanelTag = Panel3.Tag
        Dim query As String = String.Format("Select ContactId, Username as Consultant, DisplayName as Name, LastName, Company, JobTitle, ContactStatus, RegDate as DateCreated from Contacts where Descriptor=1 AND Username='{0}' AND Regdate >='{1}T00:00:00' AND RegDate <= '{2}T23:59:59' Order By Lastname", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("LastName").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.PaleVioletRed
                .Columns("DateCreated").DefaultCellStyle.Format = "dd MMM yyyy"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists the meetings counted by Meetings, joined to Contacts for the name and contact type.
    ''' Username and Type are prefixed with DiaryTable because Contacts has columns of the same
    ''' names, which would make the query ambiguous. Descriptor and ContactId are hidden but kept
    ''' for opening the contact.
    ''' </summary>
    Private Sub Panel4_Click(sender As Object, e As EventArgs) Handles Panel4.Click, Label18.Click, Label11.Click
        currentPanelTag = Panel4.Tag
        Dim query As String = String.Format("Select Diarytable.Username as Consultant, Subject as 'Meeting With',ItemDate as 'Meeting Date', Diarytable.ContactId, Contacts.DisplayName as Name, Contacts.Descriptor, Contacts.Type as ContactType From DiaryTable INNER JOIN Contacts ON DiaryTable.ContactId = Contacts.ContactId where DiaryTable.Username='{0}' AND Icon=2 AND DiaryTable.Type=10 AND Itemdate >='{1}T00:00:00' AND ItemDate <= '{2}T23:59:59' Order By ItemDate DESC", SqlText(currentUser), startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"))
        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("Descriptor").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(255, 102, 102)
                .Columns("Meeting Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub
    ''' <summary>
    ''' Lists the vacancies counted by NewVacancies. JobNumber is hidden but kept, and the
    ''' double-click reads it with Company to open the vacancy.
    ''' </summary>
    Private Sub Panel5_Click(sender As Object, e As EventArgs) Handles Panel5.Click, Label17.Click, Label12.Click
        currentPanelTag = Panel5.Tag
        Dim query As String = String.Format("Select Username as Consultant, JobNumber, Company, JobTitle as Position, DisplayName as Client, RegDate as 'Date Created' From Vacancies Where RegDate>='{0}T00:00:00' AND RegDate<= '{1}T23:59:59' AND Username=N'{2}' Order By RegDate DESC, Company", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("JobNumber").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.CadetBlue
                .Columns("Date Created").DefaultCellStyle.Format = "dd MMM yyyy"
            End With

        End If

    End Sub

    ''' <summary>
    ''' Setting 231 is tested first, so its subject filter applies even when IsMEP is set, while
    ''' ShowData picks MEPSalesCalls whenever IsMEP is set. Without 231, MEP mode lists tag 1 calls
    ''' and the other mode lists every Icon 14 call. The inner join to Contacts supplies the name
    ''' and type and the hidden ContactId and Descriptor.
    ''' </summary>
    Private Sub Panel9_Click(sender As Object, e As EventArgs) Handles Panel9.Click, Label13.Click, Label7.Click
        currentPanelTag = Panel9.Tag
        Dim query As String
        Dim rows As DataRow() = RSObjectModel.Application.CustomTables.Tables("Settings").Select()
        If rows.Count(Function(p) p("Id") = 231) > 0 Then
            query = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId 
             Where Icon = 14 AND LogItems.Type=5 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' and (Subject like 'business develop%' OR Subject Like 'BD%') Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))

        ElseIf IsMEP Then
            query = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogItems.Type=5 AND Tag=1 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))
        Else
            query = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))
        End If


        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("Descriptor").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 204, 102)
                .Columns("Call Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists Journal CV events 9 and 27 for the user, then rewrites the bound rows into readable
    ''' values. Several columns are aliases of one source, so one copy can become a display name
    ''' while the other keeps the raw key. EntityId feeds Candidate and CandId, Name feeds Client
    ''' and ClientId, and Type feeds Company and JobNumber.
    ''' </summary>
    Private Sub Panel8_Click(sender As Object, e As EventArgs) Handles Panel8.Click, Label14.Click, Label8.Click
        currentPanelTag = Panel8.Tag
        Dim query As String = String.Format("Select 'SpecCV' as IsSpecCV, Username as Consultant, Journal.event,Journal.Type As Company,Text as 'CV Details', EventDate as 'Date Sent', Name as Client, EntityId as Candidate, EntityId as CandId, Name as ClientId, Type as JobNumber From Journal Where (Event=9 OR Event=27) AND EventDate>='{0}T00:00:00' AND EventDate<= '{1}T23:59:59' AND Username=N'{2}' Order By EventDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        Dim table As DataTable = ShowDrillTable(query)
        If table IsNot Nothing Then
            ' Each row is rewritten in place. The table is still bound through BindingSource1, so
            ' the grid shows the new text. Each row makes one to three GetItem calls.
            For Each row As DataRow In table.Rows
                ' IsSpecCV starts as the constant 'SpecCV' from the query. It becomes Yes for
                ' Event 9 and No for any other event, which by the query's filter means 27.
                If CInt(row("Event")) = 9 Then
                    row("IsSpecCV") = "Yes"
                Else
                    row("IsSpecCV") = "No"
                End If


                ' Only the file name of the stored path is kept, so a value such as "C:\cv\x.doc"
                ' shows as "x.doc".
                row("CV Details") = System.IO.Path.GetFileName(row("CV Details").ToString)

                ' A Client value starting with a digit is treated as a contact key and replaced by
                ' that contact's DisplayName; other text is shown as stored. The empty check keeps
                ' the (0) index from failing on blank values.
                If Not String.IsNullOrEmpty(row("Client").ToString) AndAlso Char.IsDigit(row("Client").ToString()(0)) Then
                    row("Client") = RSObjectModel.Application.DataService.DataServer.GetItem("Contacts", row("Client").ToString, "DisplayName")
                End If

                ' Candidate is always looked up, while CandId keeps the original key for the
                ' double-click.
                row("Candidate") = RSObjectModel.Application.DataService.DataServer.GetItem("Contacts", row("Candidate").ToString, "DisplayName")


                ' For Event 27 the Type value is looked up as a vacancy to get its Company, and
                ' JobNumber keeps the raw value. Event 9 rows get an empty Company, which the
                ' double-click does not read for them.
                If CInt(row("Event")) = 27 Then
                    row("Company") = RSObjectModel.Application.DataService.DataServer.GetItem("Vacancies", row("Company").ToString, "Company")
                Else
                    row("Company") = String.Empty
                End If

            Next

            ' event, JobNumber, ClientId and CandId stay in the data for the double-click but are
            ' hidden.
            With DataGridView1
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 192, 192)
                .Columns("event").Visible = False
                .Columns("Date Sent").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
                .Columns("JobNumber").Visible = False
                .Columns("ClientId").Visible = False
                .Columns("CandId").Visible = False
            End With
        End If
    End Sub

    ''' <summary>
    ''' Lists the interviews counted by Interviews. InterviewId is hidden but is the key the
    ''' double-click uses to reload the interview.
    ''' </summary>
    Private Sub Panel7_Click(sender As Object, e As EventArgs) Handles Panel7.Click, Label15.Click, Label9.Click
        currentPanelTag = Panel7.Tag
        Dim query As String = String.Format("Select InterviewId,Username as Consultant, Company, Job, ClientName, CandidateName, InterviewDate, IsFinalInterview  From Interviews Where InterviewDate >='{0}T00:00:00' AND InterviewDate <= '{1}T23:59:59' AND Username=N'{2}' Order By InterviewDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("InterviewId").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(22, 135, 247)
                .Columns("InterviewDate").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists the placements counted by VacanciesFilled. VacancyId is aliased as JobNumber, and the
    ''' double-click reads it with Company to open the vacancy.
    ''' </summary>
    Private Sub Panel6_Click(sender As Object, e As EventArgs) Handles Panel6.Click, Label16.Click, Label10.Click
        currentPanelTag = Panel6.Tag
        Dim query As String = String.Format("Select Username as Consultant, VacancyId as JobNumber, PlacementId, Company, Position, DisplayName as Candidate, ClientName, DatePlaced, StartDate From Placements Where DatePlaced>='{0}T00:00:00' AND DatePlaced<= '{1}T23:59:59' AND Username=N'{2}' Order By DatePlaced DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(currentUser))
        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("PlacementId").Visible = False
                .Columns("JobNumber").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(51, 153, 53)
                .Columns("DatePlaced").DefaultCellStyle.Format = "dd MMM yyyy"
                .Columns("StartDate").DefaultCellStyle.Format = "dd MMM yyyy"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists the rows counted by HeadHuntCalls, joined to Contacts for the contact name and type.
    ''' </summary>
    Private Sub Panel12_Click(sender As Object, e As EventArgs) Handles Panel12.Click, Label19.Click, Label20.Click
        currentPanelTag = Panel12.Tag
        Dim query As String = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Contact, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date' From LogItems Inner Join Contacts ON LogItems.ItemId = Contacts.ContactId  Where Icon = 14 AND Subject Like 'Headhunt%' AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortuser=N'{2}'", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))
        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(0, 102, 204)

                .Columns("Call Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists tag 9 calls, the rows behind MEPRefCalls in Label28.
    ''' </summary>
    Private Sub Panel16_Click(sender As Object, e As EventArgs) Handles Panel16.Click, Label28.Click, Label26.Click
        currentPanelTag = Panel16.Tag
        Dim query As String = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogItems.Type=5 AND Tag=9 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("Descriptor").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.Goldenrod
                .Columns("Call Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub
    ''' <summary>
    ''' Lists tag 8 calls, the rows behind MEPLinkedIn in Label29.
    ''' </summary>
    Private Sub Panel17_Click(sender As Object, e As EventArgs) Handles Panel17.Click, Label29.Click, Label27.Click
        currentPanelTag = Panel17.Tag
        Dim query As String = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogItems.Type=5 AND Tag=8 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("Descriptor").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.SandyBrown
                .Columns("Call Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists tag 0 calls, the rows behind MEPCandNewCalls in Label30.
    ''' </summary>
    Private Sub Panel18_Click(sender As Object, e As EventArgs) Handles Panel18.Click, Label31.Click, Label30.Click
        currentPanelTag = Panel18.Tag
        Dim query As String = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogItems.Type=5 AND Tag=0 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("Descriptor").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.DarkSalmon
                .Columns("Call Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub

    ''' <summary>
    ''' Lists tag 3 calls, the rows behind MEPWarmClientCalls in Label34.
    ''' </summary>
    Private Sub Panel2_Click(sender As Object, e As EventArgs) Handles Panel2.Click, Label33.Click, Label34.Click
        currentPanelTag = Panel2.Tag
        Dim query As String = String.Format("Select ShortUser as Consultant, Contacts.DisplayName as Name, Contacts.Type as 'Contact Type', Subject, LogDate as 'Call Date', Contacts.ContactId, Contacts.Descriptor From LogItems INNER JOIN
             Contacts ON LogItems.ItemId = Contacts.ContactId Where Icon = 14 AND LogItems.Type=5 AND Tag=3 AND LogDate>='{0}T00:00:00' AND LogDate<= '{1}T23:59:59' AND shortUser=N'{2}' Order By LogDate DESC", startDate.ToString("yyyy-MM-dd"), endDate.ToString("yyyy-MM-dd"), SqlText(shortUser))

        If ShowDrillTable(query) IsNot Nothing Then
            With DataGridView1
                .Columns("ContactId").Visible = False
                .Columns("Descriptor").Visible = False
                .ColumnHeadersDefaultCellStyle.BackColor = Color.DarkKhaki
                .Columns("Call Date").DefaultCellStyle.Format = "dd MMM yyyy HH:mm"
            End With

        End If
    End Sub
#End Region


    ''' <summary>
    ''' Opens the record behind the selected grid row. currentPanelTag picks the case, and each case
    ''' reads columns by name from BindingSource1 at the row's index, so a panel's tag must lead to
    ''' a case whose columns its query selects. A missing column or failed call lands in the Catch
    ''' and is shown as text.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Try
            If DataGridView1.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            ' The grid is bound to BindingSource1, so the row's index is used directly as the
            ' position in that source.
            Dim row As DataGridViewRow = DataGridView1.SelectedRows(0)
            Dim currentRowIndex = row.Index

            Select Case currentPanelTag

                ' Opens a contact by its key alone; case 1 does the same.
                Case 0, 10, 14
                    RSObjectModel.Application.Factory.AllContactsList.ShowContact(BindingSource1.Item(currentRowIndex)("ContactId").ToString)
                Case 1
                    RSObjectModel.Application.Factory.AllContactsList.ShowContact(BindingSource1.Item(currentRowIndex)("ContactId").ToString)

                ' Opens a vacancy by job number and company together.
                Case 3, 7
                    Dim jobnumber As String = BindingSource1.Item(currentRowIndex)("JobNumber").ToString
                    Dim company As String = BindingSource1.Item(currentRowIndex)("Company").ToString
                    RSObjectModel.Application.Factory.ShowVacancy(jobnumber, company)

                ' These cases need Name and Descriptor as well as ContactId. ContactId is trimmed
                ' first, and Descriptor is converted to Integer and passed as the contact type.
                Case 2, 4, 11, 12, 13
                    Dim id As String = BindingSource1.Item(currentRowIndex)("ContactId").ToString.Trim
                    Dim name As String = BindingSource1.Item(currentRowIndex)("Name").ToString
                    Dim ContactType As Integer = BindingSource1.Item(currentRowIndex)("Descriptor")
                    RSObjectModel.Application.Factory.ShowContact(id, name, ContactType)

                Case 5
                    Dim journalEvent As String = BindingSource1.Item(currentRowIndex)("Event").ToString

                    ' journalEvent is the raw Event text. 9 opens the candidate by CandId, and 27 opens the
                    ' vacancy by JobNumber and the company looked up in Panel8_Click. A blank key
                    ' opens nothing.
                    Select Case journalEvent
                        Case 9
                            If String.IsNullOrWhiteSpace(BindingSource1.Item(currentRowIndex)("CandId").ToString) Then
                                Exit Sub
                            Else
                                RSObjectModel.Application.Factory.AllContactsList.ShowContact(BindingSource1.Item(currentRowIndex)("CandId").ToString)
                            End If

                        Case 27
                            Dim JobNumber As String = BindingSource1.Item(currentRowIndex)("JobNumber").ToString
                            If String.IsNullOrEmpty(JobNumber) Then
                                Exit Sub
                            End If
                            Dim company As String = BindingSource1.Item(currentRowIndex)("Company").ToString
                            If String.IsNullOrWhiteSpace(company) Then
                                Exit Sub
                            End If
                            RSObjectModel.Application.Factory.ShowVacancy(JobNumber, company)


                    End Select

                Case 6

                    ' The data object and its dataset are created once and reused on later
                    ' double-clicks.
                    If Datasource Is Nothing Then
                        Datasource = RSObjectModel.Application.Factory.GetDataObject
                        dsData = Datasource.GetDataset
                    End If

                    Dim ID As String = BindingSource1.Item(currentRowIndex)("InterviewId").ToString
                    ' The interview is read again by its id instead of being taken from the grid
                    ' row, which holds only a few of its columns.
                    Dim sql As String = String.Format("select * From Interviews Where InterviewId='{0}'", SqlText(ID))
                    Dim tbl As DataTable = RSObjectModel.Application.DataService.DataServer.SQLQuery(sql)

                    If tbl.Rows.Count = 0 Then Exit Sub
                    ' Renaming the table to "Interviews" makes Merge put the row into the
                    ' dataset's table of that name. AcceptChanges then marks every row of that
                    ' table unchanged before the dialog edits it.
                    tbl.TableName = "Interviews"

                    dsData.Merge(tbl)
                    dsData.Tables("Interviews").AcceptChanges()

                    Dim IntForm = RSObjectModel.Application.Factory.GetNewInterview(Datasource, ID)

                    ' The data object is saved only on OK. The dialog is disposed either way.
                    If IntForm.ShowDialog = DialogResult.OK Then
                        Datasource.Save()
                    End If
                    IntForm.Dispose()
                Case 8

                Case 9
                    ' companies created
                    RSObjectModel.Application.Factory.ShowCompany(BindingSource1.Item(currentRowIndex)("CompanyId").ToString, BindingSource1.Item(currentRowIndex)("CompanyName").ToString)

            End Select


        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub


End Class
