''' <summary>
''' Tests drive the one-record form frmStep3 through its binding navigator, text boxes and state
''' combo, then read the database file directly with Sql to see what was written. Each test starts
''' on a fresh copy of the database with the form shown on the first customer by last name, 1005
''' Baker. Save clicks the save button inside Answering, so every message box is read, answered with
''' OK and returned as "caption: text". The error tests first create a conflict in the file and then
''' check both the message and that the form shows the reloaded data.
''' </summary>
Public Class FrmStep3Tests
    Inherits FormTests(Of frmStep3)

    Private Sub AddCustomer(ByVal id As String, ByVal lastName As String, ByVal firstName As String)
        ' AddNew appends a blank row and moves to it, which is why AddsANewRecord expects position
        ' 6 of the five loaded customers.
        form.BindingNavigatorAddNewItem.PerformClick()
        form.CustIDTextBox.Text = id
        form.LastNameTextBox.Text = lastName
        form.FirstNameTextBox.Text = firstName
    End Sub

    Private Function Save() As List(Of String)
        ' A save may show a modal message box; Answering clicks OK on it so the click returns, and
        ' gives back the boxes seen so tests can check an empty or exact list.
        Return Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick())
    End Function

    <Fact>
    Public Sub OpensOnTheFirstCustomerByLastName()
        Assert.Equal("1005", form.CustIDTextBox.Text)
        Assert.Equal("Baker", form.LastNameTextBox.Text)
        ' The combo follows the current row's State, so Baker's NV shows without any pick.
        Assert.Equal("NV", form.cboState.SelectedItem)
        Assert.Equal("1", form.BindingNavigatorPositionItem.Text)
        Assert.Equal("of 5", form.BindingNavigatorCountItem.Text)
    End Sub

    <Fact>
    Public Sub MovesWithTheNavigatorAndWithPageKeysInATextBox()
        form.BindingNavigatorMoveNextItem.PerformClick()
        Assert.Equal("Garcia", form.LastNameTextBox.Text)
        form.CityTextBox.Focus()
        ' The keys go through the text box's own key handling: End goes to the last row (1004),
        ' PageUp back one (1001), Home to the first (1005) and PageDown forward one, giving 2 of
        ' 5.
        Press(form.CityTextBox, Keys.End)
        Assert.Equal("1004", form.CustIDTextBox.Text)
        Press(form.CityTextBox, Keys.PageUp)
        Assert.Equal("1001", form.CustIDTextBox.Text)
        Press(form.CityTextBox, Keys.Home)
        Press(form.CityTextBox, Keys.PageDown)
        Assert.Equal("2 of 5", form.BindingNavigatorPositionItem.Text & " " & form.BindingNavigatorCountItem.Text)
    End Sub

    <Fact>
    Public Sub SavesAnEditedRecordWhoseLastNameMovesItInTheSort()
        form.BindingNavigatorMoveNextItem.PerformClick()
        form.BindingNavigatorMoveNextItem.PerformClick()
        form.LastNameTextBox.Focus()
        ' Two moves from 1005 land on 1003, Lee Ann; renaming it Adams would sort it ahead of
        ' Baker, and the checks on 1003 and 1002 show the edits stayed on the record being edited.
        form.LastNameTextBox.Text = "Adams"
        form.cboState.Focus()
        ' Choose sets SelectedItem and raises SelectionChangeCommitted, the way a mouse pick in
        ' the list commits the state.
        Choose(form.cboState, "CA")
        form.CityTextBox.Focus()
        form.CityTextBox.Text = "Mesa"
        Assert.Equal({"Data Saved....: Data has been updated"}, Save())
        Assert.Equal({"Adams Ann Mesa CA"}, Sql(file, "SELECT LastName || ' ' || FirstName || ' ' || City || ' ' || State FROM Customers WHERE CustID = '1003'"))
        Assert.Equal({"Garcia Maria Reno NV"}, Sql(file, "SELECT LastName || ' ' || FirstName || ' ' || City || ' ' || State FROM Customers WHERE CustID = '1002'"))
    End Sub

    <Fact>
    Public Sub KeepsWhatWasTypedOrPickedWhenMovingBeforeSaving()
        form.CityTextBox.Focus()
        form.CityTextBox.Text = "Mesa"
        ' Mesa is typed on 1005 and the page key moves to 1002 before AZ is picked, so the
        ' expected rows show each value kept on the record it was entered on.
        Press(form.CityTextBox, Keys.PageDown)
        form.cboState.Focus()
        Choose(form.cboState, "AZ")
        form.BindingNavigatorMoveNextItem.PerformClick()
        Save()
        ' ORDER BY CustID DESC puts 1005 before 1002, matching the order of the expected strings.
        Assert.Equal({"Mesa NV", "Reno AZ"}, Sql(file, "SELECT City || ' ' || State FROM Customers WHERE CustID IN ('1005', '1002') ORDER BY CustID DESC"))
    End Sub

    <Fact>
    Public Sub AddsANewRecord()
        AddCustomer("2001", "Young", "Amy")
        Assert.Equal("6", form.BindingNavigatorPositionItem.Text)
        Save()
        Assert.Equal({"Young Amy"}, Sql(file, "SELECT LastName || ' ' || FirstName FROM Customers WHERE CustID = '2001'"))
        ' Baker still being 1005 shows the new row was added, not written over the first record.
        Assert.Equal("1005", Sql(file, "SELECT CustID FROM Customers WHERE LastName = 'Baker'").Single())
    End Sub

    <Fact>
    Public Sub DeletesTheCurrentRecord()
        form.BindingNavigatorMoveNextItem.PerformClick()
        ' After one move the current record is 1002; the delete reaches the file only through
        ' Save.
        form.BindingNavigatorDeleteItem.PerformClick()
        Save()
        Assert.Empty(Sql(file, "SELECT * FROM Customers WHERE CustID = '1002'"))
        Assert.Equal(4, Sql(file, "SELECT * FROM Customers").Count)
    End Sub

    <Fact>
    Public Sub SavesNothingWhileARequiredBoxIsEmpty()
        form.FirstNameTextBox.Focus()
        ' With the first name empty the save is refused with a validation box, and the City edit
        ' made alongside it is not written either.
        form.FirstNameTextBox.Text = ""
        form.CityTextBox.Text = "Henderson"
        Assert.Equal({"Data Validation Message: Please enter the FirstNameTextBox information."}, Save())
        Assert.Equal({"Tom Las Vegas"}, Sql(file, "SELECT FirstName || ' ' || City FROM Customers WHERE CustID = '1005'"))
    End Sub

    <Fact>
    Public Sub ReportsARowChangedByAnotherAndReloads()
        form.CityTextBox.Text = "Henderson"
        ' Changing Zip in the file means the row no longer matches what the form read; after the
        ' concurrency message the form reloads, showing the new Zip and dropping the City edit.
        Sql(file, "UPDATE Customers SET Zip = '89002' WHERE CustID = '1005'")
        Assert.Equal({"Mulitple Users Error: Someone else changed this account so I cannot save your changes."}, Save())
        Assert.Equal("89002", form.ZipTextBox.Text)
        Assert.Equal("Las Vegas", form.CityTextBox.Text)
    End Sub

    <Fact>
    Public Sub ReportsACustomerNumberAlreadyTakenAndReloads()
        ' CustID 1001 already exists, so the save fails with an error naming it, and after the
        ' reload the count is back to 5 with no Doe in the file.
        AddCustomer("1001", "Doe", "Jane")
        Dim boxes As List(Of String) = Save()
        Assert.StartsWith("An ADO Error Occurred: ", boxes.Single())
        Assert.Contains("1001", boxes.Single())
        Assert.Equal("of 5", form.BindingNavigatorCountItem.Text)
        Assert.Empty(Sql(file, "SELECT * FROM Customers WHERE LastName = 'Doe'"))
    End Sub

    <Fact>
    Public Sub ReportsADatabaseThatCannotBeReachedAndReloads()
        form.CityTextBox.Text = "Henderson"
        IO.File.Move(file, file & ".away")
        ' The real file is moved aside and replaced by 4096 'x' characters, so opening it as
        ' SQLite fails.
        IO.File.WriteAllText(file, New String("x"c, 4096))
        Dim restore As Action = Sub()
                                    IO.File.Delete(file)
                                    IO.File.Move(file & ".away", file)
                                End Sub
        ' restore runs as onShown, once the error box appears and before OK is clicked, so the
        ' form's reload after the box reads the real file again.
        Dim boxes As List(Of String) = Answering("OK", Sub() form.CustomersBindingNavigatorSaveItem.PerformClick(), restore)
        Assert.Equal({"A Server Error Occurred: I cannot access the database."}, boxes)
        Assert.Equal("Las Vegas", form.CityTextBox.Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        ' Exit must dispose the form, not just hide it.
        form.btnExit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
