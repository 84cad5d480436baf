''' <summary>
''' The example host: does the CRM's part and no more. It signs in the consultant whose Username is
''' on the command line (--manager and --taldalio set the host's settings of the same names) and
''' runs the dashboard as its main window.
''' </summary>
Public Module Program
    Public Sub Main(args As String())
        SignIn(args.First(Function(a) Not a.StartsWith("--")), args.Contains("--manager"), args.Contains("--taldalio"))
        Application.EnableVisualStyles()
        Application.Run(New MyDashboard.Form1)
    End Sub

    Public Sub SignIn(username As String, isManager As Boolean, isTaldalio As Boolean)
        RSObjectModel.Application.LoginName = username
        RSObjectModel.Application.Settings.IsManager = isManager
        RSObjectModel.Application.Settings.IsTaldalio = isTaldalio
        ' Loads the host's custom tables, Users and Settings, from the database.
        RSObjectModel.Application.DataService.Datasave.MenusUpdated()
        RSObjectModel.Application.ShortUser = RSObjectModel.Application.CustomTables.Tables("Users").Select().First(Function(p) p("Username") = username)("ShortUser")
    End Sub
End Module
