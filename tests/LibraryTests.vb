''' <summary>
''' Checks the data context and entity classes without the form. The fact resets the database,
''' counts the rows of each table in the reset data and walks associations in both directions, from
''' customers, employees, orders and products. The theory runs once per InlineData row, one row per
''' parent reference of an entity class. It builds detached entities by reflection and checks that
''' the key property and both collections stay in step when the reference is set, when the child is
''' added to another parent's collection, when the key is changed and when the reference is cleared.
''' </summary>
Public Class LibraryTests

    <Fact>
    Public Sub TheDataContextReadsEveryTableAndLoadsAssociationsBothWays()
        ' Unlike Form1Tests, this class has no constructor, so the fact resets the database
        ' itself.
        Database.Reset()
        Using dc As New L2SNorthwindDbDataContext
            Assert.Equal({3, 2, 3, 3, 2, 2, 4, 7, 3, 3}, {dc.GetTable(Of Customer).Count(), dc.GetTable(Of CustomerDemographic).Count(), dc.GetTable(Of CustomerCustomerDemo).Count(),
                dc.GetTable(Of Employee).Count(), dc.GetTable(Of EmployeeTerritory).Count(), dc.GetTable(Of Territory).Count(), dc.GetTable(Of Order).Count(),
                dc.GetTable(Of Order_Detail).Count(), dc.GetTable(Of Shipper).Count(), dc.GetTable(Of Product).Count()})
            Dim alfreds = dc.GetTable(Of Customer).Where(Function(c) c.CustomerID = "ALFKI").ToList()(0)
            Assert.Equal({1, 4}, alfreds.Orders.Select(Function(o) o.OrderID))
            Assert.Equal("RETAILSHOP", alfreds.CustomerCustomerDemos(0).CustomerDemographic.CustomerTypeID)
            Assert.Equal(2, alfreds.CustomerCustomerDemos(0).CustomerDemographic.CustomerCustomerDemos.Count)
            Dim nancy = dc.GetTable(Of Employee).Where(Function(e) e.EmployeeID = 2).ToList()(0)
            Assert.Equal("Fuller", nancy.manager.LastName)
            Assert.Equal({"Davolio", "Buchanan"}, nancy.manager.Employees.Select(Function(e) e.LastName))
            Assert.Equal("98004", nancy.EmployeeTerritories(0).Territory.TerritoryID)
            ' This is the same object, not just an equal one: the data context returns one
            ' instance per row, however the row is reached.
            Assert.Same(nancy, nancy.EmployeeTerritories(0).Territory.EmployeeTerritories(0).Employee)
            Assert.Equal({1, 3}, nancy.Orders.Select(Function(o) o.OrderID))
            ' Employees(1) is Buchanan, whose first order is order 2.
            Dim second = nancy.manager.Employees(1).Orders(0)
            Assert.Equal({2, 3, 1}, second.Order_Details.Select(Function(d) d.Product.ProductID))
            Assert.Equal({1, 2}, second.Order_Details(0).Product.Order_Details.Select(Function(d) d.[Order].OrderID))
            Assert.Equal({"United Package", "BONAP", "Buchanan"}, {second.Shipper.CompanyName, second.Customer.CustomerID, second.Employee.LastName})
            Assert.Equal({2, 4}, second.Shipper.Orders.Select(Function(o) o.OrderID))
        End Using
    End Sub

    ' Each reference of each class keeps its key and both ends in step: set, replace through the other end, refuse a key
    ' change while it is loaded, clear.
    <Theory>
    <InlineData(GetType(Order), "Customer", GetType(Customer), "Orders", "CustomerID", "CustomerID", "ALFKI", "BONAP", Nothing)>
    <InlineData(GetType(Order), "Employee", GetType(Employee), "Orders", "EmployeeID", "EmployeeID", 1, 2, Nothing)>
    <InlineData(GetType(Order), "Shipper", GetType(Shipper), "Orders", "ShipVia", "ShipperID", 1, 2, Nothing)>
    <InlineData(GetType(Order_Detail), "Order", GetType(Order), "Order_Details", "OrderID", "OrderID", 1, 2, 0)>
    <InlineData(GetType(Order_Detail), "Product", GetType(Product), "Order_Details", "ProductID", "ProductID", 1, 2, 0)>
    <InlineData(GetType(EmployeeTerritory), "Territory", GetType(Territory), "EmployeeTerritories", "TerritoryID", "TerritoryID", "98004", "02116", Nothing)>
    <InlineData(GetType(EmployeeTerritory), "Employee", GetType(Employee), "EmployeeTerritories", "EmployeeID", "EmployeeID", 1, 2, 0)>
    <InlineData(GetType(Employee), "manager", GetType(Employee), "Employees", "ReportsTo", "EmployeeID", 1, 2, Nothing)>
    <InlineData(GetType(CustomerCustomerDemo), "Customer", GetType(Customer), "CustomerCustomerDemos", "CustomerID", "CustomerID", "ALFKI", "BONAP", Nothing)>
    <InlineData(GetType(CustomerCustomerDemo), "CustomerDemographic", GetType(CustomerDemographic), "CustomerCustomerDemos", "CustomerTypeID", "CustomerTypeID", "RETAIL", "WHOLESALE", Nothing)>
    Public Sub AReferenceKeepsItsKeyAndBothEndsInStep(childType As Type, reference As String, parentType As Type, children As String,
                                                     key As String, parentKey As String, firstKey As Object, secondKey As Object, cleared As Object)
        Dim child = Activator.CreateInstance(childType)
        Dim first = Activator.CreateInstance(parentType)
        Dim second = Activator.CreateInstance(parentType)
        ' CallByName with Let sets a property by name, so one method serves every class. These
        ' entities belong to no data context.
        CallByName(first, parentKey, CallType.Let, firstKey)
        CallByName(second, parentKey, CallType.Let, secondKey)

        CallByName(child, reference, CallType.Let, first)
        Assert.Equal(firstKey, CallByName(child, key, CallType.Get))
        Assert.Contains(child, DirectCast(CallByName(first, children, CallType.Get), IEnumerable).Cast(Of Object))

        ' A late-bound Add on the second parent's collection moves the child from the first parent
        ' to the second.
        CallByName(second, children, CallType.Get).Add(child)
        Assert.Same(second, CallByName(child, reference, CallType.Get))
        Assert.Equal(secondKey, CallByName(child, key, CallType.Get))
        Assert.Empty(DirectCast(CallByName(first, children, CallType.Get), IEnumerable))

        ' The key cannot change while a parent is set: the setter throws, and the key keeps its
        ' value.
        Assert.Throws(Of ForeignKeyReferenceAlreadyHasValueException)(Sub() CallByName(child, key, CallType.Let, firstKey))
        Assert.Equal(secondKey, CallByName(child, key, CallType.Get))

        ' The Nothing goes inside an array because a bare Nothing would become the ParamArray
        ' itself, passing no value at all.
        CallByName(child, reference, CallType.Let, New Object() {Nothing})
        Assert.Null(CallByName(child, reference, CallType.Get))
        ' This is the key left after clearing, as each row gives it: 0 for the Order_Detail keys
        ' and EmployeeTerritory's EmployeeID, Nothing for the rest.
        Assert.Equal(cleared, CallByName(child, key, CallType.Get))
        Assert.Empty(DirectCast(CallByName(second, children, CallType.Get), IEnumerable))
    End Sub
End Class
