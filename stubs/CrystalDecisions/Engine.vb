' Plain stand-in for the Crystal Reports engine (a report renderer that can't be had here). A
' layout is a text file, one line per item in print order: "Section: name", "Text: name" or
' "Parameter: name". Text objects and parameters belong to the section above them.
Namespace CrystalReports.Engine

    Public Class ReportDocument
        Inherits ComponentModel.Component
        Private definition As ReportDefinition
        Private data As DataDefinition

        ''' <summary>
        ''' Reads a layout file; a missing or unreadable file throws.
        ''' </summary>
        Public Sub Load(ByVal filename As String)
            ' Unlike Crystal Reports, whose Load opens a binary .rpt report file, this stub reads
            ' a plain-text layout. Backslashes in the path are turned into the platform's folder
            ' separator.
            Using reader As New IO.StreamReader(filename.Replace("\"c, IO.Path.DirectorySeparatorChar))
                Read(reader)
            End Using
        End Sub

        Protected Sub Read(ByVal reader As IO.TextReader)
            definition = New ReportDefinition
            data = New DataDefinition
            Dim line As String = reader.ReadLine()
            Do While line IsNot Nothing
                Dim parts As String() = line.Split(New Char() {":"c}, 2)
                line = reader.ReadLine()
                If parts.Length < 2 Then Continue Do
                Dim name As String = parts(1).Trim()
                Select Case parts(0).Trim().ToLowerInvariant()
                    Case "section"
                        definition.Sections.Add(New Section(name))
                    Case "text"
                        Dim item As New TextObject(name)
                        definition.ReportObjects.Add(item)
                        definition.Sections(definition.Sections.Count - 1).Items.Add(item)
                    Case "parameter"
                        Dim item As New ParameterFieldDefinition(name)
                        data.ParameterFields.Add(item)
                        definition.Sections(definition.Sections.Count - 1).Items.Add(item)
                    Case Else
                        Throw New IO.InvalidDataException("Unknown report item: " & parts(0))
                End Select
            Loop
        End Sub

        Public Overridable ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return definition
            End Get
        End Property

        Public Overridable ReadOnly Property DataDefinition As DataDefinition
            Get
                Return data
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A typed report: its layout is the resource FullResourceName in the typed class's assembly.
    ''' </summary>
    Public MustInherit Class ReportClass
        Inherits ReportDocument

        Public MustOverride Property ResourceName As String
        Public MustOverride Property NewGenerator As Boolean
        Public MustOverride Property FullResourceName As String

        Public Overrides ReadOnly Property ReportDefinition As ReportDefinition
            Get
                If MyBase.ReportDefinition Is Nothing Then ReadResource()
                Return MyBase.ReportDefinition
            End Get
        End Property

        Public Overrides ReadOnly Property DataDefinition As DataDefinition
            Get
                If MyBase.DataDefinition Is Nothing Then ReadResource()
                Return MyBase.DataDefinition
            End Get
        End Property

        Private Sub ReadResource()
            ' Unlike Crystal Reports, which embeds the compiled .rpt, this stub reads the same
            ' text layout from the manifest resource. A missing resource gives Nothing, and the
            ' StreamReader then throws.
            Using reader As New IO.StreamReader(Me.GetType().Assembly.GetManifestResourceStream(FullResourceName))
                Read(reader)
            End Using
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class ReportObjects
        Inherits List(Of TextObject)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As TextObject
            Get
                Return Named(Me, FindIndex(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase)), name)
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
    End Class

    Public Class ParameterFieldDefinitions
        Inherits List(Of ParameterFieldDefinition)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                Return Named(Me, FindIndex(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase)), name)
            End Get
        End Property
    End Class

    Public Class Section
        Public ReadOnly Property Name As String
        ''' <summary>
        ''' The section's text objects and parameters in layout order.
        ''' </summary>
        Public ReadOnly Property Items As New List(Of Object)

        Public Sub New(ByVal sectionName As String)
            Name = sectionName
        End Sub
    End Class

    Public Class TextObject
        Public ReadOnly Property Name As String
        Public Property Text As String = ""

        Public Sub New(ByVal objectName As String)
            Name = objectName
        End Sub
    End Class

    Public Class ParameterFieldDefinition
        Implements [Shared].IParameterField
        Private applied As New [Shared].ParameterValues

        Public ReadOnly Property Name As String Implements [Shared].IParameterField.Name

        Public Sub New(ByVal parameterName As String)
            Name = parameterName
        End Sub

        ''' <summary>
        ''' A copy of the applied values, to be changed and handed back to ApplyCurrentValues.
        ''' </summary>
        Public ReadOnly Property CurrentValues As [Shared].ParameterValues Implements [Shared].IParameterField.CurrentValues
            Get
                Dim copy As New [Shared].ParameterValues
                copy.AddRange(applied)
                Return copy
            End Get
        End Property

        Public Sub ApplyCurrentValues(ByVal values As [Shared].ParameterValues)
            applied = values
        End Sub
    End Class

    Friend Module Lookup
        ''' <summary>
        ''' The item at index, found by a name whatever its case; an unknown name throws.
        ''' </summary>
        Friend Function Named(Of T)(ByVal items As List(Of T), ByVal index As Integer, ByVal name As String) As T
            If index < 0 Then Throw New ArgumentException("Invalid index: " & name)
            Return items(index)
        End Function
    End Module
End Namespace
