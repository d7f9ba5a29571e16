' Stand-in for the Crystal Reports engine, which no registry serves. It renders nothing: it reads
' the layout that the report's assembly embeds under ResourceName, one section name a line, and
' gives one Section a name, in order.

''' <summary>
''' Base of a typed report. Its sections come from the embedded layout named by ResourceName.
''' </summary>
Public Class ReportClass
    Private _resourceName As String
    Private _reportDefinition As ReportDefinition

    Public Overridable Property ResourceName() As String
        Get
            Return _resourceName
        End Get
        Set(ByVal value As String)
            _resourceName = value
        End Set
    End Property

    ''' <summary>
    ''' Read from the layout on first use.
    ''' </summary>
    Public ReadOnly Property ReportDefinition() As ReportDefinition
        Get
            If _reportDefinition Is Nothing Then
                Using reader As New System.IO.StreamReader(Me.GetType().Assembly.GetManifestResourceStream(ResourceName))
                    Dim sections As New List(Of Section)
                    Do While reader.Peek() >= 0
                        Dim name As String = reader.ReadLine().Trim()
                        If name <> "" Then sections.Add(New Section(name))
                    Loop
                    _reportDefinition = New ReportDefinition(New Sections(sections))
                End Using
            End If
            Return _reportDefinition
        End Get
    End Property
End Class

''' <summary>
''' The layout of a report.
''' </summary>
Public Class ReportDefinition
    Private _sections As Sections

    Public Sub New(ByVal sections As Sections)
        _sections = sections
    End Sub

    Public ReadOnly Property Sections() As Sections
        Get
            Return _sections
        End Get
    End Property
End Class

''' <summary>
''' The sections of a layout, by position.
''' </summary>
Public Class Sections
    Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of Section)

    Public Sub New(ByVal list As IList(Of Section))
        MyBase.New(list)
    End Sub
End Class

''' <summary>
''' One section of a layout.
''' </summary>
Public Class Section
    Private _name As String

    Public Sub New(ByVal name As String)
        _name = name
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property
End Class
