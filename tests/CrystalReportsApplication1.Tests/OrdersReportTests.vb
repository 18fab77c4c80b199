Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets
Imports CrystalReportsApplication1.NoveltyDataSetTableAdapters

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in (port 14330: schema and Orders.sql; 14331: schema only), then the program
''' itself as mono starts it, with this project's CrystalReportsApplication1.exe.config, and closes its main
''' window once it is shown.
''' </summary>
Public Class TheProgram
    Implements IDisposable

    Private ReadOnly servers() As TcpListener = {Start(14330, "Novelty.sql", "Orders.sql"), Start(14331, "Novelty.sql")}
    Public Main As Form1
    Public ViewerFillsTheWindow As Boolean
    Public Shown() As String

    Public Sub New()
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim form As Form1 = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                    If form Is Nothing OrElse Not form.Visible Then Return
                    timer.Stop()
                    Main = form
                    ViewerFillsTheWindow = form.CrystalReportViewer1.Size = form.ClientSize
                    Shown = OrdersReportTests.Shown(form)
                    form.Close()
                End Sub
            timer.Start()
            AppDomain.CurrentDomain.ExecuteAssembly(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CrystalReportsApplication1.exe"))
        End Using
    End Sub

    Private Shared Function Start(ByVal port As Integer, ParamArray scripts() As String) As TcpListener
        Return TdsServer.Start(port, Nothing, scripts.Select(Function(script) Path.Combine(AppDomain.CurrentDomain.BaseDirectory, script)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each server As TcpListener In servers
            server.Stop()
        Next
    End Sub
End Class

Public Class OrdersReportTests
    Implements IClassFixture(Of TheProgram)

    Private ReadOnly program As TheProgram

    Public Sub New(ByVal program As TheProgram)
        Me.program = program
    End Sub

    <Fact>
    Public Sub TheProgramOpensForm1WithTheViewerAndEndsCleanlyWhenItIsClosed()
        Assert.Equal("Form1", program.Main.Text)
        Assert.True(program.ViewerFillsTheWindow)
        Assert.True(program.Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub Form1ReportsEveryOrderOfTheConfiguredDatabase()
        Dim orders As NoveltyDataSet.tblOrderDataTable = program.Main.NoveltyDataSet1.tblOrder
        Dim rows() As NoveltyDataSet.tblOrderRow = orders.Cast(Of NoveltyDataSet.tblOrderRow)().ToArray()

        Assert.Equal({1, 2, 3}, rows.Select(Function(order) order.ID))
        Assert.Equal({1, 1}, {rows(0).CustomerID, rows(1).CustomerID})
        Assert.True(rows(2).IsCustomerIDNull())
        Assert.Equal({#1/15/2026#, #2/1/2026 2:30:00 PM#, #3/10/2026#}, rows.Select(Function(order) order.OrderDate))
        Assert.Equal({125.5D, 9.99D}, {rows(0).Amount, rows(2).Amount})
        Assert.True(rows(1).IsAmountNull())
        Assert.Equal({"ID" & vbTab & "CustomerID" & vbTab & "OrderDate" & vbTab & "Amount"}.Concat(rows.Select(Function(order) String.Join(vbTab, order.ItemArray))), program.Shown)
    End Sub

    <Fact>
    Public Sub TheConnectionIsReadFromTheApplicationSettingsOfTheConfigFile()
        Assert.Equal("Data Source=127.0.0.1,14330;Initial Catalog=Novelty;User ID=test;Password=test;Pooling=False", Settings.Default.NoveltyConnectionString)

        Dim shipped As Configuration = ConfigurationManager.OpenMappedExeConfiguration(New ExeConfigurationFileMap With {.ExeConfigFilename = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Shipped.config")}, ConfigurationUserLevel.None)
        Dim section As ClientSettingsSection = CType(shipped.GetSection("applicationSettings/CrystalReportsApplication1.Settings"), ClientSettingsSection)
        Assert.StartsWith("Data Source=127.0.0.1,1433;Initial Catalog=Novelty;", section.Settings.Get("NoveltyConnectionString").Value.ValueXml.InnerText)
    End Sub

    <Fact>
    Public Sub ClearBeforeFillDropsTheRowsThatTheTableHeldBefore()
        Dim orders As New NoveltyDataSet.tblOrderDataTable()
        orders.AddtblOrderRow(orders.NewtblOrderRow())
        Dim adapter As New tblOrderTableAdapter()

        Assert.Equal(3, adapter.Fill(orders))
        Assert.Equal(3, adapter.Fill(orders))
        Assert.Equal(3, orders.Count)

        orders.AddtblOrderRow(orders.NewtblOrderRow())
        adapter.ClearBeforeFill = False
        adapter.Fill(orders)
        Assert.Equal(4, orders.Count)
    End Sub

    <Fact>
    Public Sub AnEmptyOrderTableGivesAnEmptyReport()
        Using form As New Form1()
            UsingConnection("Data Source=127.0.0.1,14331;Initial Catalog=Novelty;User ID=test;Password=test;Pooling=False", Sub() form.Show())

            Assert.Equal(0, form.NoveltyDataSet1.tblOrder.Count)
            Assert.Equal({""}, Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub AnUnreachableServerGivesASqlException()
        UsingConnection("Data Source=127.0.0.1,14339;Initial Catalog=Novelty;User ID=test;Password=test;Pooling=False;Connect Timeout=5",
                        Sub() Assert.Throws(Of SqlException)(Function() New tblOrderTableAdapter().Fill(New NoveltyDataSet.tblOrderDataTable())))
    End Sub

    Friend Shared Function Shown(ByVal form As Form1) As String()
        Return form.CrystalReportViewer1.Controls(0).Text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
    End Function

    Private Shared Sub UsingConnection(ByVal connectionString As String, ByVal action As Action)
        Dim configured As String = Settings.Default.NoveltyConnectionString
        Settings.Default("NoveltyConnectionString") = connectionString
        Try
            action()
        Finally
            Settings.Default("NoveltyConnectionString") = configured
        End Try
    End Sub

End Class
