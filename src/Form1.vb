''' <summary>
''' On load, fills the order table through the adapter, then hands it to the report as its data.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TblOrderTableAdapter1.Fill(Me.NoveltyDataSet1.tblOrder)
        Me.CrystalReport11.SetDataSource(Me.NoveltyDataSet1.tblOrder)
    End Sub
End Class
