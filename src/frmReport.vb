''' <summary>
''' Shows the report that Module1.LoadReportsCR hands to report1.
''' </summary>
Public Class frmReport
End Class
