<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts on an empty database, seeds the rows it needs and opens Form1 as the example
''' host does.
''' </summary>
Public MustInherit Class Dashboard
    ''' <summary>This week's Monday, counted back a day at a time.</summary>
    Protected Shared ReadOnly Monday As Date = Enumerable.Range(0, 7).Select(Function(d) Today.AddDays(-d)).First(Function(d) d.DayOfWeek = DayOfWeek.Monday)

    ''' <summary>
    ''' xUnit makes a new instance for every test, so this runs before each one. The assembly
    ''' attribute turns off parallel runs, so no test's deletes wipe rows that another test is still
    ''' reading on the shared database.
    ''' </summary>
    Protected Sub New()
        ' These are all the tables the seed helpers below write to. A table left off this list
        ' would carry rows from one test into the next test's counts.
        For Each table As String In {"Users", "Settings", "Companies", "Contacts", "DiaryTable", "LogItems", "Vacancies", "Journal", "CandidatesList2", "Interviews", "Placements"}
            RSObjectModel.Application.DataService.Datasave.SQLNonQuery("DELETE FROM " & table)
        Next
    End Sub

    Protected Shared Sub Seed(table As String, columns As String, ParamArray values() As Object)
        ' Values become numbered parameters. For three values the statement ends in VALUES
        ' (@p0,@p1,@p2), so a quote in a value such as O'Neil needs no escaping. Table and column
        ' names are spliced in as given.
        Dim sql As String = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", table, columns, String.Join(",", values.Select(Function(v, i) "@p" & i)))
        Using connection = RSObjectModel.DataService.Open(), command As New MySqlConnector.MySqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub

    Protected Shared Sub SeedUser(username As String, shortUser As String, Optional suspended As Object = False)
        ' Suspended is an Object so a test can store True, False or DBNull.Value.
        ' ManagerSwitchesToAnotherConsultant uses the last two to check which users the consultant
        ' list leaves out.
        Seed("Users", "Username,ShortUser,Suspended", username, shortUser, suspended)
    End Sub

    Protected Shared Sub SeedCall(shortUser As String, type As Integer, tag As Integer, subject As String, logDate As Date, Optional contactId As String = "101")
        ' Every call gets Icon 14 and, unless told otherwise, contact 101. Type and tag decide
        ' which call tiles count it.
        Seed("LogItems", "ItemId,ShortUser,Icon,Type,Tag,Subject,LogDate", contactId, shortUser, 14, type, tag, subject, logDate)
    End Sub

    Protected Shared Sub SeedCandidate(contactId As String, username As String, regDate As Date)
        ' The contact ID doubles as LastName. Contact 101 gets Descriptor 2, Type "Candidate" and
        ' the display name "Cand 101".
        Seed("Contacts", "ContactId,Descriptor,Type,DisplayName,LastName,Username,RegDate", contactId, 2, "Candidate", "Cand " & contactId, contactId, username, regDate)
    End Sub

    ''' <summary>
    ''' One row of this week for every tile of Alice Smith, and rows that none of her tiles may
    ''' count: Bob Jones's, and hers of last week.
    ''' </summary>
    Protected Shared Sub SeedWeek()
        ' day is nine in the morning today, which always falls between this week's Monday and its
        ' Sunday. lastWeek is midnight on the Sunday before Monday, so it falls in Last Week and
        ' never in This Week.
        Dim day As Date = Today.AddHours(9), lastWeek As Date = Monday.AddDays(-1)
        SeedUser("Alice Smith", "AS")
        SeedUser("Bob Jones", "BJ")
        SeedCandidate("101", "Alice Smith", day)
        SeedCandidate("103", "Bob Jones", day)
        SeedCandidate("104", "Alice Smith", lastWeek)
        ' Client Two, contact 102, is the client that the diary and journal rows below point to by
        ' ID and the vacancies point to by name.
        Seed("Contacts", "ContactId,Descriptor,Type,DisplayName,Company,Username,RegDate", "102", 1, "Client", "Client Two", "Acme", "Alice Smith", day)
        Seed("Companies", "CompanyId,CompanyName,Owner,RegDate", "C1", "Acme", "Alice Smith", day)
        Seed("Companies", "CompanyId,CompanyName,Owner,RegDate", "C2", "Other", "Bob Jones", day)
        Seed("DiaryTable", "ContactId,Username,Icon,Type,Subject,ItemDate", "102", "Alice Smith", 2, 10, "Lunch", day)
        Seed("DiaryTable", "ContactId,Username,Icon,Type,Subject,ItemDate", "102", "Alice Smith", 2, 10, "Old", lastWeek)
        Seed("Vacancies", "JobNumber,Company,JobTitle,DisplayName,Username,RegDate", "J1", "Acme", "Dev", "Client Two", "Alice Smith", day)
        Seed("Vacancies", "JobNumber,Company,JobTitle,DisplayName,Username,RegDate", "J2", "Other", "QA", "Client Two", "Bob Jones", day)
        SeedCall("AS", 5, 1, "BD call", day)
        SeedCall("BJ", 5, 1, "BD call", day)
        ' JobTests expects event 9's row, an hour later than event 27's, to be listed first with
        ' IsSpecCV Yes and no company. It expects event 27's row, tied to vacancy J1, second with
        ' No and Acme.
        Seed("Journal", "Event,Type,Name,EntityId,Text,Username,EventDate", 9, "", "102", "101", "/cvs/one.doc", "Alice Smith", day)
        Seed("Journal", "Event,Type,Name,EntityId,Text,Username,EventDate", 27, "J1", "Client X", "101", "/cvs/two.doc", "Alice Smith", day.AddHours(-1))
        Seed("Journal", "Event,Type,Name,EntityId,Text,Username,EventDate", 9, "", "102", "101", "/cvs/old.doc", "Alice Smith", lastWeek)
        Seed("CandidatesList2", "JobNumber,CVSent,DateCVSent", "J1", "True", day)
        Seed("CandidatesList2", "JobNumber,CVSent,DateCVSent", "J1", "False", day)
        Seed("CandidatesList2", "JobNumber,CVSent,DateCVSent", "J2", "True", day)
        ' I1 is the interview that InterviewEditIsSavedOnlyOnOK edits; its Job starts as "Dev".
        Seed("Interviews", "InterviewId,Company,Job,CandidateName,IsFinalInterview,Username,InterviewDate", "I1", "Acme", "Dev", "Cand 101", False, "Alice Smith", day)
        Seed("Interviews", "InterviewId,Company,Job,CandidateName,IsFinalInterview,Username,InterviewDate", "I2", "Other", "QA", "Cand 103", False, "Bob Jones", day)
        Seed("Placements", "PlacementId,VacancyId,Company,Position,DisplayName,Username,DatePlaced,StartDate", "P1", "J1", "Acme", "Dev", "Cand 101", "Alice Smith", day, day)
    End Sub

    ''' <summary>
    ''' SignIn looks up the user's ShortUser with First, so the Users row must be seeded before this
    ''' call or it throws. Show raises Load, and DoEvents handles the messages queued by showing the
    ''' form before any label is read.
    ''' </summary>
    Protected Shared Function Open(username As String, Optional manager As Boolean = False, Optional taldalio As Boolean = False) As Form1
        Example.Program.SignIn(username, manager, taldalio)
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Clicks a tile, or one of its labels, as a user's click would.</summary>
    Protected Shared Sub Click(control As Control)
        ' Control.OnClick is protected, so it is reached by reflection. This raises Click on a
        ' Label or Panel, which have no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Only the row at index is left selected when OnDoubleClick is raised on the grid, which is
    ''' the state a user's double-click on that row leaves.
    ''' </summary>
    Protected Shared Sub DoubleClickRow(form As Form1, index As Integer)
        form.DataGridView1.ClearSelection()
        form.DataGridView1.Rows(index).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.DataGridView1, {EventArgs.Empty})
    End Sub

    Protected Shared Function Cells(form As Form1, column As String) As String()
        ' Each cell's Value is turned into a string. A DBNull cell gives "", as the Company
        ' column's first row does in JobTests, while a Nothing cell throws.
        Return form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(column).Value.ToString).ToArray
    End Function

    ''' <summary>What the host's stand-in writes to the console while the action runs.</summary>
    Protected Shared Function Output(action As Action) As String
        ' The Finally block restores the real console even when the action throws, so later output
        ' is neither lost nor captured.
        Dim previous As IO.TextWriter = Console.Out, writer As New IO.StringWriter
        Console.SetOut(writer)
        Try
            action()
        Finally
            Console.SetOut(previous)
        End Try
        Return writer.ToString
    End Function

    Protected Shared Function Count(sql As String) As Integer
        ' Each call opens its own connection through the stub, so it counts what is stored in the
        ' database rather than what Form1 holds in CustomTables.
        Return RSObjectModel.Application.DataService.DataProperties.GetCount(sql)
    End Function
End Class
