' Checks the Customers table adapter against a fresh copy of the database: sorted fills, the
' last-name search, writing inserts, edits and deletes back, and refusing rows another program
' changed or deleted after reading; the file is read directly through Sql.
Imports AccessDB_Part1_Step3._customers_03DataSetTableAdapters

Public Class CustomersTableAdapterTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own copy, which FreshCopy
    ''' also makes the adapter's |DataDirectory|.
    ''' </summary>
    Private ReadOnly file As String = FreshCopy()
    ''' <summary>
    ''' ClearBeforeFill empties the table before each read, so a Load after Fill leaves only the
    ''' matching rows.
    ''' </summary>
    Private ReadOnly adapter As New CustomersTableAdapter With {.ClearBeforeFill = True}
    Private ReadOnly customers As DataTable = New _customers_03DataSet().Customers

    Private Function LastNames() As String()
        Return customers.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("LastName"))).ToArray()
    End Function

    <Fact>
    Public Sub FillLoadsEveryCustomerSortedByLastNameAndReplacesRows()
        adapter.Fill(customers)
        adapter.Fill(customers)
        Assert.Equal({"Baker", "Garcia", "Lee", "Smith", "Smith"}, LastNames())
    End Sub

    <Fact>
    Public Sub LoadKeepsOnlyTheCustomersWithThatLastName()
        adapter.Fill(customers)
        adapter.Load(customers, "Smith")
        Assert.Equal({"Smith", "Smith"}, LastNames())
        adapter.Load(customers, "Nobody")
        Assert.Empty(LastNames())
    End Sub

    <Fact>
    Public Sub UpdateWritesInsertsEditsAndDeletesToTheFile()
        adapter.Fill(customers)
        ' Three values fill CustID, LastName and FirstName; the other columns stay null.
        customers.Rows.Add("2001", "Young", "Amy")
        customers.Rows.Find("1003")("City") = "Tucson"
        customers.Rows.Find("1005").Delete()
        adapter.Update(customers)
        Assert.Equal({"Young"}, Sql(file, "SELECT LastName FROM Customers WHERE CustID = '2001'"))
        Assert.Equal({"Tucson"}, Sql(file, "SELECT City FROM Customers WHERE CustID = '1003'"))
        Assert.Empty(Sql(file, "SELECT * FROM Customers WHERE CustID = '1005'"))
    End Sub

    <Fact>
    Public Sub UpdateOfARowChangedOrDeletedByAnotherRaisesConcurrencyError()
        adapter.Fill(customers)
        Sql(file, "UPDATE Customers SET City = 'Elsewhere' WHERE CustID = '1003'")
        Sql(file, "DELETE FROM Customers WHERE CustID = '1005'")
        customers.Rows.Find("1003")("City") = "Tucson"
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(customers))
        ' RejectChanges restores the values as read, so the next Update tries only the delete of
        ' 1005, already gone from the file.
        customers.RejectChanges()
        customers.Rows.Find("1005").Delete()
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(customers))
        ' Neither failed update overwrote the other program's edit.
        Assert.Equal({"Elsewhere"}, Sql(file, "SELECT City FROM Customers WHERE CustID = '1003'"))
    End Sub

End Class
