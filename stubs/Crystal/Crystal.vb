' Stand-in for the Crystal Reports engine, its report viewer and the printer: a renderer and a
' device that cannot be had here. Only the members that the program calls are here.
' A report's layout is the resource that its FullResourceName names, one line a section:
' "SectionName: TextObject1 TextObject2 ...". PrintToPrinter writes what would be printed (each
' text object's name and text, then the report's rows) to standard output.
Namespace Global.CrystalDecisions.Shared
    Public Interface IParameterField
    End Interface

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class TextObject
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    Public Class Section
        Public Property Name As String
        Public ReadOnly Property ReportObjects As New List(Of TextObject)
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property ReportObjects As New Dictionary(Of String, TextObject)
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New List(Of CrystalDecisions.Shared.IParameterField)
    End Class

    Public Class ReportDocument
        Inherits ComponentModel.Component
        Private definition As ReportDefinition
        Friend Rows As DataTable

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
        Public ReadOnly Property DataDefinition As New DataDefinition

        ''' <summary>The report's sections and text objects, loaded from its layout on first use.</summary>
        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                If definition Is Nothing Then
                    definition = New ReportDefinition
                    Using reader As New StreamReader(Me.GetType().Assembly.GetManifestResourceStream(FullResourceName))
                        Do While reader.Peek() >= 0
                            Dim parts() As String = reader.ReadLine().Split(":"c)
                            Dim section As New Section With {.Name = parts(0).Trim()}
                            For Each name As String In parts(1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                                Dim textObject As New TextObject With {.Name = name}
                                section.ReportObjects.Add(textObject)
                                definition.ReportObjects.Add(name, textObject)
                            Next
                            definition.Sections.Add(section)
                        Loop
                    End Using
                End If
                Return definition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Rows = dataTable
        End Sub

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            For copy As Integer = 1 To nCopies
                Console.WriteLine("[print] " & ResourceName)
                For Each section As Section In ReportDefinition.Sections
                    For Each textObject As TextObject In section.ReportObjects
                        Console.WriteLine(textObject.Name & ": " & textObject.Text)
                    Next
                Next
                If Rows IsNot Nothing Then
                    For Each row As DataRow In Rows.Rows
                        Console.WriteLine(String.Join(vbTab, row.ItemArray))
                    Next
                End If
            Next
        End Sub

        ''' <summary>Unloads the report; its layout is loaded again on the next use.</summary>
        Public Sub Close()
            definition = Nothing
            Rows = Nothing
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    ''' <summary>Shows the rows of its report in a grid, with a button that prints the report.</summary>
    Public Class CrystalReportViewer
        Inherits Panel
        Public Property ActiveViewIndex As Integer
        Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Friend ReadOnly PrintButton As New Button With {.Dock = DockStyle.Top, .Text = "طباعة"}
        Private source As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(PrintButton)
            AddHandler PrintButton.Click, Sub() source.PrintToPrinter(1, False, 0, 0)
        End Sub

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Grid.DataSource = source.Rows
            End Set
        End Property
    End Class
End Namespace
