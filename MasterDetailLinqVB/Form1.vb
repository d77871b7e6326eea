Public Class Form1

    Dim dc As L2S_NorthwindBaseVB.L2SNorthwindDbDataContext


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dc = New L2S_NorthwindBaseVB.L2SNorthwindDbDataContext

        ' Binding the table itself lets navigator adds and deletes register with dc, so
        ' SubmitChanges saves them.
        OrderBindingSource.DataSource = dc.GetTable(Of L2S_NorthwindBaseVB.Order)()
        ' Mono drops the DataMember that InitializeComponent set before the parent had a data source.
        Order_DetailsBindingSource.DataMember = "Order_Details"
        ' Mono leaves the detail grid's columns blank until its DataSource is set again.
        Order_DetailsDataGridView.DataSource = Nothing
        Order_DetailsDataGridView.DataSource = Order_DetailsBindingSource
        ' Mono keeps the old line position when another order's fewer lines come in, and the grid then throws "list position".
        Dim lines As CurrencyManager = Order_DetailsBindingSource.CurrencyManager
        AddHandler lines.MetaDataChanged, Sub() If lines.Position >= lines.Count Then lines.Refresh()
        ' Mono's nested paths ("Employee.FirstName") never follow the parent: each panel binds through a source of its own.
        BindPanel(GroupBox1, "Employee")
        BindPanel(GroupBox2, "Shipper")

    End Sub

    Private Sub BindPanel(ByVal panel As GroupBox, ByVal member As String)
        Dim source As New BindingSource
        source.DataSource = OrderBindingSource
        source.DataMember = member
        For Each box As Control In panel.Controls
            If box.DataBindings.Count > 0 Then
                Dim field As String = box.DataBindings(0).BindingMemberInfo.BindingField
                box.DataBindings.Clear()
                box.DataBindings.Add("Text", source, field, True)
            End If
        Next
        ' Mono leaves the previous order's values in the boxes when this order has none.
        AddHandler source.ListChanged, Sub()
                                           If source.Count = 0 Then
                                               For Each box As Control In panel.Controls
                                                   If box.DataBindings.Count > 0 Then box.Text = ""
                                               Next
                                           End If
                                       End Sub
    End Sub

    ' Mono's BindingSource never passes EndNew on to the table, which registers a new order only there: add it at once.
    Private Sub OrderBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles OrderBindingSource.AddingNew
        e.NewObject = New L2S_NorthwindBaseVB.Order
    End Sub

    ' Mono leaves the position on the old order after Add new.
    Private Sub OrderBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles OrderBindingSource.ListChanged
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then OrderBindingSource.Position = e.NewIndex
        ' Mono's grid sets the position from the row after a deleted order before that row moves up: one order ahead.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemDeleted AndAlso OrderDataGridView.CurrentCell IsNot Nothing Then OrderBindingSource.Position = OrderDataGridView.CurrentCell.RowIndex
    End Sub

    ' Mono moves the position without telling the grid when the last order is deleted, and leaves the grid on its new row.
    Private Sub OrderBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderBindingSource.CurrentChanged
        If OrderDataGridView.CurrentCell IsNot Nothing AndAlso OrderDataGridView.CurrentCell.RowIndex <> OrderBindingSource.Position Then
            OrderDataGridView.CurrentCell = OrderDataGridView(OrderDataGridView.CurrentCell.ColumnIndex, OrderBindingSource.Position)
        End If
    End Sub

    ' Mono's grid adds an item each time its new row is entered, twice on a click, and moves to the last row when the position
    ' follows it: entering the new row adds nothing and stays there...
    Private Sub Grids_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles OrderDataGridView.RowEnter, Order_DetailsDataGridView.RowEnter
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        Dim source As BindingSource = DirectCast(grid.DataSource, BindingSource)
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso e.RowIndex = grid.NewRowIndex Then
            source.RaiseListChangedEvents = False
            source.AllowNew = False
            source.RaiseListChangedEvents = True
            BeginInvoke(New MethodInvoker(AddressOf source.ResetAllowNew))
            grid.CurrentCell = grid(e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    ' ...and the first keystroke in the new row, past the end of the list, adds the item and edits it instead.
    Private Sub Grids_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles OrderDataGridView.CellBeginEdit, Order_DetailsDataGridView.CellBeginEdit
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        Dim source As BindingSource = DirectCast(grid.DataSource, BindingSource)
        If e.RowIndex = source.Count Then
            e.Cancel = True
            source.AddNew()
            grid.CurrentCell = grid(e.ColumnIndex, e.RowIndex)
            grid.BeginEdit(True)
        End If
    End Sub

    ' Mono's navigator ignores what is typed into its position box.
    Private Sub BindingNavigatorPositionItem_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles BindingNavigatorPositionItem.KeyDown
        Dim position As Integer
        If e.KeyCode = Keys.Enter AndAlso Integer.TryParse(BindingNavigatorPositionItem.Text, position) Then OrderBindingSource.Position = position - 1
    End Sub

    Private Sub OrderBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderBindingNavigatorSaveItem.Click
        Try
            ValidateChildren()
            ' Commits the row still being edited into its entity, or SubmitChanges misses its
            ' pending values.
            OrderBindingSource.EndEdit()
            dc.SubmitChanges()
            MessageBox.Show("Alterações Salvas, clique OK para continuar", "Salvar")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Erro ao salvar dados")


        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Application.Exit()

    End Sub

End Class
