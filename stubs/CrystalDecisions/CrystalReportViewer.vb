' Stand-in for the Crystal Reports viewer (CrystalDecisions.Windows.Forms), not a layout renderer:
' when shown, it lists its report's data source as plain text, the column names, then one line a row.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Control

        Private ReadOnly page As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Private source As Object
        Private report As ReportDocument

        Public Sub New()
            Controls.Add(page)
        End Sub

        Public Property ActiveViewIndex As Integer

        Public Property BorderStyle As BorderStyle
            Get
                Return page.BorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                page.BorderStyle = value
            End Set
        End Property

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Dim cached As ICachedReport = TryCast(value, ICachedReport)
                report = If(cached Is Nothing, TryCast(value, ReportDocument), cached.CreateReport())
            End Set
        End Property

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then ShowReport()
        End Sub

        Private Sub ShowReport()
            Dim table As DataTable = If(report Is Nothing, Nothing, TryCast(report.Data, DataTable))
            If table Is Nothing OrElse table.Rows.Count = 0 Then
                page.Clear()
                Return
            End If
            Dim lines As New List(Of String) From {String.Join(vbTab, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))}
            For Each row As DataRow In table.Rows
                lines.Add(String.Join(vbTab, row.ItemArray))
            Next
            page.Lines = lines.ToArray()
        End Sub
    End Class

End Namespace
