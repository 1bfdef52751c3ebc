''' <summary>
''' The list report that the report windows load with records and show in the report viewer. The
''' report is loaded by resource name, so these names must match the embedded file.
''' </summary>
Public Class CrystalReport33
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReport33.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "SaderWared.CrystalReport33.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>Loads the records that the condition selects; each ? in it takes the next value.</summary>
    Public Sub LoadRecords(ByVal condition As String, ByVal ParamArray values() As Object)
        Dim cmd As New OleDb.OleDbCommand("select HijriID, Name, Phone, asd1, asd2, asd4, asd11, asd13 from Tab1 where " & condition & " order by ID", conn)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        Dim rows As New DataTable
        Using da As New OleDb.OleDbDataAdapter(cmd)
            da.Fill(rows)
        End Using
        SetDataSource(rows)
    End Sub

    ''' <summary>Shows the report in the report viewer window, from which it prints.</summary>
    Public Sub ShowInViewer()
        code.CrystalReportViewer1.ReportSource = Me
        code.Show()
    End Sub
End Class

''' <summary>
''' Cache wrapper that lets a report source create and cache CrystalReport33 instances.
''' </summary>
Public Class CachedCrystalReport33
    Inherits CachedCrystalReport1

    Public Overrides Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim report As New CrystalReport33
        report.Site = Me.Site
        Return report
    End Function
End Class
