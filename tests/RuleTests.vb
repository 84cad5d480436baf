''' <summary>The rules that the jobs rest on.</summary>
Public Class RuleTests
    Inherits Dashboard

    <Fact>
    Public Sub MEPLayoutCountsAndListsCallsByTag()
        SeedUser("Alice Smith", "AS")
        ' The candidate is dated a year back, so it falls outside every period the tiles count.
        SeedCandidate("101", "Alice Smith", Today.AddYears(-1))
        ' A Settings row with Id 259 turns on the layout with Panels 16, 17, 18 and 2 and relabels
        ' Label24.
        Seed("Settings", "SettingsId,Id", "S1", 259)
        ' There is one type-5 call for each tag, and all six labels expect 1, so each tag lands in
        ' exactly one tile. The type-6 call with tag 9 stays out of Panel16's list.
        For Each tag As Integer In {1, 9, 8, 0, 3, 5}
            SeedCall("AS", 5, tag, "Call " & tag, Today)
        Next
        SeedCall("AS", 6, 9, "Other type", Today)
        Using form = Open("Alice Smith")
            Assert.True(form.Panel16.Visible AndAlso form.Panel17.Visible AndAlso form.Panel18.Visible AndAlso form.Panel2.Visible)
            Assert.False(form.Label32.Visible)
            Assert.Equal("Current Worker Calls", form.Label24.Text)
            Dim counts = {form.Label7, form.Label28, form.Label29, form.Label30, form.Label34, form.Label25}.Select(Function(l) l.Text)
            Assert.Equal({"1", "1", "1", "1", "1", "1"}, counts)
            Click(form.Label34)
            Assert.Equal({"Call 3"}, Cells(form, "Subject"))
            Click(form.Panel16)
            Assert.Equal({"Call 9"}, Cells(form, "Subject"))
        End Using
    End Sub

    <Fact>
    Public Sub TaldalioShowsAndCountsHeadhuntingCalls()
        SeedUser("Alice Smith", "AS")
        SeedCandidate("101", "Alice Smith", Today.AddYears(-1))
        ' With taldalio set, Label20 counts only the type-6 call, and Panel12 lists only that
        ' call.
        SeedCall("AS", 6, 0, "Headhunt lead", Today)
        SeedCall("AS", 5, 0, "Sales", Today)
        Using form = Open("Alice Smith", taldalio:=True)
            Assert.True(form.Panel12.Visible)
            Assert.Equal("1", form.Label20.Text)
            Click(form.Panel12)
            Assert.Equal({"Headhunt lead"}, Cells(form, "Subject"))
        End Using
    End Sub

    <Fact>
    Public Sub PeriodsRunMondayToSundayWithQuartersOldestFirst()
        SeedUser("Alice Smith", "AS")
        Dim lastMonth As New Date(Today.AddMonths(-1).Year, Today.AddMonths(-1).Month, 1)
        ' Monday 00:00 and Sunday 23:59:59 fall in This Week, giving Label3 = 2. Monday minus
        ' seven days and Monday minus one second fall in Last Week. The second before last Monday
        ' falls in neither.
        For Each regDate As Date In {Monday, Monday.AddDays(7).AddSeconds(-1), Monday.AddDays(-7), Monday.AddSeconds(-1), Monday.AddDays(-7).AddSeconds(-1)}
            SeedCandidate(regDate.Ticks.ToString, "Alice Smith", regDate)
        Next
        ' The first instant and the last second of last month count for Last Month, giving Label23
        ' = 2. The second before that month belongs to the month before.
        For Each regDate As Date In {lastMonth, lastMonth.AddMonths(1).AddSeconds(-1), lastMonth.AddSeconds(-1)}
            Seed("Companies", "CompanyId,Owner,RegDate", regDate.Ticks.ToString, "Alice Smith", regDate)
        Next
        Using form = Open("Alice Smith")
            Assert.Equal("2", form.Label3.Text)
            Dim periods As New List(Of String), counts As New List(Of String)
            For i As Integer = 1 To 7
                form.TileBarItem2.PerformItemClick()
                periods.Add(form.Label21.Text)
                counts.Add(If(i = 1, form.Label3.Text, form.Label23.Text))
            Next
            Assert.Equal({"Last Week", "Last Month"}, periods.Take(2))
            Assert.Equal({"2", "2"}, counts.Take(2))
            ' The seventh step shows the same period as the sixth, so stepping back stops at the
            ' fourth quarter.
            Assert.Equal(periods(5), periods(6))
            ' Q1-2026 comes right after Q4-2025: each quarter, stepping back, is the one before.
            Dim quarters = periods.Skip(2).Take(4).Select(Function(p) CInt(p.Substring(3)) * 4 + CInt(p.Substring(1, 1))).ToList
            Assert.Equal(Enumerable.Range(0, 4).Select(Function(i) quarters(0) - i), quarters)
        End Using
    End Sub

    <Fact>
    Public Sub ConsultantNameWithAQuoteIsCountedAndListed()
        ' Both the username and the short user contain a quote, so counting, listing and writing
        ' the Settings row all have to handle it.
        SeedUser("Dan O'Neil", "D'O")
        SeedCandidate("101", "Dan O'Neil", Today)
        SeedCall("D'O", 5, 0, "Chat", Today)
        Using form = Open("Dan O'Neil")
            Assert.Equal({"1", "1"}, {form.Label3.Text, form.Label7.Text})
            Click(form.Panel10)
            Assert.Equal({"Cand 101"}, Cells(form, "Name"))
            form.RadioButton2.Checked = True
            Assert.Equal(1, Count("SELECT COUNT(*) FROM Settings WHERE Username = 'Dan O''Neil'"))
        End Using
    End Sub

    <Fact>
    Public Sub Setting231NarrowsSalesCallsToBusinessDevelopment()
        SeedUser("Alice Smith", "AS")
        SeedCandidate("101", "Alice Smith", Today.AddYears(-1))
        ' Without setting 231, all four calls count, type 6 included, so Label7 reads 4. With it,
        ' only the type-5 calls "business development" and "BD lunch" remain.
        SeedCall("AS", 5, 0, "business development", Today)
        SeedCall("AS", 5, 0, "BD lunch", Today)
        SeedCall("AS", 5, 0, "Chat", Today)
        SeedCall("AS", 6, 0, "BD note", Today)
        Using form = Open("Alice Smith")
            Assert.Equal("4", form.Label7.Text)
        End Using
        Seed("Settings", "SettingsId,Id", "S1", 231)
        Using form = Open("Alice Smith")
            Assert.Equal("2", form.Label7.Text)
            Click(form.Panel9)
            ' The subjects are sorted before comparing, so only which rows appear is checked, not
            ' their order in the grid.
            Assert.Equal({"BD lunch", "business development"}, Cells(form, "Subject").OrderBy(Function(s) s))
        End Using
    End Sub
End Class
