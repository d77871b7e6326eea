' Drives Form1 as the program creates it: shown, used through its controls by name, its message boxes closed from here.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test gets its own Form1 and, through the
    ''' constructor, a reset database.
    ''' </summary>
    Private ReadOnly form As New MasterDetailLinqVB.Form1

    Public Sub New()
        ' Runs before Show, so whatever the form reads while opening comes from the reset rows.
        Database.Reset()
        form.Show()
        ' Runs the messages queued by showing, so grids and bindings are filled before a test
        ' reads them.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too. A missing name throws on index 0, and a control of
        ' another type makes DirectCast throw.
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Private ReadOnly Property Orders As DataGridView
        Get
            Return Find(Of DataGridView)("OrderDataGridView")
        End Get
    End Property

    Private ReadOnly Property Lines As DataGridView
        Get
            Return Find(Of DataGridView)("Order_DetailsDataGridView")
        End Get
    End Property

    Private Function Navigator(name As String) As ToolStripItem
        ' Items gives Nothing for an unknown name, so Click then fails on PerformClick.
        Return Find(Of BindingNavigator)("OrderBindingNavigator").Items(name)
    End Function

    Private Sub Click(name As String)
        Navigator(name).PerformClick()
        Application.DoEvents()
    End Sub

    Private Function Cell(grid As DataGridView, row As Integer, header As String) As DataGridViewCell
        ' Matches on header text, not column name. Single throws unless exactly one column has
        ' that header.
        Return grid.Rows(row).Cells.Cast(Of DataGridViewCell).Single(Function(c) c.OwningColumn.HeaderText = header)
    End Function

    Private Function Column(grid As DataGridView, row As Integer, header As String) As Object
        Return Cell(grid, row, header).Value
    End Function

    Private Sub Type(grid As DataGridView, row As Integer, header As String, text As String)
        ' Works as a user would: make the cell current, open its editor with all text selected,
        ' replace the text and end the edit, which commits the value to the cell.
        grid.CurrentCell = Cell(grid, row, header)
        Application.DoEvents()
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ' The current order's lines, the new-line row left out, as "product:quantity".
    Private Function ShownLines() As String
        ' RowCount - 1 leaves out the grid's last row, which is kept for new entries. An order
        ' without lines has only that row, so Range(0, 0) is empty and the result is "". Order 1
        ' gives "1:12 2:10": product 1 with quantity 12, then product 2 with quantity 10.
        Return String.Join(" ", Enumerable.Range(0, Lines.RowCount - 1).Select(Function(r) Column(Lines, r, "Product ID") & ":" & Column(Lines, r, "Quantity")))
    End Function

    Private Function Text(name As String) As String
        Return Find(Of TextBox)(name).Text
    End Function

    ' Clicks Save, closes the message box it shows, and returns its caption and text.
    Private Function Save() As String
        Dim shown As String = Nothing
        ' The message box is modal, so the click below returns only once the box is closed.
        ' Meanwhile this timer ticks on the UI thread, inside the box's message loop, and closes
        ' it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms
                                       ' The box is found by its type name and its text is read
                                       ' from a private field by reflection, so this depends on
                                       ' the message box being a form with these internal names.
                                       If box.GetType().Name = "MessageBoxForm" Then
                                           shown = box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Click("OrderBindingNavigatorSaveItem")
        timer.Dispose()
        Return shown
    End Function

    Private Function OrdersInDatabase() As String
        ' Reads through Npgsql, not the form: one "id:ship name:ship via" entry per order, sorted
        ' by ID, with missing values as empty text.
        Return CStr(Database.Scalar("SELECT string_agg(""OrderID"" || ':' || coalesce(""ShipName"", '') || ':' || coalesce(""ShipVia""::text, ''), ' ' ORDER BY ""OrderID"") FROM dbo.""Orders"""))
    End Function

    Private Const SampleOrders As String = "1:Alfreds Futterkiste:1 2:Bon app':2 3:Hanari Carnes:3 4:Alfreds Futterkiste:2"

    <Fact>
    Public Sub TheGridListsEveryOrder()
        Assert.Equal({1, 2, 3, 4}, Enumerable.Range(0, Orders.RowCount - 1).Select(Function(r) CInt(Column(Orders, r, "Order ID"))))
        Assert.Equal("Bon app'", Column(Orders, 1, "Ship Name"))
        Assert.Equal("of 4", Navigator("BindingNavigatorCountItem").Text)
    End Sub

    <Fact>
    Public Sub TheDetailGridShowsTheCurrentOrdersLines()
        Assert.Equal("1:12 2:10", ShownLines())
        Click("BindingNavigatorMoveNextItem")
        Assert.Equal("2:15 3:6 1:20", ShownLines())
        Assert.Equal(2, Column(Lines, 0, "Order ID"))
    End Sub

    <Fact>
    Public Sub OrdersWithFewerOrNoLinesComeInWithoutError()
        Click("BindingNavigatorMoveNextItem")
        ' The indexer takes column, then row: column 1 of row 2 is order 2's third line, a row
        ' index that order 1's two lines do not reach.
        Lines.CurrentCell = Lines(1, 2)
        Click("BindingNavigatorMovePreviousItem")
        Assert.Equal("1:12 2:10", ShownLines())
        Click("BindingNavigatorMoveLastItem")
        Assert.Equal("", ShownLines())
        Click("BindingNavigatorMovePreviousItem")
        Assert.Equal("3:4 1:8", ShownLines())
    End Sub

    <Fact>
    Public Sub TheEmployeePanelFollowsTheSelection()
        Assert.Equal({"Nancy", "Davolio", "Sales Representative", "507 - 20th Ave. E.", "Seattle", "USA", "WA", "98122"},
                     {Text("FirstNameTextBox"), Text("LastNameTextBox"), Text("TitleTextBox"), Text("AddressTextBox"), Text("CityTextBox"), Text("CountryTextBox"), Text("RegionTextBox"), Text("PostalCodeTextBox")})
        Orders.CurrentCell = Orders(0, 1)
        Assert.Equal({"Steven", "Buchanan", "London", ""}, {Text("FirstNameTextBox"), Text("LastNameTextBox"), Text("CityTextBox"), Text("RegionTextBox")})
    End Sub

    <Fact>
    Public Sub TheShipperPanelFollowsTheSelection()
        Assert.Equal({"Speedy Express", "(503) 555-9831", "1"}, {Text("CompanyNameTextBox"), Text("PhoneTextBox"), Text("ShipperIDTextBox")})
        Orders.CurrentCell = Orders(0, 2)
        Assert.Equal({"Federal Shipping", "(503) 555-9931", "3"}, {Text("CompanyNameTextBox"), Text("PhoneTextBox"), Text("ShipperIDTextBox")})
    End Sub

    <Fact>
    Public Sub TheNavigatorMovesTheCurrentOrder()
        Dim moves As New List(Of String)
        For Each button In {"BindingNavigatorMoveLastItem", "BindingNavigatorMovePreviousItem", "BindingNavigatorMoveFirstItem", "BindingNavigatorMoveNextItem"}
            Click(button)
            ' Each entry joins the 0-based row index, the 1-based position text and the shipper's
            ' name. After Move Last, "34United Package" is row 3 at position 4.
            moves.Add(Orders.CurrentRow.Index & Navigator("BindingNavigatorPositionItem").Text & Text("CompanyNameTextBox"))
        Next
        Assert.Equal({"34United Package", "23Federal Shipping", "01Speedy Express", "12United Package"}, moves)
        Dim position = DirectCast(Navigator("BindingNavigatorPositionItem"), ToolStripTextBox)
        position.Text = "3"
        ' OnKeyDown is protected, so it is called by reflection on the inner TextBox, as if Enter
        ' were pressed. Position 3 is row 2, order 3.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(position.TextBox, {New KeyEventArgs(Keys.Enter)})
        Assert.Equal({"2", "Nancy", "3:4 1:8"}, {CStr(Orders.CurrentRow.Index), Text("FirstNameTextBox"), ShownLines()})
    End Sub

    <Fact>
    Public Sub SaveStoresEditsToOrdersLinesEmployeesAndShippers()
        Type(Orders, 0, "Ship Name", "Edited")
        Type(Lines, 1, "Quantity", "99")
        Find(Of TextBox)("FirstNameTextBox").Text = "Nanette"
        Find(Of TextBox)("PhoneTextBox").Text = "(503) 555-0000"
        ' Grid edits and both panels go through one Save. Order 1 has employee 2 and shipper 1,
        ' which the reads below check.
        Assert.Equal("Salvar: Alterações Salvas, clique OK para continuar", Save())
        Assert.Equal("Edited", Database.Scalar("SELECT ""ShipName"" FROM dbo.""Orders"" WHERE ""OrderID"" = 1"))
        ' The assertion expects Quantity boxed as a Short; a boxed Integer 99 would not equal 99S.
        Assert.Equal(99S, Database.Scalar("SELECT ""Quantity"" FROM dbo.""Order Details"" WHERE ""OrderID"" = 1 AND ""ProductID"" = 2"))
        Assert.Equal("Nanette", Database.Scalar("SELECT ""FirstName"" FROM dbo.""Employees"" WHERE ""EmployeeID"" = 2"))
        Assert.Equal("(503) 555-0000", Database.Scalar("SELECT ""Phone"" FROM dbo.""Shippers"" WHERE ""ShipperID"" = 1"))
    End Sub

    <Fact>
    Public Sub AddNewInsertsTheTypedOrder()
        Click("BindingNavigatorAddNewItem")
        ' The added order is row 4, after the four samples. It has no employee or shipper yet, so
        ' both panels are empty.
        Assert.Equal({4, "", "", ""}, {Orders.CurrentRow.Index, Text("FirstNameTextBox"), Text("CompanyNameTextBox"), Text("PhoneTextBox")})
        Type(Orders, 4, "Ship Name", "Vins et alcools")
        Type(Orders, 4, "Ship City", "Reims")
        Type(Orders, 4, "Freight", "32.38")
        Type(Orders, 4, "Ship Via", "3")
        Assert.StartsWith("Salvar:", Save())
        Assert.Equal(SampleOrders & " 5:Vins et alcools:3", OrdersInDatabase())
        Assert.Equal(32.38D, CDec(Database.Scalar("SELECT ""Freight"" FROM dbo.""Orders"" WHERE ""ShipCity"" = 'Reims'")))
        ' The grid shows ID 5 after the save, so the database's key is read back into the order.
        Assert.Equal(5, Column(Orders, 4, "Order ID"))
        ' The grid's new row adds one order on the first keystroke.
        Type(Orders, 5, "Ship Via", "2")
        Type(Orders, 5, "Freight", "4.5")
        Type(Orders, 5, "Ship Name", "Ernst Handel")
        ' Leaving the new row for row 0 commits it as a sixth order, as the count shows.
        Orders.CurrentCell = Orders(0, 0)
        Assert.Equal("of 6", Navigator("BindingNavigatorCountItem").Text)
        Assert.StartsWith("Salvar:", Save())
        Assert.Equal(SampleOrders & " 5:Vins et alcools:3 6:Ernst Handel:2", OrdersInDatabase())
        Assert.Equal(4.5D, CDec(Database.Scalar("SELECT ""Freight"" FROM dbo.""Orders"" WHERE ""OrderID"" = 6")))
    End Sub

    <Fact>
    Public Sub ALineTypedIntoTheNewRowIsInserted()
        Click("BindingNavigatorMoveLastItem")
        ' Order 4 has no lines, so row 0 is the detail grid's new-entry row.
        Type(Lines, 0, "Product ID", "2")
        Type(Lines, 0, "Unit Price", "19")
        Type(Lines, 0, "Quantity", "5")
        Type(Lines, 0, "Discount", "0")
        ' Moving to column 0 of row 1 commits the typed row before saving.
        Lines.CurrentCell = Lines(0, 1)
        Assert.StartsWith("Salvar:", Save())
        Assert.Equal("4:2:19.0000:5:0", Database.Scalar("SELECT string_agg(""OrderID"" || ':' || ""ProductID"" || ':' || ""UnitPrice"" || ':' || ""Quantity"" || ':' || ""Discount"", ' ') FROM dbo.""Order Details"" WHERE ""OrderID"" = 4"))
        Assert.Equal({"2:5", "1"}, {ShownLines(), CStr(Lines.NewRowIndex)})
    End Sub

    <Fact>
    Public Sub NewRowsEnteredAndLeftUntouchedAddNothing()
        ' Column 6 of row 4 is the orders grid's new-entry row. It becomes current, but nothing is
        ' typed into it.
        Orders.CurrentCell = Orders(6, 4)
        Application.DoEvents()
        Assert.Equal(4, Orders.CurrentRow.Index)
        Orders.CurrentCell = Orders(0, 0)
        Type(Lines, 1, "Quantity", "77")
        ' Column 3 of row 2 is the new-entry row below order 1's two lines.
        Lines.CurrentCell = Lines(3, 2)
        Application.DoEvents()
        Lines.CurrentCell = Lines(0, 0)
        Assert.Equal({"of 4", "1:12 2:77"}, {Navigator("BindingNavigatorCountItem").Text, ShownLines()})
        Assert.StartsWith("Salvar:", Save())
        Assert.Equal(SampleOrders, OrdersInDatabase())
        ' There are still seven lines, as reset, so neither new-entry row added one; only the
        ' quantity changed.
        Assert.Equal({77L, 7L}, {CLng(Database.Scalar("SELECT ""Quantity"" FROM dbo.""Order Details"" WHERE ""OrderID"" = 1 AND ""ProductID"" = 2")), CLng(Database.Scalar("SELECT count(*) FROM dbo.""Order Details"""))})
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheOrder()
        Click("BindingNavigatorMoveLastItem")
        Click("BindingNavigatorDeleteItem")
        Assert.Equal(2, Orders.CurrentRow.Index)
        Assert.StartsWith("Salvar:", Save())
        ' Order 4 has no lines, so its delete is stored, unlike a delete of order 1.
        Assert.Equal("1:Alfreds Futterkiste:1 2:Bon app':2 3:Hanari Carnes:3", OrdersInDatabase())
    End Sub

    <Fact>
    Public Sub AfterDeletingTheFirstOrderEverythingShowsAndEditsTheNextOne()
        Click("BindingNavigatorDeleteItem")
        ' After deleting order 1, order 2 is current at position 1, and the grid and panels follow
        ' it.
        Assert.Equal({"2", "1", "2:15 3:6 1:20", "Steven", "United Package"}, {CStr(Column(Orders, Orders.CurrentRow.Index, "Order ID")), Navigator("BindingNavigatorPositionItem").Text, ShownLines(), Text("FirstNameTextBox"), Text("CompanyNameTextBox")})
        Find(Of TextBox)("TitleTextBox").Text = "Chief"
        ' The database refuses to delete an order that has lines: remove them past the program.
        Database.Scalar("DELETE FROM dbo.""Order Details"" WHERE ""OrderID"" = 1")
        Assert.StartsWith("Salvar:", Save())
        ' Sorted by EmployeeID descending, so employee 3 comes first. The title edit reached
        ' employee 3, who belongs to order 2, and employee 2's title is unchanged.
        Assert.Equal("Buchanan:Chief Davolio:Sales Representative", Database.Scalar("SELECT string_agg(""LastName"" || ':' || ""Title"", ' ' ORDER BY ""EmployeeID"" DESC) FROM dbo.""Employees"" WHERE ""EmployeeID"" IN (2, 3)"))
    End Sub

    <Fact>
    Public Sub AnAddedOrderDeletedAgainIsNotSaved()
        Click("BindingNavigatorAddNewItem")
        Click("BindingNavigatorDeleteItem")
        Assert.StartsWith("Salvar:", Save())
        Assert.Equal(SampleOrders, OrdersInDatabase())
    End Sub

    <Fact>
    Public Sub ARefusedSaveShowsTheDatabasesMessageAndStoresNothing()
        Click("BindingNavigatorAddNewItem")
        ' No shipper has ID 99, so the insert breaks a foreign key.
        Type(Orders, 4, "Ship Via", "99")
        ' This edit to order 1 goes in the same save and is not stored either.
        Type(Orders, 0, "Ship Name", "Not stored")
        Dim shown = Save()
        ' The caption comes first, then the database error text, which starts with 23503,
        ' PostgreSQL's code for a foreign-key violation.
        Assert.StartsWith("Erro ao salvar dados: 23503: insert or update on table ""Orders"" violates foreign key constraint", shown)
        Assert.Equal(SampleOrders, OrdersInDatabase())
    End Sub

    <Fact>
    Public Sub DeletingAnOrderThatHasLinesIsRefused()
        Click("BindingNavigatorDeleteItem")
        Assert.StartsWith("Erro ao salvar dados: 23503: update or delete on table ""Orders"" violates foreign key constraint", Save())
        Assert.Equal(SampleOrders, OrdersInDatabase())
    End Sub

    <Fact>
    Public Sub SairEndsTheProgram()
        ' Button1 ends the program: the form is disposed and no form stays open.
        Find(Of Button)("Button1").PerformClick()
        Application.DoEvents()
        Assert.True(form.IsDisposed)
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
