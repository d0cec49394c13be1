#Region " Option Statemebts "


Option Explicit On
Option Strict Off
Option Infer Off


#End Region

Public Class frmStep4

#Region " Class Level Constants and Variables "


    ' ==== Designate a boolean flag to indicate the DB update state ====
    Private _dbUpdateState As Boolean = False


#End Region

#Region " Properties "


    ''' <summary>
    ''' Set True only by a successful UpdateDB and False only by a grid click.
    ''' </summary>
    Private Property DBUpdateState() As Boolean
        Get
            Return Me._dbUpdateState
        End Get
        Set(ByVal value As Boolean)
            Me._dbUpdateState = value
        End Set
    End Property


#End Region

#Region " Event Handlers "


    ''' <summary>
    ''' ClearBeforeFill is True, so Fill replaces the table's rows instead of appending to them.
    ''' </summary>
    Private Sub frmStep4_Load(ByVal sender As System.Object, _
                      ByVal e As System.EventArgs) _
                      Handles MyBase.Load

        ' Load data into the '_customers_03DataSet.Customers' table
        Me.CustomersTableAdapter.Fill(Me._customers_03DataSet.Customers)

    End Sub

    Private Sub CustomersBindingNavigatorSaveItem_Click(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
                                                        Handles CustomersBindingNavigatorSaveItem.Click
        ' Call UpdateDB sub procedure
        UpdateDB()
    End Sub

    ''' <summary>
    ''' The navigator's DeleteItem is set to Nothing in the designer, so this button does not remove
    ''' the row on its own. The row is removed here, and only after the user confirms.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles BindingNavigatorDeleteItem.Click

        ' Mono's grid keeps a cell's open edit on the row index, and writes it into the row that moves up there.
        ' A value the table refuses keeps the edit open; DataError has reported it, and nothing is deleted.
        If Not Me.CustomersDataGridView.EndEdit() Then Exit Sub

        ' Nothing to delete when no existing row is selected
        If Me.CustomersDataGridView.CurrentRow Is Nothing OrElse _
           Me.CustomersDataGridView.CurrentRow.IsNewRow Then
            ' The new-row placeholder has empty cells, and the ToString calls below sit outside
            ' the Try, so they would throw on it.
            Exit Sub
        End If

        ' Declare a generic object variable to store the full name of the Item to be deleted
        Dim objDeleteItem As Object

        ' Assign values to the string and generic object variables
        Dim strFirstName As String = Me.CustomersDataGridView.CurrentRow.Cells(2).Value.ToString
        ' Cells 1 and 2 are LastName and FirstName in the designer column order. Reordering the
        ' columns changes the name shown, for example "Ann Lee".
        Dim strLastName As String = Me.CustomersDataGridView.CurrentRow.Cells(1).Value.ToString
        objDeleteItem = strFirstName & " " & strLastName


        ' Begin Try-Catch block
        Try
            ' Use a CONFIRMATION DIALOG BOX to ask the user if s/he wants to delete the record
            ' Assign the return value from the CONFIRMATION DIALOG BOX into an 
            ' EQUIVALENT CONSTANT (mustDelete) to help prevent scalability errors
            Dim mustDelete As DialogResult = MessageBox.Show("Are you sure you want to delete " & _
                                        objDeleteItem & "?", "Please Confirm delete", _
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                        MessageBoxDefaultButton.Button2)

            ' Test the return value from the CONFIRMATION DIALOG BOX
            If mustDelete = Windows.Forms.DialogResult.Yes Then

                ' Test whether there are any Items
                If CustomersBindingSource.Count > 0 Then

                    ' ====DELETE Record
                    ' Remove Current item from the BindingSource
                    Me.CustomersBindingSource.RemoveCurrent()

                    ' Record the change in the DB
                    Me.UpdateDB()

                End If

            End If

            ' Catch any exceptions
        Catch ex As Exception
            MessageBox.Show("An error occurred while deleting this record. " & _
                            ex.Message, _
                            "Mr. Grid Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
        End Try


    End Sub

    ' Mono's BindingSource does not move to the row the navigator adds, so typing would go into the old row.
    Private Sub CustomersBindingSource_ListChanged(ByVal sender As Object, _
                                                   ByVal e As System.ComponentModel.ListChangedEventArgs) _
                                                   Handles CustomersBindingSource.ListChanged
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso _
           CType(Me.CustomersBindingSource(e.NewIndex), DataRowView).IsNew Then Me.CustomersBindingSource.Position = e.NewIndex
    End Sub

    ' Mono's grid shows no message when the table refuses a typed value, and keeps it in the open cell.
    Private Sub CustomersDataGridView_DataError(ByVal sender As Object, _
                                                ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) _
                                                Handles CustomersDataGridView.DataError
        MessageBox.Show("An error occurred while updating this record. " & e.Exception.Message, _
                        "Mr. Grid Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Hand)
    End Sub

    ''' <summary>
    ''' Any click on the grid clears the "updated" message, so it shows only until the next click.
    ''' </summary>
    Private Sub CustomersDataGridView_MouseClick(ByVal sender As Object, _
                                                 ByVal e As System.Windows.Forms.MouseEventArgs) _
                                                 Handles CustomersDataGridView.MouseClick

        ' Assign the DBUpdateState inside the mouse click event handler to false
        Me.DBUpdateState = False
        Me.HandleStatusBar()


    End Sub


#End Region

#Region " Private Methods "


    ''' <summary>
    ''' EndEdit commits the cell being typed in. Without it, Update would not send that row's
    ''' pending change.
    ''' </summary>
    Private Sub UpdateDB()

        ' Begin Try-Catch Block
        Try
            ' Apply pending edits to the DataSource
            ' Mono's BindingSource.EndEdit leaves the grid's open cell edit out, so the grid ends it first.
            ' A value the table refuses stays in the cell, and the grid's DataError has reported it.
            If Not CustomersDataGridView.EndEdit() Then Exit Sub
            CustomersBindingSource.EndEdit()
            ' Mono's grid shows a committed new row twice; a reset redraws the rows from the list.
            CustomersBindingSource.ResetBindings(False)

            ' Access the Customers TableAdapter class
            CustomersTableAdapter.Update(Me._customers_03DataSet.Customers)

            ' Assign the DBUpdateState to true once an update has occurred

            DBUpdateState = True
            HandleStatusBar()


            ' Handle Errors
        Catch ex As Exception
            ' On failure the flag and the status line keep their previous values.
            MessageBox.Show("An error occurred while updating this record. " & ex.Message, _
                            "Mr. Grid Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)

        End Try
    End Sub

    Private Sub HandleStatusBar()
        ' Update the StatusBar respective to the DB state
        If Me.DBUpdateState = True Then
            Me.lblStatus.Text = "Your database has been updated"
        Else
            Me.lblStatus.Text = String.Empty
        End If
    End Sub


#End Region


End Class
