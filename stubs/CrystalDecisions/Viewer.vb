' Plain stand-in for the Crystal Reports viewer control (a report renderer that can't be had
' here): shows a report as read-only text, section by section in layout order, each text
' object's text and each parameter's applied values on lines of their own.
Imports CrystalDecisions.CrystalReports.Engine

Namespace Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox
        Private source As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
        End Sub

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Dim lines As New List(Of String)
                For Each section As Section In CType(value, ReportDocument).ReportDefinition.Sections
                    For Each item As Object In section.Items
                        If TypeOf item Is TextObject Then
                            lines.Add(CType(item, TextObject).Text)
                        Else
                            For Each parameter As [Shared].ParameterDiscreteValue In CType(item, ParameterFieldDefinition).CurrentValues
                                lines.Add(Convert.ToString(parameter.Value))
                            Next
                        End If
                    Next
                Next
                Text = String.Join(Environment.NewLine, lines)
            End Set
        End Property
    End Class
End Namespace
