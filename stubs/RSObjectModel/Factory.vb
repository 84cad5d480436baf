' Stand-in for the host CRM's factory of record windows, which can't be had here: each window it
' would open is one console line naming the record. The interview dialog and the data object behind
' it are real, in their plainest form, on the MariaDB that replaces the host's database.

Namespace RSObjectModel

    Public Class Factory
        Public ReadOnly Property AllContactsList As New ContactsList

        Public Sub ShowContact(id As String, name As String, type As Integer)
            Console.WriteLine("Opens contact {0} {1} of type {2}", id, name, type)
        End Sub

        Public Sub ShowVacancy(jobNumber As String, company As String)
            Console.WriteLine("Opens vacancy {0} at {1}", jobNumber, company)
        End Sub

        Public Sub ShowCompany(id As String, name As String)
            Console.WriteLine("Opens company {0} {1}", id, name)
        End Sub

        Public Function GetStringKey() As String
            Return Guid.NewGuid().ToString()
        End Function

        Public Function GetDataObject() As Object
            Return New DataObject
        End Function

        Public Function GetNewInterview(dataObject As Object, id As String) As Form
            Return New InterviewDialog(dataObject.GetDataset().Tables("Interviews"), id)
        End Function
    End Class

    Public Class ContactsList
        Public Sub ShowContact(id As String)
            Console.WriteLine("Opens contact {0}", id)
        End Sub
    End Class

    ''' <summary>
    ''' Holds the Interviews table's schema, with its primary key, for the rows merged into it, and
    ''' writes their changes back on Save.
    ''' </summary>
    Public Class DataObject
        Private ReadOnly dataset As New DataSet

        Public Sub New()
            dataset.Tables.Add(DataService.Schema("Interviews"))
        End Sub

        Public Function GetDataset() As DataSet
            Return dataset
        End Function

        Public Sub Save()
            For Each table As DataTable In dataset.Tables
                Using connection = DataService.Open(), adapter As New MySqlDataAdapter("SELECT * FROM `" & table.TableName & "`", connection),
                      builder As New MySqlCommandBuilder(adapter) With {.ConflictOption = ConflictOption.OverwriteChanges}
                    adapter.Update(table)
                End Using
            Next
        End Sub
    End Class

    ''' <summary>The host's interview dialog in its plainest form: the interview's row, editable, with OK and Cancel.</summary>
    Public Class InterviewDialog
        Inherits Form

        Public Sub New(table As DataTable, id As String)
            Text = "Interview"
            Width = 900
            Dim view As New DataView(table) With {.RowFilter = String.Format("InterviewId = '{0}'", id.Replace("'", "''"))}
            Dim grid As New DataGridView With {.Name = "Grid", .Dock = DockStyle.Fill, .DataSource = view, .AllowUserToAddRows = False}
            Dim ok As New Button With {.Name = "OK", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            Dim cancel As New Button With {.Name = "Cancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}
            AddHandler ok.Click, Sub()
                                     grid.EndEdit()
                                     BindingContext(view).EndCurrentEdit()
                                 End Sub
            AddHandler cancel.Click, Sub()
                                         grid.CancelEdit()
                                         BindingContext(view).CancelCurrentEdit()
                                     End Sub
            Controls.AddRange({grid, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
        End Sub
    End Class

End Namespace
