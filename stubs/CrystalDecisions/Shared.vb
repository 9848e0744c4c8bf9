' Plain stand-in for the Crystal Reports engine's shared types (a report renderer that can't be
' had here): parameters and their values.
Namespace [Shared]

    Public Interface IParameterField
        ReadOnly Property Name As String
        ReadOnly Property CurrentValues As ParameterValues
    End Interface

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' Named by the typed reports' toolbox attribute only; the stand-in exports nothing.
    ''' </summary>
    Public Class ExportOptions
    End Class
End Namespace
