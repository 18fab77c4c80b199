' Stand-in for the Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine), not a renderer:
' a report holds its section names, read from its embedded definition, and the data source it is given.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private definition As ReportDefinition
        Friend Data As Object

        Public Overridable Property ResourceName As String

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                If definition Is Nothing Then
                    Using stream As Stream = Me.GetType().Assembly.GetManifestResourceStream(ResourceName)
                        If stream Is Nothing Then Throw New FileNotFoundException("Report definition not found: " & ResourceName, ResourceName)
                        Dim lines() As String = New StreamReader(stream).ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                        definition = New ReportDefinition(lines.Skip(1).Select(Function(name) New Section(name.Trim())).ToList())
                    End Using
                End If
                Return definition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSource As Object)
            Data = dataSource
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As ReadOnlyCollection(Of Section)

        Friend Sub New(ByVal sections As IList(Of Section))
            Me.Sections = New ReadOnlyCollection(Of Section)(sections)
        End Sub
    End Class

    Public Class Section
        Public ReadOnly Property Name As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

End Namespace
