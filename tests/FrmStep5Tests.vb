''' <summary>
''' Tests the grid form frmStep5, which adds a last-name search box and a Show All link to the save
''' and delete of the grid. LastNamesAfterSearching types into the search box, clicks Search,
''' requires that no message box appears, and returns the grid's last-name column. The save, delete
''' and failure tests follow the same pattern as those for frmStep4, with the file read through Sql.
''' </summary>
Public Class FrmStep5Tests
    Inherits FormTests(Of frmStep5)

    Private Function LastNamesAfterSearching(ByVal text As String) As String()
        form.txtSearch.Text = text
        ' A search that shows any message box fails the test here.
        Assert.Empty(Answering("OK", Sub() form.btnSearch.PerformClick()))
        Return Column(form.CustomersDataGridView, 1)
    End Function

    <Fact>
    Public Sub OpensWithEveryCustomer()
        Assert.Equal({"1005", "1002", "1003", "1001", "1004"}, Column(form.CustomersDataGridView, 0))
    End Sub

    <Fact>
    Public Sub SearchLeavesOnlyTheCustomersWithThatTrimmedLastName()
        ' A positive width shows the search box was laid out on the form.
        Assert.True(form.txtSearch.Bounds.Width > 0)
        Assert.Equal({"Smith", "Smith"}, LastNamesAfterSearching("Smith"))
        ' An unsaved City edit is left pending, then the search for "  Lee " must still match Lee,
        ' which shows the text is trimmed; a blank search matches no one.
        TypeInto(form.CustomersDataGridView, 1, 5, "Mesa")
        Assert.Equal({"Lee"}, LastNamesAfterSearching("  Lee "))
        Assert.Empty(LastNamesAfterSearching("   "))
    End Sub

    <Fact>
    Public Sub ShowAllBringsEveryCustomerBack()
        LastNamesAfterSearching("Lee")
        ' After the search, row 0 is Lee; its CustID is changed to 99 unsaved, and Show All must
        ' bring back all five original ids without a message box.
        TypeInto(form.CustomersDataGridView, 0, 0, "99")
        Assert.Empty(Answering("OK", Sub() form.lblShowAll.PerformClick()))
        Assert.Equal({"1005", "1002", "1003", "1001", "1004"}, Column(form.CustomersDataGridView, 0))
    End Sub

    <Fact>
    Public Sub SavesAddedAndEditedRowsAndShowsTheStatusUntilAClick()
        TypeInto(form.CustomersDataGridView, 1, 5, "Sparks")
        form.BindingNavigatorAddNewItem.PerformClick()
        ' AddNew makes the new row current, so its index comes from CurrentCell.
        TypeInto(form.CustomersDataGridView, form.CustomersDataGridView.CurrentCell.RowIndex, 0, "2001")
        TypeInto(form.CustomersDataGridView, 5, 1, "Young")
        form.CustomersBindingNavigatorSaveItem.PerformClick()
        Assert.Equal({"Sparks"}, Sql(file, "SELECT City FROM Customers WHERE CustID = '1002'"))
        Assert.Equal({"Young"}, Sql(file, "SELECT LastName FROM Customers WHERE CustID = '2001'"))
        Assert.Equal("Your database has been updated", form.lblStatus.Text)
        ClickIn(form.CustomersDataGridView)
        Assert.Equal("", form.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub DeletesTheRowSelectedInTheGrid()
        TypeInto(form.CustomersDataGridView, 2, 0, "1003")
        ' Typing 1003 back into row 2 makes Ann Lee's row current before the delete, which is
        ' confirmed with Yes.
        Assert.Equal({"Please Confirm delete: Are you sure you want to delete Ann Lee?"}, Answering("Yes", Sub() form.BindingNavigatorDeleteItem.PerformClick()))
        Assert.Empty(Sql(file, "SELECT * FROM Customers WHERE CustID = '1003'"))
        Assert.Equal({"Smith John"}, Sql(file, "SELECT LastName || ' ' || FirstName FROM Customers WHERE CustID = '1001'"))
        Assert.Equal(4, Sql(file, "SELECT * FROM Customers").Count)
    End Sub

    <Fact>
    Public Sub AFailedSaveIsReported()
        ' Changing 1002's Zip in the file makes the grid's City edit of that row fail as a
        ' concurrency violation.
        Sql(file, "UPDATE Customers SET Zip = '89999' WHERE CustID = '1002'")
        TypeInto(form.CustomersDataGridView, 1, 5, "Carson")
        Dim boxes As List(Of String) = Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick())
        Assert.StartsWith("Mr. Grid Error: An error occurred while updating this record. Concurrency violation", boxes.Single())
        Assert.Equal("", form.lblStatus.Text)
        ' Row 2 is then given CustID 1001, already held by row 3, which the table refuses as a
        ' duplicate key.
        TypeInto(form.CustomersDataGridView, 2, 0, "1001")
        boxes = Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick())
        Assert.StartsWith("Mr. Grid Error: An error occurred while updating this record. Column 'CustID' is constrained to be unique.", boxes.Single())
    End Sub

End Class
