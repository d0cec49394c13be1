''' <summary>
''' Tests the grid form frmStep4: rows come in last-name order with State as a drop-down cell, cells
''' are edited through TypeInto, and saves and deletes are checked in the file. After a save or a
''' confirmed delete the status label reads "Your database has been updated" until a click in the
''' grid clears it. Failed saves show a "Mr. Grid Error" box, leave the status empty and keep the
''' dataset's changes pending.
''' </summary>
Public Class FrmStep4Tests
    Inherits FormTests(Of frmStep4)

    <Fact>
    Public Sub OpensWithEveryCustomerAndStateAsADropDown()
        Assert.Equal({"1005", "1002", "1003", "1001", "1004"}, Column(form.CustomersDataGridView, 0))
        ' Column 6 is State, shown as a combo cell holding the row's value.
        Assert.IsType(Of DataGridViewComboBoxCell)(form.CustomersDataGridView.Rows(0).Cells(6))
        Assert.Equal("NV", form.CustomersDataGridView.Rows(0).Cells(6).Value)
    End Sub

    <Fact>
    Public Sub SavesAddedAndEditedRowsAndShowsTheStatusUntilAClick()
        ' Row 1 is 1002 and column 5 is City.
        TypeInto(form.CustomersDataGridView, 1, 5, "Sparks")
        form.BindingNavigatorAddNewItem.PerformClick()
        ' AddNew makes the new row current, so its index, 5 after the five loaded rows, is taken
        ' from CurrentCell and then used directly.
        TypeInto(form.CustomersDataGridView, form.CustomersDataGridView.CurrentCell.RowIndex, 0, "2001")
        TypeInto(form.CustomersDataGridView, 5, 1, "Young")
        TypeInto(form.CustomersDataGridView, 5, 2, "Amy")
        form.CustomersBindingNavigatorSaveItem.PerformClick()
        Assert.Equal({"Sparks"}, Sql(file, "SELECT City FROM Customers WHERE CustID = '1002'"))
        Assert.Equal({"Young Amy"}, Sql(file, "SELECT LastName || ' ' || FirstName FROM Customers WHERE CustID = '2001'"))
        Assert.Equal({"1005", "1002", "1003", "1001", "1004", "2001"}, Column(form.CustomersDataGridView, 0))
        Assert.Equal("Your database has been updated", form.lblStatus.Text)
        ClickIn(form.CustomersDataGridView)
        Assert.Equal("", form.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedRowOnlyWhenTheUserSaysYes()
        ' Row 2 is 1003, Ann Lee; answering No must leave all five rows in the file.
        Assert.Equal({"Please Confirm delete: Are you sure you want to delete Ann Lee?"}, DeleteRow(form.CustomersDataGridView, 2, form.BindingNavigatorDeleteItem, "No"))
        Assert.Equal(5, Sql(file, "SELECT * FROM Customers").Count)
        ' Typing 1003's own CustID back into row 2 makes that row current again, so the Yes delete
        ' removes 1003 while 1001 is left untouched.
        TypeInto(form.CustomersDataGridView, 2, 0, "1003")
        Answering("Yes", Sub() form.BindingNavigatorDeleteItem.PerformClick())
        Assert.Empty(Sql(file, "SELECT * FROM Customers WHERE CustID = '1003'"))
        Assert.Equal({"Smith John"}, Sql(file, "SELECT LastName || ' ' || FirstName FROM Customers WHERE CustID = '1001'"))
        Assert.Equal({"1005", "1002", "1001", "1004"}, Column(form.CustomersDataGridView, 0))
        Assert.Equal("Your database has been updated", form.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub AFailedSaveIsReportedAndKeepsTheChangesPending()
        ' 2002 is put in the file directly, so the grid's new 2002 clashes on save; the row stays
        ' Added in the dataset, so the change is still pending.
        Sql(file, "INSERT INTO Customers (CustID, LastName) VALUES ('2002', 'Other')")
        form.BindingNavigatorAddNewItem.PerformClick()
        TypeInto(form.CustomersDataGridView, 5, 0, "2002")
        TypeInto(form.CustomersDataGridView, 5, 1, "Zed")
        Dim boxes As List(Of String) = Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick())
        Assert.StartsWith("Mr. Grid Error: An error occurred while updating this record. ", boxes.Single())
        Assert.Equal(DataRowState.Added, form._customers_03DataSet.Customers.Rows.Find("2002").RowState)
        Assert.Equal("", form.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub ACustomerNumberTheTableRefusesIsReportedAndNothingIsSavedOrDeleted()
        ' Row 1 is given 1001, a CustID row 3 already holds, and the table refuses it with the
        ' same unique-key message whether save or delete is clicked; the file keeps both original
        ' rows.
        TypeInto(form.CustomersDataGridView, 1, 0, "1001")
        Dim refused As String = "Mr. Grid Error: An error occurred while updating this record. Column 'CustID' is constrained to be unique."
        Assert.StartsWith(refused, Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick()).Single())
        Assert.StartsWith(refused, Answering("OK", Sub() form.BindingNavigatorDeleteItem.PerformClick()).Single())
        Assert.Equal({"1001 Smith", "1002 Garcia"}, Sql(file, "SELECT CustID || ' ' || LastName FROM Customers WHERE CustID IN ('1001', '1002') ORDER BY CustID"))
        Assert.Equal("", form.lblStatus.Text)
        ' CancelEdit drops the typed 1001; a new row saved with no CustID is then refused because
        ' the key column does not allow nulls.
        form.CustomersDataGridView.CancelEdit()
        form.BindingNavigatorAddNewItem.PerformClick()
        Dim boxes As List(Of String) = Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick())
        Assert.Equal({"Mr. Grid Error: An error occurred while updating this record. Column 'CustID' does not allow nulls."}, boxes)
    End Sub

End Class
