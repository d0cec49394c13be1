Imports System.Reflection

Public Class FrmStep4Tests
    Implements IDisposable

    Private ReadOnly file As String = FreshCopy()
    Private ReadOnly form As frmStep4 = Shown(Of frmStep4)()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Sub Type(ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        form.CustomersDataGridView.CurrentCell = form.CustomersDataGridView.Rows(row).Cells(column)
        form.CustomersDataGridView.BeginEdit(True)
        form.CustomersDataGridView.EditingControl.Text = text
    End Sub

    Private Function Cells(ByVal column As Integer) As String()
        Return form.CustomersDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(column).FormattedValue)).ToArray()
    End Function

    Private Function Delete(ByVal row As Integer, ByVal answer As String) As List(Of String)
        form.CustomersDataGridView.CurrentCell = form.CustomersDataGridView.Rows(row).Cells(0)
        Return Answering(answer, Sub() form.BindingNavigatorDeleteItem.PerformClick())
    End Function

    <Fact>
    Public Sub OpensWithEveryCustomerAndStateAsADropDown()
        Assert.Equal({"1005", "1002", "1003", "1001", "1004"}, Cells(0))
        Assert.IsType(Of DataGridViewComboBoxCell)(form.CustomersDataGridView.Rows(0).Cells(6))
        Assert.Equal("NV", form.CustomersDataGridView.Rows(0).Cells(6).Value)
    End Sub

    <Fact>
    Public Sub SavesEditedAndAddedRowsAndShowsTheStatusUntilAClick()
        form.BindingNavigatorAddNewItem.PerformClick()
        Type(5, 0, "2001")
        Type(5, 1, "Young")
        Type(5, 2, "Amy")
        Type(1, 5, "Sparks")
        form.CustomersBindingNavigatorSaveItem.PerformClick()
        Assert.Equal({"Sparks"}, Sql(file, "SELECT City FROM Customers WHERE CustID = '1002'"))
        Assert.Equal({"Young Amy"}, Sql(file, "SELECT LastName || ' ' || FirstName FROM Customers WHERE CustID = '2001'"))
        Assert.Equal({"1005", "1002", "1003", "1001", "1004", "2001"}, Cells(0))
        Assert.Equal("Your database has been updated", form.lblStatus.Text)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.CustomersDataGridView, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Assert.Equal("", form.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedRowOnlyWhenTheUserSaysYes()
        Assert.Equal({"Please Confirm delete: Are you sure you want to delete Ann Lee?"}, Delete(2, "No"))
        Assert.Equal(5, Sql(file, "SELECT * FROM Customers").Count)
        Delete(2, "Yes")
        Assert.Empty(Sql(file, "SELECT * FROM Customers WHERE CustID = '1003'"))
        Assert.Equal({"1005", "1002", "1001", "1004"}, Cells(0))
        Assert.Equal("Your database has been updated", form.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub AFailedSaveIsReportedAndKeepsTheChangesPending()
        Sql(file, "INSERT INTO Customers (CustID, LastName) VALUES ('2002', 'Other')")
        form.BindingNavigatorAddNewItem.PerformClick()
        Type(5, 0, "2002")
        Type(5, 1, "Zed")
        Dim boxes As List(Of String) = Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick())
        Assert.StartsWith("Mr. Grid Error: An error occurred while updating this record. ", boxes.Single())
        Assert.Equal(DataRowState.Added, form._customers_03DataSet.Customers.Rows.Find("2002").RowState)
        Assert.Equal("", form.lblStatus.Text)
    End Sub

End Class
