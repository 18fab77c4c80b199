Imports System.IO
Imports System.Xml.Serialization

Public Class NoveltyDataSetTests

    <Fact>
    Public Sub CustomersAndTheirOrdersSurviveAnXmlRoundTripWithTheirSchema()
        Dim data As New NoveltyDataSet()
        Dim ann As NoveltyDataSet.tblCustomerRow = data.tblCustomer.AddtblCustomerRow("Ann", "Lee", Nothing, Nothing, "Austin", "TX", Nothing, Nothing, Nothing, Nothing, Nothing)
        Dim order As NoveltyDataSet.tblOrderRow = data.tblOrder.AddtblOrderRow(ann, #1/15/2026#, 125.5D)
        Dim serializer As New XmlSerializer(GetType(NoveltyDataSet))
        Dim xml As New StringWriter()
        serializer.Serialize(xml, data)

        Dim copy As NoveltyDataSet = CType(serializer.Deserialize(New StringReader(xml.ToString())), NoveltyDataSet)

        Dim copiedOrder As NoveltyDataSet.tblOrderRow = copy.tblOrder.FindByID(order.ID)
        Assert.Equal(125.5D, copiedOrder.Amount)
        Assert.Equal(#1/15/2026#, copiedOrder.OrderDate)
        Assert.Same(copy.tblCustomer.FindByID(ann.ID), copiedOrder.tblCustomerRow)
        Assert.Equal({copiedOrder}, copiedOrder.tblCustomerRow.GettblOrderRows())
        Assert.Equal("Austin", copiedOrder.tblCustomerRow.City)
        Assert.True(copiedOrder.tblCustomerRow.IsCompanyNull())
    End Sub

    <Fact>
    Public Sub CloneKeepsTheTypedTablesAndTheRelationWithoutRows()
        Dim data As New NoveltyDataSet()
        data.tblCustomer.AddtblCustomerRow("Ann", "Lee", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Dim clone As NoveltyDataSet = CType(data.Clone(), NoveltyDataSet)

        Assert.Equal(0, clone.tblCustomer.Count)
        Dim customer As NoveltyDataSet.tblCustomerRow = clone.tblCustomer.AddtblCustomerRow("Bo", "Ng", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Assert.Same(customer, clone.tblOrder.AddtblOrderRow(customer, #2/1/2026#, 9D).tblCustomerRow)
    End Sub

    <Fact>
    Public Sub NullFieldsAreReportedAndRefusedByTheirTypedProperty()
        Dim orders As New NoveltyDataSet.tblOrderDataTable()
        Dim order As NoveltyDataSet.tblOrderRow = orders.NewtblOrderRow()
        orders.AddtblOrderRow(order)

        Assert.True(order.IsCustomerIDNull())
        Assert.True(order.IsAmountNull())
        Assert.Throws(Of StrongTypingException)(Function() order.Amount)
        order.Amount = 3D
        Assert.False(order.IsAmountNull())
        Assert.Same(order, orders.FindByID(order.ID))
        Assert.True(orders.AddtblOrderRow(Nothing, #3/10/2026#, 7D).IsCustomerIDNull())
    End Sub

End Class
