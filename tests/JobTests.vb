''' <summary>One test for each job of the dashboard.</summary>
Public Class JobTests
    Inherits Dashboard

    <Fact>
    Public Sub OpensWithTheConsultantsCountsOfThisWeek()
        SeedWeek()
        Dim form As Form1 = Nothing
        ' form is assigned inside the lambda so that the status line written while the form loads
        ' is captured along with it.
        Dim status As String = Output(Sub() form = Open("Alice Smith"))
        Using form
            Assert.Equal("Alice Smith", form.Label2.Text)
            Assert.Equal("This Week", form.Label21.Text)
            Assert.Matches("MyDashboard refreshed \d\d:\d\d", status)
            ' There are ten tile labels, and each one expects one of Alice's rows for this week.
            ' Label8 expects 2, matching the two CV rows that Panel8 lists in
            ' TilesListTheirRecordsAndHideAnEmptyGrid.
            Dim counts = {form.Label3, form.Label6, form.Label11, form.Label12, form.Label8, form.Label9, form.Label10, form.Label23, form.Label25, form.Label7}.Select(Function(l) l.Text)
            Assert.Equal({"1", "1", "1", "1", "2", "1", "1", "1", "1", "1"}, counts)
            ' These panels stay hidden unless the taldalio flag or setting 259 is set, as
            ' RuleTests show.
            Assert.False(form.Panel12.Visible)
            Assert.False(form.Panel16.Visible)
            Assert.Equal("Candidate Calls", form.Label24.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EarlierViewShowsLastWeekAndLaterViewStopsAtThisWeek()
        SeedWeek()
        Using form = Open("Alice Smith")
            Click(form.Label3)
            ' Last Week holds only the rows dated on the Sunday before Monday, so Label3 counts
            ' candidate 104. Changing the period also leaves the grid with no DataSource, even
            ' though a tile was clicked first.
            form.TileBarItem2.PerformItemClick()
            Assert.Equal("Last Week", form.Label21.Text)
            Assert.Equal({"1", "0", "1"}, {form.Label3.Text, form.Label6.Text, form.Label8.Text})
            Assert.Null(form.DataGridView1.DataSource)
            ' Two steps forward from Last Week end on This Week again, so stepping forward stops
            ' at the current period.
            form.TileBarItem1.PerformItemClick()
            form.TileBarItem1.PerformItemClick()
            Assert.Equal("This Week", form.Label21.Text)
            Assert.Equal("2", form.Label8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshRecountsOnceTheFormHasLoaded()
        SeedUser("Alice Smith", "AS")
        Using notLoaded As New Form1
            ' A form that was never shown writes no status, so RefreshData does nothing before
            ' Load.
            Assert.Equal("", Output(Sub() notLoaded.RefreshData()))
        End Using
        Using form = Open("Alice Smith")
            ' This candidate is seeded after the form opened and is counted once TileBarItem3 is
            ' clicked, so that tile recounts.
            SeedCandidate("101", "Alice Smith", Today)
            form.TileBarItem3.PerformItemClick()
            Assert.Equal("1", form.Label3.Text)
            SeedCandidate("102", "Alice Smith", Today)
            form.RefreshData()
            Assert.Equal("2", form.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ManagerSwitchesToAnotherConsultant()
        SeedWeek()
        SeedUser("Zoe Adams", "ZA")
        ' Carl is suspended and Dana's Suspended is null; the expected list shows that both are
        ' left out.
        SeedUser("Carl Gone", "CG", True)
        SeedUser("Dana Null", "DN", DBNull.Value)
        Using form = Open("Alice Smith", manager:=True)
            Assert.Equal({"Alice Smith", "Bob Jones", "Zoe Adams"}, form.ComboBox1.Items.Cast(Of String))
            form.TileBarItem4.PerformItemClick()
            form.ComboBox1.SelectedItem = "Bob Jones"
            Assert.Equal("Bob Jones", form.Label2.Text)
            Assert.False(form.ComboBox1.Visible)
            ' Candidates Added counts by Username, Sales Calls by ShortUser.
            Assert.Equal({"1", "1", "1"}, {form.Label3.Text, form.Label7.Text, form.Label23.Text})
            ' This call is seeded under BJ after the switch and is counted on recount, so counts
            ' follow the chosen consultant rather than the signed-in one.
            SeedCall("BJ", 5, 1, "BD call", Today)
            form.TileBarItem3.PerformItemClick()
            Assert.Equal("2", form.Label7.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TilesListTheirRecordsAndHideAnEmptyGrid()
        SeedWeek()
        Using form = Open("Alice Smith")
            Click(form.Label3)
            Assert.True(form.DataGridView1.Visible)
            Assert.Equal({"Cand 101"}, Cells(form, "Name"))
            Click(form.Panel8)
            Assert.Equal({"Yes", "No"}, Cells(form, "IsSpecCV"))
            Assert.Equal({"Cand 101", "Cand 101"}, Cells(form, "Candidate"))
            Assert.Equal({"Client Two", "Client X"}, Cells(form, "Client"))
            Assert.Equal({"", "Acme"}, Cells(form, "Company"))
            Assert.Equal({"one.doc", "two.doc"}, Cells(form, "CV Details"))
            ' The CandId column stays in the grid but is hidden from view.
            Assert.False(form.DataGridView1.Columns("CandId").Visible)
            ' Placements is emptied after the form loaded, so clicking Panel6 finds no rows and
            ' the grid is hidden rather than shown empty.
            RSObjectModel.Application.DataService.Datasave.SQLNonQuery("DELETE FROM Placements")
            Click(form.Panel6)
            Assert.False(form.DataGridView1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheRowsRecord()
        SeedWeek()
        Using form = Open("Alice Smith")
            Click(form.Panel10)
            Assert.Equal("Opens contact 101", Output(Sub() DoubleClickRow(form, 0)).Trim)
            Click(form.Panel5)
            Assert.Equal("Opens vacancy J1 at Acme", Output(Sub() DoubleClickRow(form, 0)).Trim)
            Click(form.Panel4)
            Assert.Equal("Opens contact 102 Client Two of type 1", Output(Sub() DoubleClickRow(form, 0)).Trim)
            Click(form.Panel8)
            ' In the CV list, row 0 (event 9) opens candidate 101, while row 1 (event 27, tied to
            ' J1) opens the vacancy.
            Assert.Equal("Opens contact 101", Output(Sub() DoubleClickRow(form, 0)).Trim)
            Assert.Equal("Opens vacancy J1 at Acme", Output(Sub() DoubleClickRow(form, 1)).Trim)
        End Using
    End Sub

    <Theory>
    <InlineData("OK", "Senior Dev")>
    <InlineData("Cancel", "Dev")>
    Public Sub InterviewEditIsSavedOnlyOnOK(button As String, saved As String)
        SeedWeek()
        Dim shown As String = Nothing
        ' A Windows Forms timer ticks on the UI thread's message loop, so it runs while
        ' DoubleClickRow has not yet returned. Each tick waits until the last open form is not the
        ' dashboard, then edits Job and presses the button this case names.
        Using form = Open("Alice Smith"), timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim dialog As Form = Application.OpenForms.Cast(Of Form).Last
                                       If dialog Is form Then Exit Sub
                                       timer.Stop()
                                       Dim grid As DataGridView = CType(dialog.Controls("Grid"), DataGridView)
                                       ' shown keeps Job as it was before the edit, so the second
                                       ' opening reports what was stored.
                                       shown = grid.Rows(0).Cells("Job").Value.ToString
                                       grid.Rows(0).Cells("Job").Value = "Senior Dev"
                                       CType(dialog.Controls(button), Button).PerformClick()
                                   End Sub
            Click(form.Panel7)
            timer.Start()
            DoubleClickRow(form, 0)
            ' GetItem reads the database directly, so this checks what was saved rather than what
            ' the dialog shows.
            Assert.Equal(saved, RSObjectModel.Application.DataService.DataServer.GetItem("Interviews", "I1", "Job"))
            ' Opened again, the dialog shows what was saved, not an edit that was cancelled.
            timer.Start()
            DoubleClickRow(form, 0)
            Assert.Equal(saved, shown)
        End Using
    End Sub

    <Fact>
    Public Sub RadioButtonsDeleteAndInsertTheSignedInUsersAutoShowRow()
        SeedWeek()
        Using form = Open("Alice Smith", manager:=True)
            form.ComboBox1.SelectedItem = "Bob Jones"
            ' The Settings row belongs to Alice, the signed-in user, even though Bob is selected.
            ' The reloaded CustomTables holds it, and RadioButton1 deletes it again.
            form.RadioButton2.Checked = True
            Assert.Equal(1, Count("SELECT COUNT(*) FROM Settings WHERE Id = 252 AND Username = 'Alice Smith' AND StrValue1 = 'Dashboard'"))
            Assert.Equal(1, RSObjectModel.Application.CustomTables.Tables("Settings").Rows.Count)
            form.RadioButton1.Checked = True
            Assert.Equal(0, Count("SELECT COUNT(*) FROM Settings"))
        End Using
    End Sub
End Class
