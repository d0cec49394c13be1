Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.Odbc
Imports System.ComponentModel

Public Class frmStep3

    Private Sub Step3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono's bindings reset e.Cancel in their own Validating handler, so the check is hooked after them.
        AddHandler CustIDTextBox.Validating, AddressOf TextBox_Validating
        AddHandler LastNameTextBox.Validating, AddressOf TextBox_Validating
        AddHandler FirstNameTextBox.Validating, AddressOf TextBox_Validating
        LoadDB()
    End Sub
    Private Sub LoadDB()
        ' ClearBeforeFill is set, so a reload replaces the rows and drops any unsaved local edits.
        Me.CustomersTableAdapter.Fill(Me._customers_03DataSet.Customers)

    End Sub

    ''' <summary>
    ''' Fires while a text box has focus only because the form's KeyPreview is on.
    ''' </summary>
    Private Sub frmStep3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        Select Case e.KeyCode
            Case Keys.PageDown
                CustomersBindingNavigator.MoveNextItem.PerformClick()

            Case Keys.PageUp
                CustomersBindingNavigator.MovePreviousItem.PerformClick()

            Case Keys.Home
                CustomersBindingNavigator.MoveFirstItem.PerformClick()

            Case Keys.End
                CustomersBindingNavigator.MoveLastItem.PerformClick()

        End Select
        CustomersTableAdapter.GetData()
    End Sub

    Private Sub CustomersBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomersBindingNavigatorSaveItem.Click

        ' ValidateChildren raises Validating on the boxes, so an empty required box cancels it and
        ' nothing is saved. Mono's Validate is an empty stub that raises nothing.
        If Me.ValidateChildren Then
            Try

                ' Commits the pending edit in the bound text boxes to the row; without it the
                ' current record's typed changes are not sent by Update.
                Me.CustomersBindingSource.EndEdit()
                'Call the Update from the TableAdapter - remember there can be multiple
                'tables!
                CustomersTableAdapter.Update(Me._customers_03DataSet.Customers)
                MessageBox.Show("Data has been updated", "Data Saved....", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As DBConcurrencyException
                MessageBox.Show("Someone else changed this account so I cannot save your changes.", "Mulitple Users Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LoadDB()
            Catch ex As DataException
                MessageBox.Show(ex.Message, "An ADO Error Occurred", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LoadDB()
            Catch ex As Common.DbException
                MessageBox.Show("I cannot access the database.", "A Server Error Occurred", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LoadDB()
            End Try
        End If

    End Sub


    Private Sub TextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

        Dim SelectedTextBox As TextBox = CType(sender, TextBox)

        ' Only a truly empty box is rejected; spaces pass.
        If SelectedTextBox.Text = String.Empty Then

            e.Cancel = True
            MessageBox.Show("Please enter the " & SelectedTextBox.Name & " information.", "Data Validation Message", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ' Mono's BindingSource neither moves to the row the navigator adds nor follows the current row when
    ' the sort moves it, so the boxes would go on editing another row.
    Private Sub CustomersBindingSource_ListChanged(ByVal sender As System.Object, ByVal e As ListChangedEventArgs) Handles CustomersBindingSource.ListChanged
        Select Case e.ListChangedType
            Case ListChangedType.ItemAdded
                If CType(CustomersBindingSource(e.NewIndex), DataRowView).IsNew Then CustomersBindingSource.Position = e.NewIndex
            Case ListChangedType.ItemMoved
                If e.OldIndex = CustomersBindingSource.Position Then CustomersBindingSource.Position = e.NewIndex
        End Select
    End Sub

    ' Mono's navigator moves without validating the focused box or combo, so its value is written to the row first.
    Private Sub NavigatorMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click, BindingNavigatorMovePreviousItem.Click, BindingNavigatorMoveNextItem.Click, BindingNavigatorMoveLastItem.Click, BindingNavigatorAddNewItem.Click
        If ActiveControl IsNot Nothing Then
            For Each focusedBinding As Binding In ActiveControl.DataBindings
                focusedBinding.WriteValue()
            Next
        End If
    End Sub

    ' Mono does not refresh the State box when the combo writes State, and the box is validated after it.
    Private Sub cboState_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboState.SelectionChangeCommitted
        StateTextBox.Text = cboState.Text
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub


End Class
