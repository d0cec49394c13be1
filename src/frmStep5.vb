Public Class frmStep5

#Region "Class Level Declarations"

    ''' <summary>
    ''' This flag only drives the status line. It is set True after a successful save and False on
    ''' any click in the grid.
    ''' </summary>
    Dim _dbUpdateState As Boolean = False

#End Region

#Region "Constructors"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Mono lays a toolbar text box out at the width of its text, so the empty search box would have none.
        txtSearch.TextBox.MinimumSize = New Size(100, 0)

    End Sub

#End Region

#Region "Properties"

    Private Property DBUpdateState() As Boolean
        Get
            Return _dbUpdateState
        End Get
        Set(ByVal value As Boolean)
            _dbUpdateState = value
        End Set
    End Property

#End Region

#Region "Form Events"

    Private Sub frmStep5_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles MyBase.Load

        ShowAll()

    End Sub

#End Region

#Region "Control Events"

    Private Sub lblShowAll_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles lblShowAll.Click

        ShowAll()

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' The adapter clears the table before filling, so reloading all records throws away any edits
    ''' that have not been saved yet.
    ''' </summary>
    Private Sub ShowAll()

        ' To return all records, simply call the Fill method
        ' Mono's grid loses every row when the list is refilled under an open cell edit, so the edit is dropped first.
        CustomersDataGridView.CancelEdit()
        CustomersTableAdapter.Fill(Me._customers_03DataSet.Customers)

    End Sub

    ''' <summary>
    ''' Input of only spaces becomes an empty string and is still passed to the query.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnSearch.Click

        ' Notice the txtSearch varible is declared at the class level
        ' You can access this variable 
        ' any place within the class
        Dim LastNameSearch As String = txtSearch.Text.Trim

        ' To return specific records based
        ' on the search criteria, call the Load method
        ' Mono's grid loses every row when the list is refilled under an open cell edit, so the edit is dropped first.
        CustomersDataGridView.CancelEdit()
        CustomersTableAdapter.Load(Me._customers_03DataSet.Customers, LastNameSearch)

    End Sub

#End Region

#Region "Control Events"

    Private Sub CustomersBindingNavigatorSaveItem_Click(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) Handles CustomersBindingNavigatorSaveItem.Click

        UpdateDB()

    End Sub

#End Region

#Region "Methods"

    Private Sub UpdateDB()

        Try
            ' Pending edits must be committed to the table before Update runs, or Update will not see
            ' them as changes.
            ' Mono's BindingSource.EndEdit leaves the grid's open cell edit out, so the grid ends it first.
            ' A value the table refuses stays in the cell, and the grid's DataError has reported it.
            If Not CustomersDataGridView.EndEdit() Then Exit Sub
            CustomersBindingSource.EndEdit()
            ' Mono's grid shows a committed new row twice; a reset redraws the rows from the list.
            CustomersBindingSource.ResetBindings(False)

            ' Update writes every pending insert, edit and delete in the table, not only the current
            ' row, so a delete also saves any other unsaved edits.
            'This line of code is exactly what we need!

            CustomersTableAdapter.Update(Me._customers_03DataSet.Customers)

            'Everytime we do an update call, set the flags accordingly
            DBUpdateState = True

            'Then handle our statusbar
            HandleStatusBar()

        Catch ex As Exception

            ' On failure the status line stays as it was, and the unsaved changes stay pending in
            ' the table.
            MessageBox.Show("An error occurred while updating this record. " & ex.Message, _
                            "Mr. Grid Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click

        ' Mono's grid keeps a cell's open edit on the row index, and writes it into the row that moves up there.
        ' A value the table refuses keeps the edit open; DataError has reported it, and nothing is deleted.
        If Not CustomersDataGridView.EndEdit() Then Exit Sub

        ' There is nothing to delete without a current data row
        If CustomersDataGridView.CurrentRow Is Nothing OrElse CustomersDataGridView.CurrentRow.IsNewRow Then Exit Sub

        ' Grab the User's last name and first name
        'and have it available to use
        Dim FirstName As String = CustomersDataGridView.CurrentRow.Cells(2).Value.ToString
        ' Cells are read by column position, so reordering the grid's columns changes which names
        ' appear in the delete confirmation.
        Dim LastName As String = CustomersDataGridView.CurrentRow.Cells(1).Value.ToString

        ' Now build the customer name
        Dim CustomerName As Object = FirstName & " " & LastName

        ' However, recall that
        ' With the DataGridView
        ' when you delete a row
        ' of information
        ' it is ALWAYS relative to
        ' selecting a row in the grid
        ' Therefore also
        ' You will almost always delete
        ' by row

        ' So Deleting you will do it by ROW

        ' Let's beef up our orginal code!
        Try

            ' Button2 makes No the default, so pressing Enter does not delete, and any answer
            ' other than Yes does nothing.
            Select Case MessageBox.Show("Are you sure you want to delete " & CustomerName & "?", _
                                        "Please Confirm delete", _
                                        MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question, _
                                        MessageBoxDefaultButton.Button2)

                Case Windows.Forms.DialogResult.Yes


                    ' The Count check keeps RemoveCurrent off an empty list. The removal is saved
                    ' at once through UpdateDB, which reports its own errors, so the catch below
                    ' only sees errors from the prompt or the removal.
                    If CustomersBindingSource.Count > 0 Then

                        ' If we got here, then we know we have a record(s)
                        ' We can safely remove the current record
                        ' RemoveCurrent automatically updates the DataGridView
                        CustomersBindingSource.RemoveCurrent()

                        ' So fine, we removed the record in the DataGridView
                        ' What about the database!
                        ' This is a little tricky
                        ' In this case, we need to update the
                        ' actual record to reflect the state of
                        ' what we removed from the underlying
                        ' DataGridView ... UGH!

                        ' What are you going to do ?
                        ' This is not trivial!
                        ' We now have to sync up what
                        ' we have in our underlying grid
                        ' with our database
                        ' The table adapter comes to the rescue here
                        ' This is why it was wise to choose
                        ' the wizard to do the work for us!

                        ' Call the DB update method.
                        ' If you don't do that. the record actually remains!
                        'Call the update code
                        UpdateDB()


                    End If


            End Select

        Catch ex As Exception

            MessageBox.Show("An error occurred while deleting this record. " & ex.Message, _
                            "Mr. Grid Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ' Mono's BindingSource does not move to the row the navigator adds, so typing would go into the old row.
    Private Sub CustomersBindingSource_ListChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.ComponentModel.ListChangedEventArgs) Handles CustomersBindingSource.ListChanged
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso _
           CType(CustomersBindingSource(e.NewIndex), DataRowView).IsNew Then CustomersBindingSource.Position = e.NewIndex
    End Sub

    ' Mono's grid shows no message when the table refuses a typed value, and keeps it in the open cell.
    Private Sub CustomersDataGridView_DataError(ByVal sender As System.Object, _
                                                ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles CustomersDataGridView.DataError
        MessageBox.Show("An error occurred while updating this record. " & e.Exception.Message, _
                        "Mr. Grid Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub CustomersDataGridView_MouseClick(ByVal sender As System.Object, _
                                                 ByVal e As System.Windows.Forms.MouseEventArgs) Handles CustomersDataGridView.MouseClick
        ' Any mouse click in the grid clears the update message.
        DBUpdateState = False
        HandleStatusBar()
    End Sub

#End Region

#Region "StatusBar"

    Private Sub HandleStatusBar()


        If DBUpdateState Then
            lblStatus.Text = "Your database has been updated"
        Else
            lblStatus.Text = String.Empty

        End If


    End Sub

#End Region


End Class
