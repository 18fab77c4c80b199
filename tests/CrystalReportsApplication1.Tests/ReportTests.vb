Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Public Class ReportTests

    <Fact>
    Public Sub CrystalReport1ReadsItsSectionsInOrderFromItsOwnDefinition()
        Dim report As New CrystalReport1()
        report.ResourceName = "Other.rpt"

        Assert.Equal("CrystalReport1.rpt", report.ResourceName)
        Assert.Equal({"Section1", "Section2", "GroupHeaderSection1", "Section3", "GroupFooterSection1", "Section4", "Section5"},
                     {report.Section1, report.Section2, report.GroupHeaderSection1, report.Section3, report.GroupFooterSection1, report.Section4, report.Section5}.Select(Function(section) section.Name))
    End Sub

    <Fact>
    Public Sub ViewerShowsTheReportThatCachedCrystalReport1Creates()
        Dim orders As New NoveltyDataSet.tblOrderDataTable()
        orders.AddtblOrderRow(orders.NewtblOrderRow())
        Dim source As New OrdersReport With {.Orders = orders}

        Using form As New Form(), viewer As New CrystalReportViewer With {.ReportSource = source}
            form.Controls.Add(viewer)
            form.Show()

            Assert.IsType(Of CrystalReport1)(source.Created)
            Assert.Equal({"ID" & vbTab & "CustomerID" & vbTab & "OrderDate" & vbTab & "Amount", "0" & vbTab & vbTab & vbTab}, viewer.Controls(0).Text.Split({vbCrLf, vbLf}, StringSplitOptions.None))
        End Using
    End Sub

    <Fact>
    Public Sub CachedCrystalReport1CreatesANewReportEachTimeAndKeepsItsCacheSettings()
        Using container As New Container()
            Dim cached As New CachedCrystalReport1()
            container.Add(cached)
            cached.IsCacheable = False
            cached.ShareDBLogonInfo = True
            cached.CacheTimeOut = TimeSpan.Zero

            Dim first As ReportDocument = cached.CreateReport()
            Assert.NotSame(first, cached.CreateReport())
            Assert.Same(container, first.Site.Container)
            Assert.True(cached.IsCacheable)
            Assert.False(cached.ShareDBLogonInfo)
            Assert.Equal(CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT, cached.CacheTimeOut)
            Assert.Null(cached.GetCustomizedCacheKey(New RequestContext()))
        End Using
    End Sub

    Private Class OrdersReport
        Inherits CachedCrystalReport1

        Public Orders As DataTable
        Public Created As ReportDocument

        Public Overrides Function CreateReport() As ReportDocument
            Created = MyBase.CreateReport()
            Created.SetDataSource(Orders)
            Return Created
        End Function
    End Class

End Class
