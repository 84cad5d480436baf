''' <summary>
''' One period of the dashboard: its label and the first and last day it covers.
''' </summary>
Public Class ViewDates
    Public ReadOnly Property Period As String
    Public ReadOnly Property StartDate As DateTime
    Public ReadOnly Property EndDate As DateTime

    Public Sub New(period As String, startDate As DateTime, endDate As DateTime)
        Me.Period = period
        Me.StartDate = startDate
        Me.EndDate = endDate
    End Sub
End Class
