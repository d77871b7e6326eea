Public Class Form1

    Dim dc As L2S_NorthwindBaseVB.L2SNorthwindDbDataContext


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dc = New L2S_NorthwindBaseVB.L2SNorthwindDbDataContext

        ' Binding the table itself lets navigator adds and deletes register with dc, so
        ' SubmitChanges saves them.
        OrderBindingSource.DataSource = dc.GetTable(Of L2S_NorthwindBaseVB.Order)()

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
